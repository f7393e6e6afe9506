Imports System.Data.SqlClient

Partial Public Class FrmProdLenMody
    Inherits System.Windows.Forms.Form

#Region "VARIABLES DEL PROGRAMA"

#End Region

#Region "FILTRAR PROGRAMA"

    ''' <summary>
    ''' Filtrar información para en una sola búsqueda
    ''' </summary>
    Private Sub CmbColB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbColB.SelectedIndexChanged
        ' A blank or whitespace-only selection leaves this filter's condition box as it was and
        ' runs no search. This also covers the clear button, which sets SelectedIndex to -1 and so
        ' raises this event with empty text.
        If Me.CmbColB.Text.Trim <> String.Empty Then
            Me.Ftextcolorb.Clear()
            ' The condition is built as SQL text, and each single quote is doubled so the value
            ' stays inside its literal. For example, a selection of O'Neil becomes
            ' lencolorB='O''Neil'. The text box holds only this one condition, so a new selection
            ' replaces the old one instead of adding to it.
            Me.Ftextcolorb.Text = "lencolorB=" & "'" & Me.CmbColB.Text.Trim.Replace("'", "''") & "'"
            ' Buscando reads every condition box, not just this one, so the new search also keeps
            ' the filters already set on other columns.
            Buscando()
        End If
    End Sub

    ''' <summary>
    ''' Filtrar información para en una sola búsqueda
    ''' </summary>
    Private Sub CmbProB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProB.SelectedIndexChanged
        If Me.CmbProB.Text.Trim <> String.Empty Then
            Me.Ftextprotb.Clear()
            ' The same pattern applies to the protection B column: trim, double the quotes, wrap
            ' the value in quotes and store it in its own condition box.
            Me.Ftextprotb.Text = "lenprotB=" & "'" & Me.CmbProB.Text.Trim.Replace("'", "''") & "'"
            Buscando()
        End If
    End Sub

    ''' <summary>
    ''' Filtrar información para en una sola búsqueda
    ''' </summary>
    Private Sub CmbNombre_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbNombre.SelectedIndexChanged
        If Me.CmbNombre.Text.Trim <> String.Empty Then
            Me.Ftextnombre.Clear()
            ' Every handler in this region writes a condition of the form column='value', which
            ' Buscando later joins with AND. The column name here must match one selected in
            ' Llenarmedidas.
            Me.Ftextnombre.Text = "lennombre=" & "'" & Me.CmbNombre.Text.Trim.Replace("'", "''") & "'"
            Buscando()
        End If
    End Sub

    ''' <summary>
    ''' Filtrar información para en una sola búsqueda
    ''' </summary>
    Private Sub CmbMarca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbMarca.SelectedIndexChanged
        If Me.CmbMarca.Text.Trim <> String.Empty Then
            Me.Ftextmarca.Clear()
            ' This combo filters the lenmarkA column. It is column 8 of the query, which CellClick
            ' copies into TxtMark.
            Me.Ftextmarca.Text = "lenmarkA=" & "'" & Me.CmbMarca.Text.Trim.Replace("'", "''") & "'"
            Buscando()
        End If
    End Sub

    ''' <summary>
    ''' Filtrar información para en una sola búsqueda
    ''' </summary>
    Private Sub CmbProve_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProve.SelectedIndexChanged
        If Me.CmbProve.Text.Trim <> String.Empty Then
            Me.Ftextprove.Clear()
            Me.Ftextprove.Text = "lenprov=" & "'" & Me.CmbProve.Text.Trim.Replace("'", "''") & "'"
            Buscando()
        End If
    End Sub

    ''' <summary>
    ''' Filtrar información para en una sola búsqueda
    ''' </summary>
    Private Sub CmbCon_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCon.SelectedIndexChanged
        If Me.CmbCon.Text.Trim <> String.Empty Then
            Me.Ftextcondi.Clear()
            Me.Ftextcondi.Text = "lencondi=" & "'" & Me.CmbCon.Text.Trim.Replace("'", "''") & "'"
            Buscando()
        End If
    End Sub

    ''' <summary>
    ''' Filtrar información para en una sola búsqueda
    ''' </summary>
    Private Sub CmbColC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbColC.SelectedIndexChanged
        If Me.CmbColC.Text.Trim <> String.Empty Then
            Me.Ftextcolorc.Clear()
            Me.Ftextcolorc.Text = "lencolorC=" & "'" & Me.CmbColC.Text.Trim.Replace("'", "''") & "'"
            Buscando()
        End If
    End Sub

    ''' <summary>
    ''' Filtrar información para en una sola búsqueda
    ''' </summary>
    Private Sub CmbAltu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbAltu.SelectedIndexChanged
        If Me.CmbAltu.Text.Trim <> String.Empty Then
            Me.Ftextaltu.Clear()
            ' CmbAltu filters lenaltud, query column 10. CmbAltus below filters lenaltu, column 9.
            ' CellClick loads them in the same crossed way: TxtAltu gets column 10 and TxtValtu
            ' gets column 9.
            Me.Ftextaltu.Text = "lenaltud=" & "'" & Me.CmbAltu.Text.Trim.Replace("'", "''") & "'"
            Buscando()
        End If
    End Sub

    ''' <summary>
    ''' Filtrar información para en una sola búsqueda
    ''' </summary>
    Private Sub CmbAltus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbAltus.SelectedIndexChanged
        If Me.CmbAltus.Text.Trim <> String.Empty Then
            Me.Ftextaltus.Clear()
            Me.Ftextaltus.Text = "lenaltu=" & "'" & Me.CmbAltus.Text.Trim.Replace("'", "''") & "'"
            Buscando()
        End If
    End Sub

    ''' <summary>
    ''' Filtrar información para en una sola búsqueda
    ''' </summary>
    Private Sub CmbDiame_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDiame.SelectedIndexChanged
        If Me.CmbDiame.Text.Trim <> String.Empty Then
            Me.Ftextdiame.Clear()
            ' The diameter value is compared as a quoted string, like every other filter, whatever
            ' its type in the table.
            Me.Ftextdiame.Text = "lendiame=" & "'" & Me.CmbDiame.Text.Trim.Replace("'", "''") & "'"
            Buscando()
        End If
    End Sub

    ''' <summary>
    ''' Utileria de Búsqueda general
    ''' </summary>
    Private Sub Buscando()
        Dim i As Integer

        ' TxtBuscar carries the finished WHERE text to Llenarmedidas. It is emptied first so an
        ' earlier filter never survives when nothing new is built.
        Me.TxtBuscar.Clear()

        ' These form-level variables are overwritten on each call from the eighteen condition
        ' boxes. The query therefore always reflects what those boxes hold right now, not which
        ' combo was changed last.
        foindgeneral = String.Empty
        fextdise = Me.Ftextdise.Text.Trim
        fextmater = Me.Ftextmater.Text.Trim
        fextcolora = Me.Ftextcolora.Text.Trim
        fextprota = Me.Ftextprota.Text.Trim
        fextindice = Me.Ftextindice.Text.Trim
        fextsubdise = Me.Ftextsubdise.Text.Trim
        fextclase = Me.Ftextclase.Text.Trim
        fextcolorb = Me.Ftextcolorb.Text.Trim
        fextprotb = Me.Ftextprotb.Text.Trim
        fextprove = Me.Ftextprove.Text.Trim
        fexttipo = Me.Ftexttipo.Text.Trim
        fextcolorc = Me.Ftextcolorc.Text.Trim
        fextcondi = Me.Ftextcondi.Text.Trim
        fextmarca = Me.Ftextmarca.Text.Trim
        fextnombre = Me.Ftextnombre.Text.Trim
        fextaltu = Me.Ftextaltu.Text.Trim
        fextaltus = Me.Ftextaltus.Text.Trim
        fextdiame = Me.Ftextdiame.Text.Trim

        ' When every condition box is blank there is nothing to put after WHERE. The grid is
        ' unbound instead of being queried.
        If fextdise.Trim Is String.Empty And fextmater.Trim Is String.Empty And
            fextcolora.Trim Is String.Empty And fextprota.Trim Is String.Empty And
            fextindice.Trim Is String.Empty And fextsubdise.Trim Is String.Empty And
            fextclase.Trim Is String.Empty And fextcolorb.Trim Is String.Empty And
            fextcolorb.Trim Is String.Empty And fextprotb.Trim Is String.Empty And
            fextprove.Trim Is String.Empty And fexttipo.Trim Is String.Empty And
            fextcolorc.Trim Is String.Empty And fextcondi.Trim Is String.Empty And
            fextmarca.Trim Is String.Empty And fextnombre.Trim Is String.Empty And
            fextaltu.Trim Is String.Empty And fextaltus.Trim Is String.Empty And
            fextdiame.Trim Is String.Empty Then

            Me.TxtBuscar.Clear()
            Me.DtgvTipos.DataSource = Nothing

        Else

            ' The loop visits the eighteen conditions in a fixed order, design first and diameter
            ' last. The WHERE text therefore follows that order, not the order in which the user
            ' picked the filters.
            For i = 1 To 18

                If i = 1 Then
                    If fextdise.Trim <> String.Empty Then
                        ' The first condition starts the expression outright, because no AND may
                        ' come before it.
                        foindgeneral = fextdise.Trim
                    Else
                        foindgeneral = String.Empty
                    End If
                ElseIf i = 2 Then
                    If fextmater.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            ' A later non-empty condition is added with " AND " only when
                            ' something is already there. For example, design lendise='X' plus
                            ' brand lenmarkA='Y' gives lendise='X' AND lenmarkA='Y'. Blank
                            ' conditions are skipped, so no dangling AND appears.
                            foindgeneral = foindgeneral.Trim & " AND " & fextmater.Trim
                        Else
                            foindgeneral = fextmater.Trim
                        End If
                    End If
                ElseIf i = 3 Then
                    If fextcolora.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            foindgeneral = foindgeneral.Trim & " AND " & fextcolora.Trim
                        Else
                            foindgeneral = fextcolora.Trim
                        End If
                    End If
                ElseIf i = 4 Then
                    If fextprota.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            foindgeneral = foindgeneral.Trim & " AND " & fextprota.Trim
                        Else
                            foindgeneral = fextprota.Trim
                        End If
                    End If
                ElseIf i = 5 Then
                    If fextindice.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            foindgeneral = foindgeneral.Trim & " AND " & fextindice.Trim
                        Else
                            foindgeneral = fextindice.Trim
                        End If
                    End If
                ElseIf i = 6 Then
                    If fextsubdise.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            foindgeneral = foindgeneral.Trim & " AND " & fextsubdise.Trim
                        Else
                            foindgeneral = fextsubdise.Trim
                        End If
                    End If
                ElseIf i = 7 Then
                    If fextclase.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            foindgeneral = foindgeneral.Trim & " AND " & fextclase.Trim
                        Else
                            foindgeneral = fextclase.Trim
                        End If
                    End If
                ElseIf i = 8 Then
                    If fextcolorb.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            foindgeneral = foindgeneral.Trim & " AND " & fextcolorb.Trim
                        Else
                            foindgeneral = fextcolorb.Trim
                        End If
                    End If
                ElseIf i = 9 Then
                    If fextprotb.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            foindgeneral = foindgeneral.Trim & " AND " & fextprotb.Trim
                        Else
                            foindgeneral = fextprotb.Trim
                        End If
                    End If
                ElseIf i = 10 Then
                    If fextprove.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            foindgeneral = foindgeneral.Trim & " AND " & fextprove.Trim
                        Else
                            foindgeneral = fextprove.Trim
                        End If
                    End If
                ElseIf i = 11 Then
                    If fexttipo.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            foindgeneral = foindgeneral.Trim & " AND " & fexttipo.Trim
                        Else
                            foindgeneral = fexttipo.Trim
                        End If
                    End If
                ElseIf i = 12 Then
                    If fextcolorc.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            foindgeneral = foindgeneral.Trim & " AND " & fextcolorc.Trim
                        Else
                            foindgeneral = fextcolorc.Trim
                        End If
                    End If
                ElseIf i = 13 Then
                    If fextcondi.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            foindgeneral = foindgeneral.Trim & " AND " & fextcondi.Trim
                        Else
                            foindgeneral = fextcondi.Trim
                        End If
                    End If
                ElseIf i = 14 Then
                    If fextmarca.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            foindgeneral = foindgeneral.Trim & " AND " & fextmarca.Trim
                        Else
                            foindgeneral = fextmarca.Trim
                        End If
                    End If
                ElseIf i = 15 Then
                    If fextnombre.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            foindgeneral = foindgeneral.Trim & " AND " & fextnombre.Trim
                        Else
                            foindgeneral = fextnombre.Trim
                        End If
                    End If
                ElseIf i = 16 Then
                    If fextaltu.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            foindgeneral = foindgeneral.Trim & " AND " & fextaltu.Trim
                        Else
                            foindgeneral = fextaltu.Trim
                        End If
                    End If
                ElseIf i = 17 Then
                    If fextaltus.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            foindgeneral = foindgeneral.Trim & " AND " & fextaltus.Trim
                        Else
                            foindgeneral = fextaltus.Trim
                        End If
                    End If
                ElseIf i = 18 Then
                    If fextdiame.Trim <> String.Empty Then
                        If foindgeneral.Trim <> String.Empty Then
                            foindgeneral = foindgeneral.Trim & " AND " & fextdiame.Trim
                        Else
                            foindgeneral = fextdiame.Trim
                        End If
                    End If
                End If

            Next

            If foindgeneral.Trim <> String.Empty Then
                ' Llenarmedidas takes its WHERE clause from TxtBuscar, so this assignment must
                ' come before the call.
                Me.TxtBuscar.Text = foindgeneral.Trim
                Llenarmedidas()
                ' The count is read from the grid after Llenarmedidas has rebound it to the new
                ' result table. After a failed query the grid was set to Nothing just before the
                ' error, so the count reflects that empty grid.
                Me.LblLentes.Text = "Productos encontrados: " & Me.DtgvTipos.Rows.Count
            Else
                Me.DtgvTipos.DataSource = Nothing
            End If

        End If

    End Sub

    ''' <summary>
    ''' Configuro la información de la BD en el DTGView
    ''' </summary>
    Private Sub Llenarmedidas()
        Try

            ' Wikonex runs before the query is built, and Wikclose runs in Finally. Every exit
            ' from this method, on success or failure, reaches that Finally block.
            caberas = 0
            Wikonex()
            ' The grid is detached from the old table before the DataSet is cleared, so it is not
            ' left bound to a table being emptied.
            Me.DtgvTipos.DataSource = Nothing
            nombusco = String.Empty
            textlentes = String.Empty
            nomprodadp = Nothing
            ' Both the rows and the tables of the shared DataSet are removed. Fill then creates a
            ' new first table instead of adding rows to the one left by the previous search.
            ' Tables(0) below therefore holds only this result.
            nomprodset.Clear()
            nomprodset.Tables.Clear()

            Me.DtgvTipos.DataSource = Nothing
            ' The order of the selected columns is a contract with DtgvTipos_CellClick, which
            ' reads cells by position. Examples are lennombre at 0, lenprov at 20, lendiame at 22
            ' and leninlim at 25. Adding, removing or reordering a column here shifts every index
            ' used there. The WHERE part is the text Buscando placed in TxtBuscar, joined on
            ' unchanged.
            textlentes = "SELECT lennombre, lendise, lenmater, lencolorA, lenprotA, lenindice, lentipo, lenprotB, lenmarkA, lenaltu, lenaltud, lensubdi," & vbCrLf &
                                 "lenclase, lencate, lencondi, lenprecio, lenmarkB, lencolorB, lencolorC, lencode, lenprov, lendias, lendiame, lenestate," & vbCrLf &
                                 "lenindi, leninlim " & vbCrLf &
                                 "FROM dbo.tbdsProduLentes WHERE " & Me.TxtBuscar.Text.Trim & ""
            ' A new adapter is made on every search from the query text and mainframe, and it
            ' replaces the reference cleared at the start of the method.
            nomprodadp = New SqlDataAdapter(textlentes, mainframe)
            nomprodadp.Fill(nomprodset)
            ' Fill put a single SELECT into the emptied DataSet, so the result is its first table.
            ' The grid shows that table directly, so its column order matches the SELECT.
            nomprodtable = nomprodset.Tables(0)
            Me.DtgvTipos.DataSource = nomprodtable
        Catch ex As Exception
            ' Any failure, such as a bad WHERE text or a connection error, is shown as a message.
            ' The grid stays unbound because DataSource was already set to Nothing.
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' Finally runs on both the normal path and the error path. It calls Wikclose whenever
            ' mainframe is not DBNull.
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub

