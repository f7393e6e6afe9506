' Looks up the stored PDF for the document name typed into TxtVerfactura, writes its bytes to a
' file in the electronic files pdf folder, and shows that file in VisorPdf. The file path is kept
' in directorioArchivo so that closing the form can delete the file.
Imports System.Data.SqlClient
Imports System.IO

Public Class FrmFactuVisor
    Dim directorioArchivo As String
    Dim textcadena As String
    Dim vpdf As New SqlCommand
    Dim lectorvpdf As SqlDataReader
    Dim bytes() As Byte
    Dim k As Long
    Private Sub FrmFactuVisor_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = Titulos() & Titulodos()
        Me.Icon = My.Resources.logo
    End Sub
    Private Sub FrmFactuVisor_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Deletes only a file that exists; an IOException, such as one from a file still held
            ' open, is ignored.
            If File.Exists(directorioArchivo) Then
                File.Delete(directorioArchivo)
            End If
        Catch ex As IOException
        End Try
    End Sub
    Private Sub BytesArchivo(bytes As Byte(), path As String)
        Try
            ' UBound gives the last index, so a 3-byte array gives k = 2 + 1 = 3.
            k = UBound(bytes) + 1
            ' FileMode.Create overwrites an existing file of the same name.
            Dim stream As New FileStream(path, FileMode.Create, FileAccess.Write)
            stream.Write(bytes, 0, k)
            stream.Close()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub

    Private Sub TxtVerfactura_TextChanged(sender As Object, e As EventArgs) Handles TxtVerfactura.TextChanged
        If TxtVerfactura.Text.Trim <> String.Empty Then
            Try
                Wikonex()
                ' For example, "F001" gives the path ending in pdf\F001.pdf.
                directorioArchivo = ElectronicaFiles() & "pdf\" & TxtVerfactura.Text.Trim & ".pdf"
                textcadena = String.Empty
                textcadena = "SELECT docPdf FROM dbo.tbdsElectroDocs WHERE docFile=@docFile"
                vpdf = Nothing
                vpdf = New SqlCommand(textcadena, mainframe)
                vpdf.Parameters.AddWithValue("@docFile", TxtVerfactura.Text.Trim)
                lectorvpdf = vpdf.ExecuteReader
                If lectorvpdf.HasRows Then
                    ' Every matching row rewrites the same file, so when rows share a docFile, the
                    ' last one read is shown.
                    While lectorvpdf.Read
                        bytes = lectorvpdf("docPdf")
                        BytesArchivo(bytes, directorioArchivo)
                        VisorPdf.src = directorioArchivo
                        ' The temporary copy is deleted when the window closes.
                    End While
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try
        Else
            ' Blank or whitespace-only text closes the form, which runs the cleanup in FormClosed.
            Me.Close()
        End If
    End Sub
End Class
