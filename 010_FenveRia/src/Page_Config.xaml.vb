' Loads and saves a per-company settings page: image path, account series and template, linked
' companies, and email/SMTP settings. On Loaded, CargaConfig first fills the company list from the
' total01–total99 .gnt files, then reads two NSFile tables filtered by CoMun into the controls.
' The save button runs GrabaConfig, which writes the same controls back and adds a record when the
' filter finds none. Linked companies are stored as a dot-terminated string of two-digit codes,
' built by Get_EmpresasSel and parsed by Set_EmpresasSel. A separate button walks the accounts
' table and calls CodeBar.GenerarCodeBar for each active account that has a code.
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Windows
Imports System.Windows.Controls
Imports WelraNex
Public Class PageConfig
    Dim EmpresaSeleccionadas As String = ""
    Public Sub CargaConfig() 'Carga los datos de configuración en el formulario
        Dim NSD As WelraNex.NSFile
        Dim NSD2 As WelraNex.NSFile
        NSD = New WelraNex.NSFile
        ' FoundEmp must run before the read below, because Set_EmpresasSel can only select items
        ' already in listEmp.
        FoundEmp()
        NSD.OpenFile(DatosBasMovil.NameOfMyTable, DatosBasMovil.Direc)
        NSD.Filter("\1\" & DatosBasMovil.CoMun)
        If NSD.RecordCount > 0 Then
            TextPathImages.Text = Trim(NSD.Fields("ruta imagen"))
            TextNewCounter.Text = Trim(NSD.Fields("serie cuenta"))
            TextNewTemplate.Text = Trim(NSD.Fields("plantilla cuenta"))
            Set_EmpresasSel(Trim(NSD.Fields("enlace empresas")))
        End If
        NSD.CloseDB()

        NSD2 = New WelraNex.NSFile
        ' Email settings are kept in a second table whose file name includes CoMun: cfm02, then
        ' the code, then .nsd, under Direc.
        NSD2.OpenFile(DatosBasMovil.Direc & "\cfm02" & DatosBasMovil.CoMun & ".nsd", DatosBasMovil.Direc)
        NSD2.Filter("\1\" & DatosBasMovil.CoMun)
        If NSD2.RecordCount > 0 Then
            ClEmailCorreo.Text = Trim(NSD2.Fields("email"))
            ClEmailUsuario.Text = Trim(NSD2.Fields("usuario"))
            ClEmailPassWord.Password = Trim(NSD2.Fields("pass"))
            ClEmailSMTP.Text = Trim(NSD2.Fields("smtp"))
            ClEmailPuerto.Text = Trim(NSD2.Fields("puerto"))
            ClEmailNotif.Text = Trim(NSD2.Fields("email notificacion"))
            ' Only the exact string "1" checks SSL; any other stored value, blank included, leaves
            ' it unchecked, which matches the "1"/"0" that GrabaConfig writes.
            If Trim(NSD2.Fields("ssl")) = "1" Then
                OptActiveSSL.IsChecked = True
            Else
                OptActiveSSL.IsChecked = False
            End If
        End If
        NSD2.CloseDB()
    End Sub
    Public Sub GrabaConfig()
        Dim NSD As New WelraNex.NSFile
        Dim NSD2 As New WelraNex.NSFile
        NSD.OpenFile(DatosBasMovil.NameOfMyTable, DatosBasMovil.Direc)
        NSD.Filter("\1\" & DatosBasMovil.CoMun)
        ' With no matching record this is a first save, so a record is added; otherwise the found
        ' record is edited, so later saves update it instead of adding more.
        If NSD.RecordCount = 0 Then
            NSD.AddNew()
        Else
            NSD.Edit()
        End If
        NSD.Fields("ruta imagen") = Trim(TextPathImages.Text)
        NSD.Fields("serie cuenta") = Trim(TextNewCounter.Text)
        NSD.Fields("plantilla cuenta") = Trim(TextNewTemplate.Text)
        NSD.Fields("enlace empresas") = Get_EmpresasSel()
        NSD.Fields("empresa") = DatosBasMovil.CoMun
        NSD.Update()
        NSD.CloseDB()

        NSD2.OpenFile(DatosBasMovil.Direc & "\cfm02" & DatosBasMovil.CoMun & ".nsd", DatosBasMovil.Direc)
        NSD2.Filter("\1\" & DatosBasMovil.CoMun)
        If NSD2.RecordCount = 0 Then
            NSD2.AddNew()
        Else
            NSD2.Edit()
        End If
        NSD2.Fields("email") = Trim(ClEmailCorreo.Text)
        NSD2.Fields("usuario") = Trim(ClEmailUsuario.Text)
        NSD2.Fields("pass") = Trim(ClEmailPassWord.Password)
        NSD2.Fields("smtp") = Trim(ClEmailSMTP.Text)
        NSD2.Fields("empresa") = DatosBasMovil.CoMun
        NSD2.Fields("puerto") = Trim(ClEmailPuerto.Text)
        NSD2.Fields("email notificacion") = Trim(ClEmailNotif.Text)
        If OptActiveSSL.IsChecked Then
            NSD2.Fields("ssl") = "1"
        Else
            NSD2.Fields("ssl") = "0"
        End If
        NSD2.Update()
        NSD2.CloseDB()
    End Sub
    Public Function Get_EmpresasSel() As String
        Dim i As Integer = 0
        Dim valor As String = ""
        ' Each selected item adds its first two characters and a dot; selecting "03  A" and "12
        ' B" gives "03.12.", and no selection gives an empty string.
        For i = 0 To listEmp.SelectedItems.Count - 1
            valor &= Microsoft.VisualBasic.Left(listEmp.SelectedItems.Item(i).ToString, 2) & "."
        Next
        Return valor
    End Function
    Public Sub Set_EmpresasSel(ByVal DatosToSel As String)
        Dim i As Integer = 0
        For i = 0 To listEmp.Items.Count - 1
            ' Searches for the item's code followed by a dot, so "03.12." selects items 03 and 12;
            ' the dot keeps each match on a whole code. Selections already present are not cleared
            ' here.
            If InStr(DatosToSel, Microsoft.VisualBasic.Left(listEmp.Items.Item(i).ToString, 2) & ".") > 0 Then
                listEmp.SelectedItems.Add(listEmp.Items.Item(i))
            End If
        Next
    End Sub

    Private Sub Text_Change(sender As Object, e As TextChangedEventArgs)
        ' The save button works only while the image path holds non-space text; otherwise it is
        ' disabled and dimmed to 0.2 opacity.
        If TextPathImages.Text.Trim.Length > 0 Then
            ButtonUpdateConfig.IsEnabled = True
            ButtonUpdateConfig.Opacity = 1
        Else
            ButtonUpdateConfig.IsEnabled = False
            ButtonUpdateConfig.Opacity = 0.2
        End If
    End Sub

    Private Sub Bot_Save(sender As Object, e As RoutedEventArgs) Handles ButtonUpdateConfig.Click
        GrabaConfig()
    End Sub

    Private Sub Bot_Cancel(sender As Object, e As RoutedEventArgs) Handles ButtonCancelConfig.Click
        ' Leaves the page without saving, back to the page shown before.
        If Me.NavigationService.CanGoBack Then Me.NavigationService.GoBack()
    End Sub

    Private Sub PageConfig_Initialized(sender As Object, e As EventArgs) Handles MyBase.Initialized
    End Sub

    Private Sub PageConfig_Loaded(sender As Object, e As RoutedEventArgs) Handles MyBase.Loaded
        ' Runs on every Loaded event, so coming back to the page rebuilds the company list and
        ' rereads both tables.
        CargaConfig()
    End Sub
    Public Sub FoundEmp()
        Dim index As String = ""
        Dim filename As String = ""
        Dim texts As String = ""
        Dim i As Integer = 0
        listEmp.Items.Clear()
        ' Codes run from 01 to 99 and always have two digits, which the two-character Left in
        ' Get_EmpresasSel and Set_EmpresasSel relies on.
        For i = 1 To 99
            index = Trim(Format(i, "00"))
            filename = DatosBasMovil.Direc & "\total" & index & ".gnt"
            ' Dir returns an empty string when the file is absent, so missing codes are skipped.
            If Dir(filename, FileAttribute.Archive) <> "" Then
                Dim sr As New System.IO.StreamReader(filename)
                ' The file's first line, cut to 40 characters, becomes the name; each item starts
                ' with the code and two spaces, such as "07  Name".
                texts = Mid(sr.ReadLine, 1, 40)
                sr.Close()
                listEmp.Items.Add(index & "  " & Trim(texts))
            End If
        Next
    End Sub

    Private Sub BotonCodeBar_Click(sender As Object, e As RoutedEventArgs) Handles BotonCodeBar.Click
        Dim NSD As WelraNex.NSFile
        Dim filterProd As String = ""
        Dim contProd As Long = 0
        ' The accounts file is kept apart from the shared table name, which CargaConfig and
        ' GrabaConfig still need for the configuration file.
        Dim TablaCuentas As String = DatosBasMovil.Direc & "\clapp" & DatosBasMovil.CoMun & ".nsd"

        NSD = New WelraNex.NSFile
        NSD.OpenFile(TablaCuentas, DatosBasMovil.Direc)
        NSD.Filter("")
        NSD.MoveFirst()
        ' Walks from the first record until Eof; the MoveNext at the end of each pass advances the
        ' loop.
        Do While Not NSD.Eof
            If NSD.Fields("activo") = "1" Then
                ' Only records marked active with "1" and a non-blank trimmed account code are
                ' passed on, one call per account.
                If Trim(NSD.Fields("cuenta")) > " " Then
                    filterProd = Trim(NSD.Fields("cuenta"))
                    CodeBar.GenerarCodeBar(filterProd)
                End If
            End If
            NSD.MoveNext()
        Loop
        NSD.CloseDB()
        ' Shown after the loop whatever the number of accounts processed, zero included.
        MsgBox("Proceso finalizado. Regenerados todos los códigos de barras con éxito", MsgBoxStyle.Information)
    End Sub
End Class