#End Region

#Region "BOTONES DE LIMPIAR FILTROS"

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnDise_Click(sender As Object, e As EventArgs) Handles BtnDise.Click
        ' Setting SelectedIndex to -1 raises the combo's SelectedIndexChanged. When that handler
        ' checks for empty text, it runs no search at that point.
        Me.CmbDise.SelectedIndex = -1
        ' Clearing the condition box is what actually removes this filter. The grid is not
        ' refreshed here: the next selection in any combo rebuilds the query without this
        ' condition.
        Me.Ftextdise.Clear()
    End Sub

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnSubdise_Click(sender As Object, e As EventArgs) Handles BtnSubdise.Click
        Me.CmbSubdise.SelectedIndex = -1
        Me.Ftextsubdise.Clear()
    End Sub

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnTipo_Click(sender As Object, e As EventArgs) Handles BtnTipo.Click
        Me.CmbTipo.SelectedIndex = -1
        Me.Ftexttipo.Clear()
    End Sub

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnClase_Click(sender As Object, e As EventArgs) Handles BtnClase.Click
        Me.CmbClase.SelectedIndex = -1
        Me.Ftextclase.Clear()
    End Sub

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnMater_Click(sender As Object, e As EventArgs) Handles BtnMater.Click
        Me.CmbMater.SelectedIndex = -1
        Me.Ftextmater.Clear()
    End Sub

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnColA_Click(sender As Object, e As EventArgs) Handles BtnColA.Click
        Me.CmbColA.SelectedIndex = -1
        Me.Ftextcolora.Clear()
    End Sub

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnColB_Click(sender As Object, e As EventArgs) Handles BtnColB.Click
        Me.CmbColB.SelectedIndex = -1
        Me.Ftextcolorb.Clear()
    End Sub

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnColC_Click(sender As Object, e As EventArgs) Handles BtnColC.Click
        Me.CmbColC.SelectedIndex = -1
        Me.Ftextcolorc.Clear()
    End Sub

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnProve_Click(sender As Object, e As EventArgs) Handles BtnProve.Click
        Me.CmbProve.SelectedIndex = -1
        Me.Ftextprove.Clear()
    End Sub

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnProA_Click(sender As Object, e As EventArgs) Handles BtnProA.Click
        Me.CmbProA.SelectedIndex = -1
        Me.Ftextprota.Clear()
    End Sub

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnProB_Click(sender As Object, e As EventArgs) Handles BtnProB.Click
        Me.CmbProB.SelectedIndex = -1
        Me.Ftextprotb.Clear()
    End Sub

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnCon_Click(sender As Object, e As EventArgs) Handles BtnCon.Click
        Me.CmbCon.SelectedIndex = -1
        Me.Ftextcondi.Clear()
    End Sub

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnIndice_Click(sender As Object, e As EventArgs) Handles BtnIndice.Click
        Me.CmbIndice.SelectedIndex = -1
        Me.Ftextindice.Clear()
    End Sub

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnMarca_Click(sender As Object, e As EventArgs) Handles BtnMarca.Click
        Me.CmbMarca.SelectedIndex = -1
        Me.Ftextmarca.Clear()
    End Sub

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnNombre_Click(sender As Object, e As EventArgs) Handles BtnNombre.Click
        Me.CmbNombre.SelectedIndex = -1
        Me.Ftextnombre.Clear()
    End Sub

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnAltura_Click(sender As Object, e As EventArgs) Handles BtnAltura.Click
        ' One button clears both height filters at once: CmbAltu with its lenaltud condition, and
        ' CmbAltus with its lenaltu condition.
        Me.CmbAltu.SelectedIndex = -1
        Me.Ftextaltu.Clear()
        Me.CmbAltus.SelectedIndex = -1
        Me.Ftextaltus.Clear()
    End Sub

    ''' <summary>
    ''' Botón que limpiar el filtro en la búsqueda
    ''' </summary>
    Private Sub BtnDiame_Click(sender As Object, e As EventArgs) Handles BtnDiame.Click
        ' Only the diameter filter is cleared. The other condition boxes keep their values for the
        ' next search.
        Me.CmbDiame.SelectedIndex = -1
        Me.Ftextdiame.Clear()
    End Sub

#End Region

#Region "CAPTURAR DATOS DE LA CUADRICULA E INSERTARLOS EN LOS TXT"

    ''' <summary>
    ''' Capturar los datos de la cuadricula e insertarlos en los txt
    ''' </summary>
    Private Sub DtgvTipos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvTipos.CellClick
        ' A click on the column header row gives RowIndex -1, which has no data row to copy, so it
        ' is ignored.
        If e.RowIndex < 0 Then Exit Sub
        ' Cells are read by position, following the column order of the SELECT in Llenarmedidas.
        ' Column 1 is lendise. Trim turns each cell value into trimmed text for its box.
        Me.TxtDise.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(1).Value)
        Me.TxtMater.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(2).Value) 'materiales
        Me.TxtColora.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(3).Value) 'colores
        Me.TxtProta.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(4).Value) 'protección A
        Me.TxtIndice.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(5).Value) 'índice
        Me.TxtTipo.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(6).Value) 'tipo
        Me.TxtSubdi.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(11).Value)
        Me.TxtClase.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(12).Value) 'clase-definición
        Me.TxtColorb.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(17).Value) ' colores B
        Me.TxtProtb.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(7).Value) ' protección B
        ' Column 0 is lennombre, the first column selected.
        Me.TxtNombre.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(0).Value) ' nombre
        Me.TxtMark.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(8).Value) ' marca
        ' Column 20 is lenprov. Columns 15 (lenprecio), 16 (lenmarkB) and 23 (lenestate) are not
        ' copied into any box.
        Me.TxtProve.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(20).Value) ' proveedor
        Me.TxtCondi.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(14).Value) ' condición
        Me.TxtColorc.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(18).Value)
        Me.TxtAltu.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(10).Value)
        Me.TxtValtu.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(9).Value) ' Altura
        Me.TxtDiam.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(22).Value) ' diametro
        Me.TxtDias.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(21).Value)
        ' Columns 24 (lenindi) and 25 (leninlim) are each copied into two boxes: 24 into TxtNindi
        ' and TxtIndi, and 25 into TxtVindi and TxtInlim.
        Me.TxtNindi.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(24).Value) ' Código de Índice
        Me.TxtVindi.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(25).Value)
        Me.TxtIndi.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(24).Value) ' Código de Índice
        Me.TxtInlim.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(25).Value) ' Ínidice limitante
        Me.TxtCate.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(13).Value)
        ' Column 19 is lencode.
        Me.TxtCode.Text = Trim(Me.DtgvTipos.Rows(e.RowIndex).Cells(19).Value)


        ' After a row is loaded, the view switches to the tab at index 1. Modify and delete are
        ' enabled only now, once a product's values fill the boxes.
        Me.tablero.SelectTab(1)
        Me.BtnMody.Enabled = True
        Me.BtnEli.Enabled = True
        ' Focus goes to the design box, the first field filled from the row.
        Me.TxtDise.Focus()

    End Sub

#End Region

#Region "SELECCIONAR EL TEXTO DEL TEXTBOX"

    ''' <summary>
    ''' Seleccionar el texto del textbox
    ''' </summary>
    Private Sub TxtCode_GotFocus(sender As Object, e As EventArgs) Handles TxtCode.GotFocus
        ' Selecting the whole code whenever the box gets focus lets a new value typed in replace
        ' the old code instead of being added to it.
        Me.TxtCode.SelectionStart = 0
        Me.TxtCode.SelectionLength = Me.TxtCode.TextLength
    End Sub

#End Region

End Class
