' Manages the one shared SqlConnection, mainframe, that the query modules use. Wikonex creates it
' from a stored settings string on first use and reopens it later; Wikclose closes it.
Imports System.Data.SqlClient
Module mdlConexion
    Sub Wikonex()
        tipoconexion = "CloudConection" 'USAR CLOUD PARA EL FINAL
        Try
            ' An empty builder string marks the first call. After that, the existing connection is
            ' only reopened when Closed.
            If caleb.ConnectionString = String.Empty Then
                If tipoconexion.Trim = "LocalConection" Then
                    caleb = New SqlConnectionStringBuilder(My.Settings.SyvonoLocal)
                ElseIf tipoconexion.Trim = "CloudConection" Then
                    caleb = New SqlConnectionStringBuilder(My.Settings.SyvonoKloud)
                End If
                mainframe = New SqlConnection(caleb.ConnectionString)
                mainframe.Open()
            Else
                If mainframe.State = ConnectionState.Closed Then
                    mainframe.Open()
                End If
            End If
        Catch ex As Exception
            ' Open failures are passed to Badwikonex and not rethrown.
            Badwikonex()
        End Try
    End Sub
    Sub Wikclose()
        If mainframe.State = ConnectionState.Open Then
            mainframe.Close()
        End If
    End Sub
End Module
