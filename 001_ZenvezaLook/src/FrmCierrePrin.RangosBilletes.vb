' Works out which document numbers were issued since the last till closing, sums the payments,
' expenses and advances behind a closing, and keeps a cash count up to date as banknote counts are
' typed. The four Rango methods each read the last closed number from tbdsCierrePrin and the
' newest issued number from a source table. Each then fills a range label and a pair of rg…
' bounds. Cargarodt and Cargarefe sum payments between given number bounds per user, and the Suma…
' helpers add the parts into per-user, per-item and final totals. All database methods share
' textcapodt, cmdodtfin, lectorodtfin and the capodt… values, so they must run one at a time; each
' calls Wikonex before using mainframe and Wikclose afterwards. Each count box writes a total into
' a companion box, whose change stores the amount in a b… field and calls Conciliacion.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmCierrePrin
    Inherits Form

    ''' <summary>
    ''' Finds the work orders issued since the last closing. Each reader loop keeps only the last
    ''' row of its ORDER BY, so capodtfin ends as the cieodtfin of the highest cienum and
    ''' capodtfinal as the highest ordnum among 'Ord. Trabajo' rows that are not ANULADO.
    ''' </summary>
    Private Sub Rangoorden()
        capodtfin = 0 : capodtini = String.Empty : capodtfinal = String.Empty
        Try
            Wikonex()
            textcapodt = "SELECT cieodtfin, ciefec FROM dbo.tbdsCierrePrin ORDER BY cienum"
            cmdodtfin = Nothing
            cmdodtfin = New SqlCommand(textcapodt, mainframe)
            lectorodtfin = cmdodtfin.ExecuteReader
            ' With no closing row, capodtfin stays 0, so the next start number becomes 1.
            While lectorodtfin.Read
                capodtfin = lectorodtfin.Item("cieodtfin")
                capfechac = lectorodtfin.Item("ciefec")
            End While
            lectorodtfin.Close()
            ' capodtfin becomes the first number after the last closing: a last cieodtfin of 120
            ' gives 121 and capodtini "ODT:121".
            capodtfin = capodtfin + 1
            capodtini = "ODT:" & capodtfin
            textcapodt = String.Empty
            textcapodt = "SELECT ordnum FROM dbo.tbdsOrdTrabajo WHERE ordtip='Ord. Trabajo' AND ordtrabajo<>'ANULADO' ORDER BY ordnum"
            cmdodtfin = Nothing
            cmdodtfin = New SqlCommand(textcapodt, mainframe)
            lectorodtfin = cmdodtfin.ExecuteReader
            ' Only the last order in ordnum order is kept. If no order matches, capodtfinal stays
            ' empty, Mid returns an empty string and the newest number reads as 0 below.
            While lectorodtfin.Read
                capodtfinal = lectorodtfin.Item("ordnum")
            End While
            lectorodtfin.Close()
            rgodtini = String.Empty
            rgodtfin = String.Empty

            ' Mid(…,5,5) takes characters 5 to 9 of the newest number, and Val reads them as a
            ' number. Example: the last closing ended at 125, so capodtfin is 126 and 126 - 1 =
            ' 125. If the newest ordnum ends in 00125, nothing was issued since, so the label is
            ' cleared and both bounds become the whole newest number.
            If Integer.Parse(capodtfin - 1) = Val(Mid(capodtfinal.Trim, 5, 5)) Then
                RngOdt.Text = String.Empty
                rgodtini = capodtfinal.Trim
                rgodtfin = capodtfinal.Trim
            Else
                ' Example: the last closing ended at 120 and the newest number ends in 00125. That
                ' gives rgodtini 121 and rgodtfin "00125", and the label shows 121 followed by
                ' characters 4 to 9 of the newest number.
                RngOdt.Text = capodtfin & Mid(capodtfinal.Trim, 4, 6)
                rgodtini = capodtfin
                rgodtfin = Mid(capodtfinal, 5, 5)
            End If

        Catch ex As Exception
            ' A query or conversion failure is shown in a message box, and fields assigned before
            ' the error keep those values.
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as Rangoorden for cash receipts. The last ciecmpfin plus one is the start, and
    ''' the highest cmpnum whose cmptip is not ANULADO is the newest; results go to RngCmp, rgcmpini
    ''' and rgcmpfin.
    ''' </summary>
    Private Sub Rangocaja()
        capodtfin = 0 : capodtini = String.Empty : capodtfinal = String.Empty
        Try
            Wikonex()
            textcapodt = "SELECT ciecmpfin FROM dbo.tbdsCierrePrin ORDER BY cienum"
            cmdodtfin = Nothing
            cmdodtfin = New SqlCommand(textcapodt, mainframe)
            lectorodtfin = cmdodtfin.ExecuteReader
            While lectorodtfin.Read
                capodtfin = lectorodtfin.Item("ciecmpfin")
            End While
            lectorodtfin.Close()
            capodtfin = capodtfin + 1
            capodtini = "CMP:" & capodtfin
            textcapodt = String.Empty
            textcapodt = "SELECT cmpnum FROM dbo.tbdsCmpCaja WHERE cmptip <>'ANULADO' ORDER BY cmpnum"
            cmdodtfin = Nothing
            cmdodtfin = New SqlCommand(textcapodt, mainframe)
            lectorodtfin = cmdodtfin.ExecuteReader
            ' With no receipt the newest number reads as 0 below. Unlike Rangoorden, rgcmpini and
            ' rgcmpfin are not cleared first, so they keep any earlier values.
            While lectorodtfin.Read
                capodtfinal = lectorodtfin.Item("cmpnum")
            End While
            lectorodtfin.Close()
            ' Equal numbers mean no receipt was issued since the last closing, so the label is
            ' cleared and both bounds hold the newest cmpnum.
            If Integer.Parse(capodtfin - 1) = Val(Mid(capodtfinal.Trim, 5, 5)) Then
                RngCmp.Text = String.Empty
                rgcmpini = capodtfinal.Trim
                rgcmpfin = capodtfinal.Trim
            Else
                RngCmp.Text = capodtfin & Mid(capodtfinal.Trim, 4, 6)
                rgcmpini = capodtfin
                rgcmpfin = Mid(capodtfinal.Trim, 5, 5)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same steps for 'Ord. Venta' orders, with cievdtfin as the last closed number. This query has
    ''' no ANULADO condition, and rgvdtini and rgvdtfin are not cleared first.
    ''' </summary>
    Private Sub Rangoventa()
        capodtfin = 0 : capodtini = String.Empty : capodtfinal = String.Empty
        Try
            Wikonex()
            textcapodt = "SELECT cievdtfin FROM dbo.tbdsCierrePrin ORDER BY cienum"
            cmdodtfin = Nothing
            cmdodtfin = New SqlCommand(textcapodt, mainframe)
            lectorodtfin = cmdodtfin.ExecuteReader
            While lectorodtfin.Read
                capodtfin = lectorodtfin.Item("cievdtfin")
            End While
            lectorodtfin.Close()
            capodtfin = capodtfin + 1
            capodtini = "VDT:" & capodtfin
            textcapodt = String.Empty
            textcapodt = "SELECT ordnum FROM dbo.tbdsOrdTrabajo WHERE ordtip='Ord. Venta' ORDER BY ordnum"
            cmdodtfin = Nothing
            cmdodtfin = New SqlCommand(textcapodt, mainframe)
            lectorodtfin = cmdodtfin.ExecuteReader
            ' With no sale order, capodtfinal stays empty and the newest number reads as 0 in the
            ' comparison.
            While lectorodtfin.Read
                capodtfinal = lectorodtfin.Item("ordnum")
            End While
            lectorodtfin.Close()
            If Integer.Parse(capodtfin - 1) = Val(Mid(capodtfinal.Trim, 5, 5)) Then
                RngVdt.Text = String.Empty
                rgvdtini = capodtfinal.Trim
                rgvdtfin = capodtfinal.Trim
            Else
                RngVdt.Text = capodtfin & Mid(capodtfinal.Trim, 4, 6)
                rgvdtini = capodtfin
                rgvdtfin = Mid(capodtfinal.Trim, 5, 5)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same steps for 'Certificado' orders with ciecrtfin, but only three digits, characters 5 to
    ''' 7, are read from the newest number.
    ''' </summary>
    Private Sub Rangocerti()
        capodtfin = 0 : capodtini = String.Empty : capodtfinal = String.Empty
        Try
            Wikonex()
            textcapodt = "SELECT ciecrtfin FROM dbo.tbdsCierrePrin ORDER BY cienum"
            cmdodtfin = Nothing
            cmdodtfin = New SqlCommand(textcapodt, mainframe)
            lectorodtfin = cmdodtfin.ExecuteReader
            While lectorodtfin.Read
                capodtfin = lectorodtfin.Item("ciecrtfin")
            End While
            lectorodtfin.Close()
            capodtfin = capodtfin + 1
            capodtini = "CRT:" & capodtfin
            textcapodt = String.Empty
            textcapodt = "SELECT ordnum FROM dbo.tbdsOrdTrabajo WHERE ordtip='Certificado' ORDER BY ordnum"
            cmdodtfin = Nothing
            cmdodtfin = New SqlCommand(textcapodt, mainframe)
            lectorodtfin = cmdodtfin.ExecuteReader
            While lectorodtfin.Read
                capodtfinal = lectorodtfin.Item("ordnum")
            End While
            lectorodtfin.Close()
            ' Example: a last closing at 42 gives capodtfin 43. If characters 5 to 7 of the newest
            ' number are 042, then 42 = 42 and no certificate is new. If they are 047, rgcrtini
            ' becomes 43 and rgcrtfin "047", while the label still appends characters 4 to 9.
            If Integer.Parse(capodtfin - 1) = Val(Mid(capodtfinal.Trim, 5, 3)) Then
                RngCrt.Text = String.Empty
                rgcrtini = capodtfinal.Trim
                rgcrtfin = capodtfinal.Trim
            Else
                RngCrt.Text = capodtfin & Mid(capodtfinal.Trim, 4, 6)
                rgcrtini = capodtfin
                rgcrtfin = Mid(capodtfinal.Trim, 5, 3)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds up pgtotal for one acronym and user over payments whose pgodtnum lies between odtini
    ''' and odtfin, both ends included by BETWEEN. All four arguments are trimmed and passed as
    ''' parameters, and the Decimal total is returned through the String return type.
    ''' </summary>
    Public Function Cargarodt(acronimo As String, usuarios As String, odtini As String, odtfin As String) As String
        Dim devtotalodt As Decimal = 0
        Try
            Wikonex()
            textcapodt = String.Empty
            textcapodt = "SELECT SUM(pgtotal) as totalodt FROM dbo.tbdsOrdPagoGen WHERE pgodtacrom=@acronimo AND pgodtusr=@usuario AND 
                          pgodtnum BETWEEN @odtini AND @odtfin"
            cmdodtfin = Nothing
            cmdodtfin = New SqlCommand(textcapodt, mainframe)
            cmdodtfin.Parameters.AddWithValue("@acronimo", acronimo.Trim)
            cmdodtfin.Parameters.AddWithValue("@usuario", usuarios.Trim)
            cmdodtfin.Parameters.AddWithValue("@odtini", odtini.Trim)
            cmdodtfin.Parameters.AddWithValue("@odtfin", odtfin.Trim)
            ' SUM always yields one row. With no matching payment that row is NULL, so converting
            ' it to Decimal throws and the Catch turns the total into 0.
            lectorodtfin = cmdodtfin.ExecuteReader
            While lectorodtfin.Read
                devtotalodt = lectorodtfin.Item("totalodt")
            End While
            lectorodtfin.Close()
        Catch ex As Exception
            ' Any failure also yields 0, so callers see the same result for an error and for an
            ' empty range.
            devtotalodt = 0
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try

        Return devtotalodt
    End Function

    ''' <summary>
    ''' Adds the four document-kind totals (odt, cmp, vdt, crt) for one user; Decimal keeps the
    ''' cents exact.
    ''' </summary>
    Public Function Sumatoriausuarios(odtusuario As Decimal, cmpusuario As Decimal, vdtusuario As Decimal, crtusuario As Decimal) As Decimal
        Return odtusuario + cmpusuario + vdtusuario + crtusuario
    End Function
    ''' <summary>
    ''' Adds four per-user totals for one item.
    ''' </summary>
    Public Function Sumatoriaitems(totusuarioa As Decimal, totusuariob As Decimal, totusuarioc As Decimal, totusuariod As Decimal) As Decimal
        Return totusuarioa + totusuariob + totusuarioc + totusuariod
    End Function

    ''' <summary>
    ''' Adds the four totals into a final income figure.
    ''' </summary>
    Public Function Sumafinal(totusra As Decimal, totusrb As Decimal, totusrc As Decimal, totusrd As Decimal) As Decimal
        Return totusra + totusrb + totusrc + totusrd
    End Function

    ''' <summary>
    ''' Sums gsttotal row by row in code rather than with SQL SUM. When no expense matches, the
    ''' result therefore stays at its starting 0 with no NULL to convert.
    ''' </summary>
    Public Function Sumargastos(usuario As String, fechagasto As DateTime) As Decimal
        Dim devsumagasto As Decimal = 0
        Try
            Wikonex()
            textcapodt = String.Empty
            ' The date is passed as a typed parameter, so its format does not depend on the
            ' culture. Only the day is sent, so every expense of that day and after counts.
            textcapodt = "SELECT gsttotal FROM dbo.tbdsGastos WHERE gstfecha>=@fecha AND gstusr=@usuario"
            cmdodtfin = Nothing
            cmdodtfin = New SqlCommand(textcapodt, mainframe)
            cmdodtfin.Parameters.AddWithValue("@fecha", fechagasto.Date)
            cmdodtfin.Parameters.AddWithValue("@usuario", usuario.Trim)
            lectorodtfin = cmdodtfin.ExecuteReader
            While lectorodtfin.Read
                devsumagasto = devsumagasto + lectorodtfin.Item("gsttotal")
            End While
            lectorodtfin.Close()
        Catch ex As Exception
            devsumagasto = 0
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try

        Return devsumagasto
    End Function

    ''' <summary>
    ''' Unlike Sumargastos, this uses SQL SUM. When no advance matches, the NULL total fails to
    ''' convert and the Catch returns 0.
    ''' </summary>
    Public Function Sumaradelanto(usuar As String, fechaadela As DateTime) As Decimal
        Dim devtotaladelanto As Decimal = 0
        Try
            Wikonex()
            textcapodt = String.Empty
            ' Only advances that are still PENDIENTE and of type ADELANTO count. The date is
            ' passed as a parameter, as in Sumargastos.
            textcapodt = "SELECT SUM(adltotal) AS totaladelanto FROM dbo.tbdsAdelFalta WHERE adlfecha>=@fecha AND adlusr=@usuario AND adlest='PENDIENTE' AND adltipo='ADELANTO'"
            cmdodtfin = Nothing
            cmdodtfin = New SqlCommand(textcapodt, mainframe)
            cmdodtfin.Parameters.AddWithValue("@fecha", fechaadela.Date)
            cmdodtfin.Parameters.AddWithValue("@usuario", usuar.Trim)
            lectorodtfin = cmdodtfin.ExecuteReader
            While lectorodtfin.Read
                devtotaladelanto = lectorodtfin.Item("totaladelanto")
            End While
            lectorodtfin.Close()
        Catch ex As Exception
            devtotaladelanto = 0
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try

        Return devtotaladelanto
    End Function

    ''' <summary>
    ''' Adds one user's expense and advance totals into that user's outflow.
    ''' </summary>
    Public Function Sumatoriaegreusr(totgasto As Decimal, totadelanto As Decimal) As Decimal
        Return totgasto + totadelanto
    End Function

    ''' <summary>
    ''' Adds four per-user outflow totals.
    ''' </summary>
    Public Function Sumaegeitems(totusra As Decimal, totusrb As Decimal, totusrc As Decimal, totusrd As Decimal) As Decimal
        Return totusra + totusrb + totusrc + totusrd
    End Function

    ''' <summary>
    ''' Adds two outflow totals into the final figure.
    ''' </summary>
    Public Function Sumafinale(totusra As Decimal, totusrb As Decimal) As Decimal
        Return totusra + totusrb
    End Function


    ''' <summary>
    ''' Same sum as Cargarodt with an extra pgforpag condition, so the total can be split by payment
    ''' form. Empty results and errors both give 0.
    ''' </summary>
    Public Function Cargarefe(acronimo As String, forpago As String, usuarios As String, odtini As String, odtfin As String) As String
        Dim devtotaleto As Decimal = 0
        Try
            Wikonex()
            textcapodt = String.Empty
            textcapodt = "SELECT SUM(pgtotal) as totalodt FROM dbo.tbdsOrdPagoGen WHERE pgodtacrom=@acronimo AND pgforpag=@forpago AND 
                          pgodtusr=@usuario AND pgodtnum BETWEEN @odtini AND @odtfin"
            cmdodtfin = Nothing
            cmdodtfin = New SqlCommand(textcapodt, mainframe)
            cmdodtfin.Parameters.AddWithValue("@acronimo", acronimo.Trim)
            cmdodtfin.Parameters.AddWithValue("@forpago", forpago.Trim)
            cmdodtfin.Parameters.AddWithValue("@usuario", usuarios.Trim)
            cmdodtfin.Parameters.AddWithValue("@odtini", odtini.Trim)
            cmdodtfin.Parameters.AddWithValue("@odtfin", odtfin.Trim)
            lectorodtfin = cmdodtfin.ExecuteReader
            While lectorodtfin.Read
                devtotaleto = lectorodtfin.Item("totalodt")
            End While
            lectorodtfin.Close()
        Catch ex As Exception
            devtotaleto = 0
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try

        Return devtotaleto
    End Function


    ''' <summary>
    ''' Adds one user's totals for the four payment forms named by the parameters: cash, cheques,
    ''' cards and transfers.
    ''' </summary>
    Public Function Sumarconcilusr(efeusuario As Decimal, chqusuario As Decimal, trjusuario As Decimal, trausuario As Decimal) As Decimal
        Return efeusuario + chqusuario + trjusuario + trausuario
    End Function
    ''' <summary>
    ''' Adds four reconciliation totals.
    ''' </summary>
    Public Function Sumaconlitems(concil1 As Decimal, concil2 As Decimal, concil3 As Decimal, concil4 As Decimal) As Decimal
        Return concil1 + concil2 + concil3 + concil4
    End Function

    ''' <summary>
    ''' Adds the cash, cheque, card and transfer totals into the final reconciliation figure.
    ''' </summary>
    Public Function Sumafinalc(efectivo As Decimal, cheques As Decimal, tarjetas As Decimal, transfe As Decimal) As Decimal
        Return efectivo + cheques + tarjetas + transfe
    End Function

