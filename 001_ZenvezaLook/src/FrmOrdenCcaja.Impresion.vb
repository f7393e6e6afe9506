' Prints the cash receipt for the number in TxtComprobante: it clears the Filesxml folder, loads
' the receipt and its patient, payment lines, company data and the work order for LblOrden in one
' batch, writes them to an XML file and shows rptiComprobanteCaja. If the receipt has no rows,
' Nofactura is called instead.
Partial Public Class FrmOrdenCcaja
    Inherits System.Windows.Forms.Form

    Private Sub BtnPrinter_Click(sender As Object, e As EventArgs) Handles BtnPrinter.Click
        BtnPrinter.Enabled = False
        ' Every file in the Filesxml folder is deleted first, so no earlier XML remains there.
        Dim filesabre() As String = IO.Directory.GetFiles(Filesxml())
        For Each nombre As String In filesabre
            IO.File.Delete(nombre)
        Next
        textprincompro = String.Empty
        cmdprincompro.Clear()
        ' Single quotes are doubled so the typed receipt or order text cannot end the SQL string
        ' literal.
        textprincompro = "SELECT * FROM dbo.tbdsCmpCaja a INNER JOIN dbo.tbdsPacientes b ON a.cmpcodcli = b.pctcod WHERE a.cmpnum = '" + TxtComprobante.Text.Trim.Replace("'", "''") + "'; SELECT * FROM dbo.tbdsOrdDetPag WHERE tdetpgtipo= '" + TxtComprobante.Text.Trim.Replace("'", "''") + "'; SELECT * FROM dbo.tbdsCompany ; SELECT * FROM dbo.tbdsOrdTrabajo WHERE ordnum='" + LblOrden.Text.Trim.Replace("'", "''") + "';"
        If Findcomprobox(textprincompro) Then
            If cmdprincompro.Tables("dbo.tbdsCmpCaja").Rows.Count = 0 Then
                Nofactura()
            Else
                comprobox = Filesxml() & "comprobantecaja.xml"
                ' WriteSchema stores the column schema in the file with the data.
                cmdprincompro.WriteXml(comprobox, XmlWriteMode.WriteSchema)
                rptiComprobanteCaja.Close()
                rptiComprobanteCaja.Update()
                rptiComprobanteCaja.Refresh()
                rptiComprobanteCaja.CrystalReportViewer1.RefreshReport()
                rptiComprobanteCaja.ShowDialog()
            End If
        End If
        ' ShowDialog blocks until the report closes, so this cleanup runs only after viewing.
        Dim filesborra() As String = IO.Directory.GetFiles(Filesxml())
        For Each nombre As String In filesborra
            IO.File.Delete(nombre)
        Next
        ' BtnPrinter stays disabled; only the exit button is re-enabled.
        BtnSalir.Enabled = True
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Close()
    End Sub

End Class
