' Fills the closing form's four seller slots with login names of employees whose role is
' 'Vendedor', and sets the window's title, size, image, icon and load-time date and clock. The
' seller query reruns on every activation, so slot captions follow the table each time the form
' regains focus.
Imports System.Data.SqlClient
Partial Public Class FrmCierrePrin
    Inherits System.Windows.Forms.Form

    Private Sub FrmCierrePrin_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' Reset so each activation fills slots starting from the first one.
        auxiventa = 0
        Try
            Wikonex()
            textvender = String.Empty
            textvender = "SELECT emplog FROM dbo.tbdsEmpresa WHERE empcrg=" & "'Vendedor'" & " ORDER BY emplog"
            cmdvender = Nothing
            cmdvender = New SqlCommand(textvender, Mainframe)
            lectorvender = cmdvender.ExecuteReader
            Do While lectorvender.Read
                ' Rows fill slots in emplog order; a fifth row raises the counter to 5 but fills
                ' no slot.
                If auxiventa = 0 Then
                    LblUsr1.Text = lectorvender("emplog")
                    ' The label keeps the raw value while the check box and option button get
                    ' trimmed text.
                    ChkUsr1.Text = LblUsr1.Text.Trim
                    OptUsr1.Text = LblUsr1.Text.Trim
                ElseIf auxiventa = 1 Then
                    LblUsr2.Text = lectorvender("emplog")
                    ChkUsr2.Text = LblUsr2.Text.Trim
                    OptUsr2.Text = LblUsr2.Text.Trim
                ElseIf auxiventa = 2 Then
                    LblUsr3.Text = lectorvender("emplog")
                    ChkUsr3.Text = LblUsr3.Text.Trim
                    OptUsr3.Text = LblUsr3.Text.Trim
                ElseIf auxiventa = 3 Then
                    LblUsr4.Text = lectorvender("emplog")
                    ChkUsr4.Text = LblUsr4.Text.Trim
                    OptUsr4.Text = LblUsr4.Text.Trim
                End If
                auxiventa += 1
            Loop
            lectorvender.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
            Exit Sub
        Finally
            If IsDBNull(Mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub FrmCierrePrin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.Height = 820
        Me.Width = 1250
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
        Label10.Text = Format(Now, "Long Date")
        ' Date and time are captured once at load and not refreshed here.
        Label12.Text = Format(Now, "HH:mm:ss")
        capfechac = Now

    End Sub
End Class