#Region "Validaciones de enteros"
#Region "Validaciones de enteros B100"
    ''' <summary>
    ''' Selecting all the text on focus or click lets a typed count replace the old one instead of
    ''' being added after it.
    ''' </summary>
    Private Sub TxtB100_GotFocus(sender As Object, e As EventArgs) Handles TxtB100.GotFocus, TxtB100.Click
        TxtB100.SelectionStart = 0
        TxtB100.SelectionLength = TxtB100.TextLength
    End Sub

    ''' <summary>
    ''' InStr returns 0 for any key that is not a digit, backspace (Chr(8)) or Enter (Chr(13)). Such
    ''' a key calls Numeros, is dropped by setting KeyChar to ChrW(0), and resets the box to 0.
    ''' Enter is marked handled and moves focus, so the count boxes are walked from 100 down to 1
    ''' and then to TxtM1.
    ''' </summary>
    Private Sub TxtB100_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtB100.KeyPress
        'Solo acepta números
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ChrW(0)
            TxtB100.Text = "0"
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtB50.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clearing the box writes "0", which raises TextChanged again. That second pass computes a
    ''' total from 0, so the total box never keeps an old amount. Otherwise the count times 100 is
    ''' formatted by Normalizar into TxtTb100: a count of 3 gives 300.
    ''' </summary>
    Private Sub TxtB100_TextChanged(sender As Object, e As EventArgs) Handles TxtB100.TextChanged
        If TxtB100.Text.Trim Is String.Empty Then
            TxtB100.Text = "0"
            TxtB100.SelectionStart = 0
            TxtB100.SelectionLength = TxtB100.TextLength
            TxtB100.Focus()
            Exit Sub
        End If

        If TxtB100.Text.Trim <> String.Empty Then
            TxtTb100.Text = Normalizar(Integer.Parse(TxtB100.Text.Trim) * 100)
        End If
    End Sub

    ''' <summary>
    ''' Parses the amount Normalizar wrote, stores it in b100 and calls Conciliacion, so every count
    ''' change reruns it.
    ''' </summary>
    Private Sub TxtTb100_TextChanged(sender As Object, e As EventArgs) Handles TxtTb100.TextChanged
        b100 = Decimal.Parse(TxtTb100.Text.Trim)
        Call Conciliacion()
    End Sub
#End Region
#Region "Validaciones de enteros B50"
    Private Sub TxtB50_GotFocus(sender As Object, e As EventArgs) Handles TxtB50.GotFocus, TxtB50.Click
        TxtB50.SelectionStart = 0
        TxtB50.SelectionLength = TxtB50.TextLength
    End Sub

    ''' <summary>
    ''' Same key filter as TxtB100; Enter moves on to TxtB20.
    ''' </summary>
    Private Sub TxtB50_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtB50.KeyPress
        'Solo acepta números
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ChrW(0)
            TxtB50.Text = "0"
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtB20.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same reset-to-0 rule as TxtB100. A count of 4 gives 4 * 50 = 200 in TxtTb50.
    ''' </summary>
    Private Sub TxtB50_TextChanged(sender As Object, e As EventArgs) Handles TxtB50.TextChanged
        If TxtB50.Text.Trim Is String.Empty Then
            TxtB50.Text = "0"
            TxtB50.SelectionStart = 0
            TxtB50.SelectionLength = TxtB50.TextLength
            TxtB50.Focus()
            Exit Sub
        End If

        If TxtB50.Text.Trim <> String.Empty Then
            TxtTb50.Text = Normalizar(Integer.Parse(TxtB50.Text.Trim) * 50)
        End If
    End Sub

    ''' <summary>
    ''' Stores the 50 amount in b50, then recomputes through Conciliacion.
    ''' </summary>
    Private Sub TxtTb50_TextChanged(sender As Object, e As EventArgs) Handles TxtTb50.TextChanged
        b50 = Decimal.Parse(TxtTb50.Text.Trim)
        Call Conciliacion()
    End Sub
