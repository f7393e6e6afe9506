' Part of the NSGUTIL stand-in (see Util.vb): the modal pick list that OpenConceptos,
' WindowsMatrix and LnKUtil12's VisualizaAV show. Typing in Buscar narrows the list to the rows
' holding that text; Enter, a double click or Aceptar chooses the selected row.

Namespace NSGUTIL

    ''' <summary>
    ''' ListaSeleccion stores the rows and, in its constructor, fills Lista through Rellenar. Elegir
    ''' then selects the item whose Tag equals actual and shows the form modally. Each change to
    ''' Buscar reruns Rellenar. Rellenar rebuilds the items from Filas, keeps only the rows where
    ''' some cell contains the trimmed text (ignoring case), and selects the first row. The code is
    ''' one of the cells only when ConCodigo is set. Aceptar closes the form with OK only when a row
    ''' is selected, after copying that item's Tag into Codigo. Any other close makes Elegir return
    ''' "".
    ''' </summary>
    Public Class ListaSeleccion
        Inherits Form

        Public WithEvents Buscar As TextBox
        Public WithEvents Lista As ListView
        Public WithEvents BotAceptar As Button
        Public WithEvents BotCancelar As Button

        Private ReadOnly Filas As List(Of KeyValuePair(Of String, String()))
        Private ReadOnly ConCodigo As Boolean

        ''' <summary>The chosen row's code (the Tag of its item), "" when none.</summary>
        Public Property Codigo As String = ""

        ''' <summary>
        ''' Each row is a code and its texts. With conCodigo the code is shown as the first column
        ''' (cabeceras then starts with its header); without it only the texts are shown.
        ''' </summary>
        Public Sub New(ByVal titulo As String, ByVal cabeceras As String(), ByVal filas As List(Of KeyValuePair(Of String, String())), ByVal conCodigo As Boolean)
            Me.Filas = filas
            Me.ConCodigo = conCodigo
            Buscar = New TextBox()
            Lista = New ListView()
            BotAceptar = New Button()
            BotCancelar = New Button()
            SuspendLayout()
            Buscar.Location = New Point(12, 12)
            Buscar.Name = "Buscar"
            Buscar.Size = New Size(536, 20)
            Buscar.TabIndex = 0
            Lista.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            Lista.FullRowSelect = True
            Lista.HideSelection = False
            Lista.Location = New Point(12, 38)
            Lista.MultiSelect = False
            Lista.Name = "Lista"
            Lista.Size = New Size(536, 300)
            Lista.TabIndex = 1
            Lista.View = View.Details
            For Each c As String In cabeceras
                Lista.Columns.Add(c, If(cabeceras.Length = 1, 510, 250))
            Next
            BotAceptar.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
            BotAceptar.Location = New Point(392, 346)
            BotAceptar.Name = "BotAceptar"
            BotAceptar.Size = New Size(75, 23)
            BotAceptar.TabIndex = 2
            BotAceptar.Text = "Aceptar"
            BotCancelar.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
            BotCancelar.DialogResult = DialogResult.Cancel
            BotCancelar.Location = New Point(473, 346)
            BotCancelar.Name = "BotCancelar"
            BotCancelar.Size = New Size(75, 23)
            BotCancelar.TabIndex = 3
            BotCancelar.Text = "Cancelar"
            AcceptButton = BotAceptar
            CancelButton = BotCancelar
            ClientSize = New Size(560, 381)
            Controls.Add(Buscar)
            Controls.Add(Lista)
            Controls.Add(BotAceptar)
            Controls.Add(BotCancelar)
            MaximizeBox = False
            MinimizeBox = False
            Name = "ListaSeleccion"
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterScreen
            Text = If(titulo = "", "Seleccionar", titulo)
            ResumeLayout(False)
            PerformLayout()
            Rellenar()
        End Sub

        ''' <summary>Shows the list modally and returns the chosen code, or "".</summary>
        Public Shared Function Elegir(ByVal titulo As String, ByVal cabeceras As String(), ByVal filas As List(Of KeyValuePair(Of String, String())), ByVal actual As String, Optional ByVal conCodigo As Boolean = True) As String
            Using f As New ListaSeleccion(titulo, cabeceras, filas, conCodigo)
                If actual IsNot Nothing Then
                    For Each it As ListViewItem In f.Lista.Items
                        If CStr(it.Tag) = actual Then
                            it.Selected = True
                            it.EnsureVisible()
                            Exit For
                        End If
                    Next
                End If
                If f.ShowDialog() <> DialogResult.OK Then Return ""
                Return f.Codigo
            End Using
        End Function

        Private Sub Rellenar()
            Dim texto As String = Trim(Buscar.Text)
            Lista.BeginUpdate()
            Lista.Items.Clear()
            For Each fila In Filas
                Dim celdas As New List(Of String)
                If ConCodigo Then celdas.Add(fila.Key)
                celdas.AddRange(fila.Value)
                If texto <> "" AndAlso Not celdas.Any(Function(c) InStr(c, texto, CompareMethod.Text) > 0) Then Continue For
                Dim it As New ListViewItem(celdas.ToArray())
                it.Tag = fila.Key
                Lista.Items.Add(it)
            Next
            If Lista.Items.Count > 0 Then Lista.Items(0).Selected = True
            Lista.EndUpdate()
        End Sub

        Private Sub Buscar_TextChanged(sender As Object, e As EventArgs) Handles Buscar.TextChanged
            Rellenar()
        End Sub

        Private Sub Buscar_KeyDown(sender As Object, e As KeyEventArgs) Handles Buscar.KeyDown
            If e.KeyCode = Keys.Down AndAlso Lista.Items.Count > 0 Then Lista.Focus()
        End Sub

        Private Sub Lista_DoubleClick(sender As Object, e As EventArgs) Handles Lista.DoubleClick
            BotAceptar.PerformClick()
        End Sub

        Private Sub BotAceptar_Click(sender As Object, e As EventArgs) Handles BotAceptar.Click
            If Lista.SelectedItems.Count = 0 Then Exit Sub
            Codigo = CStr(Lista.SelectedItems(0).Tag)
            DialogResult = DialogResult.OK
        End Sub

    End Class

End Namespace
