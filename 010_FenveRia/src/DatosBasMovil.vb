''' <summary>
''' These values are shared by every page. ReferenceToEdit carries the selected reference from the
''' list to the edit page.
''' </summary>
Module DatosBasMovil
    Public Direc As String
    Public DirEX As String
    Public CoMun As String
    Public NamEM As String
    Public NameOfMyTable As String
    Public ReferenceToEdit As String
    Public NumberReg As Long

    ''' <summary>
    ''' Returns True when the table holds at least one record with this reference.
    ''' </summary>
    Public Function IsOkReference(ValorReference As String) As Boolean
        Dim MyFileCheckCliCode As New WelraNex.NSFile
        IsOkReference = False
        Call MyFileCheckCliCode.OpenFile(DatosBasMovil.NameOfMyTable, DatosBasMovil.Direc)
        MyFileCheckCliCode.Filter("referencia = " & ValorReference)
        MyFileCheckCliCode.CloseDB()
        If MyFileCheckCliCode.RecordCount > 0 Then
            IsOkReference = True
        End If
    End Function



End Module