#End Region
#Region "Validaciones de enteros B20"
    Private Sub TxtB20_GotFocus(sender As Object, e As EventArgs) Handles TxtB20.GotFocus, TxtB20.Click
        TxtB20.SelectionStart = 0
        TxtB20.SelectionLength = TxtB20.TextLength
    End Sub

    ''' <summary>
    ''' Same key filter; Enter moves on to TxtB10.
    ''' </summary>
    Private Sub TxtB20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtB20.KeyPress
        'Solo acepta números
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ChrW(0)
            TxtB20.Text = "0"
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtB10.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A count of 7 gives 7 * 20 = 140 in TxtTb20.
    ''' </summary>
    Private Sub TxtB20_TextChanged(sender As Object, e As EventArgs) Handles TxtB20.TextChanged
        If TxtB20.Text.Trim Is String.Empty Then
            TxtB20.Text = "0"
            TxtB20.SelectionStart = 0
            TxtB20.SelectionLength = TxtB20.TextLength
            TxtB20.Focus()
            Exit Sub
        End If

        If TxtB20.Text.Trim <> String.Empty Then
            TxtTb20.Text = Normalizar(Integer.Parse(TxtB20.Text.Trim) * 20)
        End If
    End Sub

    ''' <summary>
    ''' Stores the 20 amount in b20, then recomputes.
    ''' </summary>
    Private Sub TxtTb20_TextChanged(sender As Object, e As EventArgs) Handles TxtTb20.TextChanged
        b20 = Decimal.Parse(TxtTb20.Text.Trim)
        Call Conciliacion()
    End Sub
#End Region
#Region "Validaciones de enteros B10"
    Private Sub TxtB10_GotFocus(sender As Object, e As EventArgs) Handles TxtB10.GotFocus, TxtB10.Click
        TxtB10.SelectionStart = 0
        TxtB10.SelectionLength = TxtB10.TextLength
    End Sub

    ''' <summary>
    ''' Same key filter; Enter moves on to TxtB5.
    ''' </summary>
    Private Sub TxtB10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtB10.KeyPress
        'Solo acepta números
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ChrW(0)
            TxtB10.Text = "0"
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtB5.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A count of 6 gives 60 in TxtTb10.
    ''' </summary>
    Private Sub TxtB10_TextChanged(sender As Object, e As EventArgs) Handles TxtB10.TextChanged
        If TxtB10.Text.Trim Is String.Empty Then
            TxtB10.Text = "0"
            TxtB10.SelectionStart = 0
            TxtB10.SelectionLength = TxtB10.TextLength
            TxtB10.Focus()
            Exit Sub
        End If

        If TxtB10.Text.Trim <> String.Empty Then
            TxtTb10.Text = Normalizar(Integer.Parse(TxtB10.Text.Trim) * 10)
        End If
    End Sub

    ''' <summary>
    ''' Stores the 10 amount in b10, then recomputes.
    ''' </summary>
    Private Sub TxtTb10_TextChanged(sender As Object, e As EventArgs) Handles TxtTb10.TextChanged
        b10 = Decimal.Parse(TxtTb10.Text.Trim)
        Call Conciliacion()
    End Sub
#End Region
#Region "Validaciones de enteros B5"
    Private Sub TxtB5_GotFocus(sender As Object, e As EventArgs) Handles TxtB5.GotFocus, TxtB5.Click
        TxtB5.SelectionStart = 0
        TxtB5.SelectionLength = TxtB5.TextLength
    End Sub

    ''' <summary>
    ''' Same key filter; Enter moves on to TxtB2.
    ''' </summary>
    Private Sub TxtB5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtB5.KeyPress
        'Solo acepta números
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ChrW(0)
            TxtB5.Text = "0"
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtB2.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A count of 9 gives 45 in TxtTb5.
    ''' </summary>
    Private Sub TxtB5_TextChanged(sender As Object, e As EventArgs) Handles TxtB5.TextChanged
        If TxtB5.Text.Trim Is String.Empty Then
            TxtB5.Text = "0"
            TxtB5.SelectionStart = 0
            TxtB5.SelectionLength = TxtB5.TextLength
            TxtB5.Focus()
            Exit Sub
        End If

        If TxtB5.Text.Trim <> String.Empty Then
            TxtTb5.Text = Normalizar(Integer.Parse(TxtB5.Text.Trim) * 5)
        End If
    End Sub

    ''' <summary>
    ''' Stores the 5 amount in b5, then recomputes.
    ''' </summary>
    Private Sub TxtTb5_TextChanged(sender As Object, e As EventArgs) Handles TxtTb5.TextChanged
        b5 = Decimal.Parse(TxtTb5.Text.Trim)
        Call Conciliacion()
    End Sub
#End Region
#Region "Validaciones de enteros B2"
    Private Sub TxtB2_GotFocus(sender As Object, e As EventArgs) Handles TxtB2.GotFocus, TxtB2.Click
        TxtB2.SelectionStart = 0
        TxtB2.SelectionLength = TxtB2.TextLength
    End Sub

    ''' <summary>
    ''' Same key filter; Enter moves on to TxtB1.
    ''' </summary>
    Private Sub TxtB2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtB2.KeyPress
        'Solo acepta números
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ChrW(0)
            TxtB2.Text = "0"
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtB1.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A count of 8 gives 16 in TxtTb2.
    ''' </summary>
    Private Sub TxtB2_TextChanged(sender As Object, e As EventArgs) Handles TxtB2.TextChanged
        If TxtB2.Text.Trim Is String.Empty Then
            TxtB2.Text = "0"
            TxtB2.SelectionStart = 0
            TxtB2.SelectionLength = TxtB2.TextLength
            TxtB2.Focus()
            Exit Sub
        End If

        If TxtB2.Text.Trim <> String.Empty Then
            TxtTb2.Text = Normalizar(Integer.Parse(TxtB2.Text.Trim) * 2)
        End If
    End Sub

    ''' <summary>
    ''' Stores the 2 amount in b2, then recomputes.
    ''' </summary>
    Private Sub TxtTb2_TextChanged(sender As Object, e As EventArgs) Handles TxtTb2.TextChanged
        b2 = Decimal.Parse(TxtTb2.Text.Trim)
        Call Conciliacion()
    End Sub
#End Region
#Region "Validaciones de enteros B1"
    Private Sub TxtB1_GotFocus(sender As Object, e As EventArgs) Handles TxtB1.GotFocus, TxtB1.Click
        TxtB1.SelectionStart = 0
        TxtB1.SelectionLength = TxtB1.TextLength
    End Sub

    ''' <summary>
    ''' Same key filter; Enter leaves the banknote boxes and moves to TxtM1.
    ''' </summary>
    Private Sub TxtB1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtB1.KeyPress
        'Solo acepta números
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ChrW(0)
            TxtB1.Text = "0"
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtM1.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The count is multiplied by 1, so the total equals the count after Normalizar formats it.
    ''' </summary>
    Private Sub TxtB1_TextChanged(sender As Object, e As EventArgs) Handles TxtB1.TextChanged
        If TxtB1.Text.Trim Is String.Empty Then
            TxtB1.Text = "0"
            TxtB1.SelectionStart = 0
            TxtB1.SelectionLength = TxtB1.TextLength
            TxtB1.Focus()
            Exit Sub
        End If

        If TxtB1.Text.Trim <> String.Empty Then
            TxtTb1.Text = Normalizar(Integer.Parse(TxtB1.Text.Trim) * 1)
        End If
    End Sub

    ''' <summary>
    ''' Stores the 1 amount in b1, then recomputes.
    ''' </summary>
    Private Sub TxtTb1_TextChanged(sender As Object, e As EventArgs) Handles TxtTb1.TextChanged
        b1 = Decimal.Parse(TxtTb1.Text.Trim)
        Call Conciliacion()
    End Sub
#End Region
#End Region
    ''' <summary>
    ''' Selects all the text on focus or click, like the count boxes, so a typed value replaces the
    ''' old one.
    ''' </summary>
    Private Sub TxtM1_GotFocus(sender As Object, e As EventArgs) Handles TxtM1.GotFocus, TxtM1.Click
        TxtM1.SelectionStart = 0
        TxtM1.SelectionLength = TxtM1.TextLength
    End Sub

End Class
