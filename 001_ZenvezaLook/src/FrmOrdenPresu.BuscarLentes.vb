' Builds the lens search for the budget order form. Each pick list handler turns a selection into
' a named-parameter condition kept in a matching Ftext box: the box's Text holds the condition and
' its Tag holds the picked value. Buscando reads those boxes into shared fext variables and joins
' the non-empty conditions with AND in a fixed order. It writes the result to TxtBuscar and calls
' Llenarmedidas to fill DtgvTipos. Cargacombos fills most pick lists with the distinct values
' stored for the user in TxtUsrp, reusing the shared command, reader and connection variables; the
' colour A handler triggers it.
Imports RestSharp
Imports Zenveza.Look.mdlVariables
Imports Zenveza.Look.mdlConexion
Imports System.Data.SqlClient

Partial Public Class FrmOrdenPresu
    Inherits Form

#Region "Procedimientos"
    ''' <summary>
    ''' Gathers the condition text of the 18 Ftext boxes into one AND-joined filter, then either
    ''' runs the lens search or empties the grid. Only a box's Text takes part; its Tag is not read
    ''' here.
    ''' </summary>
    Private Sub Buscando()
        ' Cleared first so an earlier filter never stays visible: on the empty path and the
        ' alternativa path, TxtBuscar ends blank.
        TxtBuscar.Clear()
        ' The filter is built only while alternativa equals Nothing; otherwise the method ends
        ' after clearing TxtBuscar and leaves the grid as it was.
        If alternativa = Nothing Then
            ' Reset before the loop so a filter from the previous search can't leak into this one;
            ' the A = 1 branch resets it again.
            foindgeneral = String.Empty
            ' Each box's trimmed text is copied into its own shared field, so the rest of the
            ' method works on a snapshot and not on the live controls.
            fextdise = Ftextdise.Text.Trim
            fextmater = Ftextmater.Text.Trim
            fextcolora = Ftextcolora.Text.Trim
            fextprota = Ftextprota.Text.Trim
            fextindice = Ftextindice.Text.Trim
            fextsubdise = Ftextsubdise.Text.Trim
            fextclase = Ftextclase.Text.Trim
            fextcolorb = Ftextcolorb.Text.Trim
            fextprotb = Ftextprotb.Text.Trim
            fextprove = Ftextprove.Text.Trim
            fexttipo = Ftexttipo.Text.Trim
            fextcolorc = Ftextcolorc.Text.Trim
            fextcondi = Ftextcondi.Text.Trim
            fextmarca = Ftextmarca.Text.Trim
            fextnombre = Ftextnombre.Text.Trim
            fextaltu = Ftextaltu.Text.Trim
            fextaltus = Ftextaltus.Text.Trim
            fextdiame = Ftextdiame.Text.Trim
            ' With no condition in any box there is nothing to search, so the grid is unbound and
            ' the method returns without calling Llenarmedidas.
            If fextdise.Trim Is String.Empty And fextmater.Trim Is String.Empty And fextcolora.Trim Is String.Empty And fextprota.Trim Is String.Empty And fextindice.Trim Is String.Empty And fextsubdise.Trim Is String.Empty And fextclase.Trim Is String.Empty And fextcolorb.Trim Is String.Empty And fextcolorb.Trim Is String.Empty And fextprotb.Trim Is String.Empty And fextprove.Trim Is String.Empty And fexttipo.Trim Is String.Empty And fextcolorc.Trim Is String.Empty And fextcondi.Trim Is String.Empty And fextmarca.Trim Is String.Empty And fextnombre.Trim Is String.Empty And fextaltu.Trim Is String.Empty And fextaltus.Trim Is String.Empty And fextdiame.Trim Is String.Empty Then
                TxtBuscar.Clear()
                DtgvTipos.DataSource = Nothing
                Return
            Else
                ' The loop position fixes the order of conditions in the final text: design,
                ' material, colour A, protection A, index, subdesign, class, colour B, protection
                ' B, provider, type, colour C, condition, brand, name, the two height fields and
                ' diameter. For example, with colour A, class and provider picked the text becomes
                ' "lencolorA=@Ftextcolora AND lenclase=@Ftextclase AND lenprov=@Ftextprove".
                For A = 1 To 18
                    ' Step 1 assigns instead of appending, so it starts the text over. Every later
                    ' step appends only when its own box is non-empty.
                    If A = 1 Then
                        If fextdise.Trim <> String.Empty Then
                            foindgeneral = fextdise.Trim
                        Else
                            foindgeneral = String.Empty
                        End If
                    ElseIf A = 2 Then
                        If fextmater.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                ' " AND " goes only between two non-empty pieces, so the result
                                ' never starts with or repeats the joiner. With material
                                ' "lenmater=@Ftextmater" and index "lenindi=@Ftextindice" picked and
                                ' nothing else, the result is "lenmater=@Ftextmater AND
                                ' lenindi=@Ftextindice".
                                foindgeneral = foindgeneral.Trim & " AND " & fextmater.Trim
                            Else
                                foindgeneral = fextmater.Trim
                            End If
                        End If
                    ElseIf A = 3 Then
                        ' Steps 3 to 18 repeat the rule of step 2: append with " AND " when text
                        ' already exists, otherwise start the text with this piece.
                        If fextcolora.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                foindgeneral = foindgeneral.Trim & " AND " & fextcolora.Trim
                            Else
                                foindgeneral = fextcolora.Trim
                            End If
                        End If
                    ElseIf A = 4 Then
                        If fextprota.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                foindgeneral = foindgeneral.Trim & " AND " & fextprota.Trim
                            Else
                                foindgeneral = fextprota.Trim
                            End If
                        End If
                    ElseIf A = 5 Then
                        If fextindice.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                foindgeneral = foindgeneral.Trim & " AND " & fextindice.Trim
                            Else
                                foindgeneral = fextindice.Trim
                            End If
                        End If
                    ElseIf A = 6 Then
                        If fextsubdise.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                foindgeneral = foindgeneral.Trim & " AND " & fextsubdise.Trim
                            Else
                                foindgeneral = fextsubdise.Trim
                            End If
                        End If
                    ElseIf A = 7 Then
                        If fextclase.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                foindgeneral = foindgeneral.Trim & " AND " & fextclase.Trim
                            Else
                                foindgeneral = fextclase.Trim
                            End If
                        End If
                    ElseIf A = 8 Then
                        If fextcolorb.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                foindgeneral = foindgeneral.Trim & " AND " & fextcolorb.Trim
                            Else
                                foindgeneral = fextcolorb.Trim
                            End If
                        End If
                    ElseIf A = 9 Then
                        If fextprotb.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                foindgeneral = foindgeneral.Trim & " AND " & fextprotb.Trim
                            Else
                                foindgeneral = fextprotb.Trim
                            End If
                        End If
                    ElseIf A = 10 Then
                        If fextprove.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                foindgeneral = foindgeneral.Trim & " AND " & fextprove.Trim
                            Else
                                foindgeneral = fextprove.Trim
                            End If
                        End If
                    ElseIf A = 11 Then
                        If fexttipo.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                foindgeneral = foindgeneral.Trim & " AND " & fexttipo.Trim
                            Else
                                foindgeneral = fexttipo.Trim
                            End If
                        End If
                    ElseIf A = 12 Then
                        If fextcolorc.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                foindgeneral = foindgeneral.Trim & " AND " & fextcolorc.Trim
                            Else
                                foindgeneral = fextcolorc.Trim
                            End If
                        End If
                    ElseIf A = 13 Then
                        If fextcondi.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                foindgeneral = foindgeneral.Trim & " AND " & fextcondi.Trim
                            Else
                                foindgeneral = fextcondi.Trim
                            End If
                        End If
                    ElseIf A = 14 Then
                        If fextmarca.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                foindgeneral = foindgeneral.Trim & " AND " & fextmarca.Trim
                            Else
                                foindgeneral = fextmarca.Trim
                            End If
                        End If
                    ElseIf A = 15 Then
                        If fextnombre.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                foindgeneral = foindgeneral.Trim & " AND " & fextnombre.Trim
                            Else
                                foindgeneral = fextnombre.Trim
                            End If
                        End If
                    ElseIf A = 16 Then
                        If fextaltu.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                foindgeneral = foindgeneral.Trim & " AND " & fextaltu.Trim
                            Else
                                foindgeneral = fextaltu.Trim
                            End If
                        End If
                    ElseIf A = 17 Then
                        If fextaltus.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                foindgeneral = foindgeneral.Trim & " AND " & fextaltus.Trim
                            Else
                                foindgeneral = fextaltus.Trim
                            End If
                        End If
                    ElseIf A = 18 Then
                        If fextdiame.Trim <> String.Empty Then
                            If foindgeneral.Trim <> String.Empty Then
                                foindgeneral = foindgeneral.Trim & " AND " & fextdiame.Trim
                            Else
                                foindgeneral = fextdiame.Trim
                            End If
                        End If
                    End If
                Next
                ' Only a non-empty filter reaches the search; an empty one just unbinds the grid.
                If foindgeneral.Trim <> String.Empty Then
                    ' TxtBuscar is set before Llenarmedidas is called, so that routine can read
                    ' the finished filter from it.
                    TxtBuscar.Text = foindgeneral.Trim
                    Llenarmedidas()
                    ' The count is read after Llenarmedidas returns, so it reflects the rows just
                    ' loaded into DtgvTipos.
                    LblLentes.Text = "Productos encontrados: " & DtgvTipos.Rows.Count
                Else
                    DtgvTipos.DataSource = Nothing
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Refills the pick lists. Most lists get the distinct values of one tbdsVentaLente column for
    ''' the user in TxtUsrp; the provider and addition lists come from their own tables. Every query
    ''' runs on mainframe, and one shared command and reader are reused in turn.
    ''' </summary>
    Private Sub Cargacombos()
        Try
            ' Wikonex runs before any command is built. On both the success and the error path the
            ' connection is handed to Wikclose afterwards.
            Wikonex()
            textparametro = String.Empty
            ' Each list is emptied before its query, so a reload replaces the values instead of
            ' adding duplicates.
            CmbSubdise.Items.Clear()
            textparametro = "SELECT DISTINCT lensubdi FROM dbo.tbdsVentaLente WHERE lenvende=@usr ORDER BY lensubdi"
            cmdparam = Nothing
            cmdparam = New SqlCommand(textparametro, mainframe)
            ' The user name is passed as a parameter, not pasted into the SQL, so the lists only
            ' hold values from rows whose lenvende equals the trimmed user text.
            cmdparam.Parameters.AddWithValue("@usr", TxtUsrp.Text.Trim)
            lectorparam = cmdparam.ExecuteReader
            While lectorparam.Read
                CmbSubdise.Items.Add(lectorparam.Item("lensubdi"))
            End While
            ' The reader must be closed before the next ExecuteReader on the same SqlConnection,
            ' which allows only one open reader at a time unless multiple active result sets are
            ' enabled.
            lectorparam.Close()
            textparametro = String.Empty
            CmbClase.Items.Clear()
            textparametro = "SELECT DISTINCT lenclase FROM dbo.tbdsVentaLente WHERE lenvende=@usr ORDER BY lenclase"
            cmdparam = Nothing
            cmdparam = New SqlCommand(textparametro, mainframe)
            cmdparam.Parameters.AddWithValue("@usr", TxtUsrp.Text.Trim)
            lectorparam = cmdparam.ExecuteReader
            While lectorparam.Read
                CmbClase.Items.Add(lectorparam.Item("lenclase"))
            End While
            lectorparam.Close()
            textparametro = String.Empty
            CmbMarca.Items.Clear()
            textparametro = "SELECT DISTINCT lenmarkA FROM dbo.tbdsVentaLente WHERE lenvende=@usr ORDER BY lenmarkA"
            cmdparam = Nothing
            cmdparam = New SqlCommand(textparametro, mainframe)
            cmdparam.Parameters.AddWithValue("@usr", TxtUsrp.Text.Trim)
            lectorparam = cmdparam.ExecuteReader
            While lectorparam.Read
                CmbMarca.Items.Add(lectorparam.Item("lenmarkA"))
            End While
            lectorparam.Close()
            textparametro = String.Empty
            CmbTipo.Items.Clear()
            textparametro = "SELECT DISTINCT lentipo FROM dbo.tbdsVentaLente WHERE lenvende=@usr ORDER BY lentipo"
            cmdparam = Nothing
            cmdparam = New SqlCommand(textparametro, mainframe)
            cmdparam.Parameters.AddWithValue("@usr", TxtUsrp.Text.Trim)
            lectorparam = cmdparam.ExecuteReader
            While lectorparam.Read
                CmbTipo.Items.Add(lectorparam.Item("lentipo"))
            End While
            lectorparam.Close()
            textparametro = String.Empty
            ' Both protection lists are cleared together because the single query below fills
            ' both.
            CmbProA.Items.Clear()
            CmbProB.Items.Clear()
            textparametro = "SELECT DISTINCT lenprotA FROM dbo.tbdsVentaLente WHERE lenvende=@usr ORDER BY lenprotA"
            cmdparam = Nothing
            cmdparam = New SqlCommand(textparametro, mainframe)
            cmdparam.Parameters.AddWithValue("@usr", TxtUsrp.Text.Trim)
            lectorparam = cmdparam.ExecuteReader
            While lectorparam.Read
                ' Each lenprotA value goes into CmbProA and into CmbProB, so the two lists always
                ' hold the same values in the same order.
                CmbProA.Items.Add(lectorparam.Item("lenprotA"))
                CmbProB.Items.Add(lectorparam.Item("lenprotA"))
            End While
            lectorparam.Close()
            textparametro = String.Empty
            CmbColB.Items.Clear()
            textparametro = "SELECT DISTINCT lencolorB FROM dbo.tbdsVentaLente WHERE lenvende=@usr ORDER BY lencolorB"
            cmdparam = Nothing
            cmdparam = New SqlCommand(textparametro, mainframe)
            cmdparam.Parameters.AddWithValue("@usr", TxtUsrp.Text.Trim)
            lectorparam = cmdparam.ExecuteReader
            While lectorparam.Read
                CmbColB.Items.Add(lectorparam.Item("lencolorB"))
            End While
            lectorparam.Close()
            textparametro = String.Empty
            CmbColC.Items.Clear()
            textparametro = "SELECT DISTINCT lencolorC FROM dbo.tbdsVentaLente WHERE lenvende=@usr ORDER BY lencolorC"
            cmdparam = Nothing
            cmdparam = New SqlCommand(textparametro, mainframe)
            cmdparam.Parameters.AddWithValue("@usr", TxtUsrp.Text.Trim)
            lectorparam = cmdparam.ExecuteReader
            While lectorparam.Read
                CmbColC.Items.Add(lectorparam.Item("lencolorC"))
            End While
            lectorparam.Close()
            textparametro = String.Empty
            CmbProve.Items.Clear()
            ' Unlike the other lists, providers come from tbdsProvee without a user filter or
            ' DISTINCT, so every provider row is listed, repeats included.
            textparametro = "SELECT prvemp FROM dbo.tbdsProvee ORDER BY prvemp"
            cmdparam = Nothing
            cmdparam = New SqlCommand(textparametro, mainframe)
            lectorparam = cmdparam.ExecuteReader
            While lectorparam.Read
                CmbProve.Items.Add(lectorparam.Item("prvemp"))
            End While
            lectorparam.Close()
            textparametro = String.Empty
            CmbIndice.Items.Clear()
            textparametro = "SELECT DISTINCT lenindi FROM dbo.tbdsVentaLente WHERE lenvende=@usr ORDER BY lenindi"
            cmdparam = Nothing
            cmdparam = New SqlCommand(textparametro, mainframe)
            cmdparam.Parameters.AddWithValue("@usr", TxtUsrp.Text.Trim)
            lectorparam = cmdparam.ExecuteReader
            While lectorparam.Read
                CmbIndice.Items.Add(lectorparam.Item("lenindi"))
            End While
            lectorparam.Close()
            textparametro = String.Empty
            CmbNombre.Items.Clear()
            textparametro = "SELECT DISTINCT lennombre FROM dbo.tbdsVentaLente WHERE lenvende=@usr ORDER BY lennombre"
            cmdparam = Nothing
            cmdparam = New SqlCommand(textparametro, mainframe)
            cmdparam.Parameters.AddWithValue("@usr", TxtUsrp.Text.Trim)
            lectorparam = cmdparam.ExecuteReader
            While lectorparam.Read
                CmbNombre.Items.Add(lectorparam.Item("lennombre"))
            End While
            lectorparam.Close()
            textparametro = String.Empty
            CmbDiame.Items.Clear()
            textparametro = "SELECT DISTINCT lendiame FROM dbo.tbdsVentaLente WHERE lenvende=@usr ORDER BY lendiame"
            cmdparam = Nothing
            cmdparam = New SqlCommand(textparametro, mainframe)
            cmdparam.Parameters.AddWithValue("@usr", TxtUsrp.Text.Trim)
            lectorparam = cmdparam.ExecuteReader
            While lectorparam.Read
                CmbDiame.Items.Add(lectorparam.Item("lendiame"))
            End While
            lectorparam.Close()
            textparametro = String.Empty
            ' CmbAltu is filled from column lenaltud and CmbAltus from lenaltu; the height
            ' handlers below use the same pairing.
            CmbAltu.Items.Clear()
            textparametro = "SELECT DISTINCT lenaltud FROM dbo.tbdsVentaLente WHERE lenvende=@usr ORDER BY lenaltud"
            cmdparam = Nothing
            cmdparam = New SqlCommand(textparametro, mainframe)
            cmdparam.Parameters.AddWithValue("@usr", TxtUsrp.Text.Trim)
            lectorparam = cmdparam.ExecuteReader
            While lectorparam.Read
                CmbAltu.Items.Add(lectorparam.Item("lenaltud"))
            End While
            lectorparam.Close()
            textparametro = String.Empty
            CmbAltus.Items.Clear()
            textparametro = "SELECT DISTINCT lenaltu FROM dbo.tbdsVentaLente WHERE lenvende=@usr ORDER BY lenaltu"
            cmdparam = Nothing
            cmdparam = New SqlCommand(textparametro, mainframe)
            cmdparam.Parameters.AddWithValue("@usr", TxtUsrp.Text.Trim)
            lectorparam = cmdparam.ExecuteReader
            While lectorparam.Read
                CmbAltus.Items.Add(lectorparam.Item("lenaltu"))
            End While
            lectorparam.Close()
            textparametro = String.Empty
            nomprodadp = Nothing
            ' The display text is built in SQL as code, " / ", product; a row with code "A10" and
            ' product "Crystal" shows "A10 / Crystal". Under SQL Server's default null handling, a
            ' NULL in either column makes the whole text NULL.
            textparametro = "SELECT adscode, adscode + ' / '+ adsprod AS datos FROM dbo.tbdsProLenAdi ORDER BY adscode"
            nomprodadp = New SqlDataAdapter(textparametro, mainframe)
            ' A new table, so the combo is bound to fresh rows on every load while the lens grid
            ' keeps the table Llenarmedidas gave it.
            nomprodtable = New DataTable("dbo.tbdsProLenAdi")
            nomprodadp.Fill(nomprodtable)
            ' The list is data-bound rather than filled item by item. DisplayMember shows the
            ' combined text, and ValueMember makes SelectedValue return the bare adscode.
            With CmbAdicion
                .DataSource = nomprodtable
                .DisplayMember = "datos"
                .ValueMember = "adscode"
            End With
        Catch ex As Exception
            ' Any failure in any of the queries stops the loading there, so lists after the
            ' failing query keep whatever they held after their Clear.
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' IsDBNull is true only for DBNull.Value, so with a connection object in mainframe
            ' this branch runs after both success and error; on error Wikclose is reached from
            ' Catch and from here.
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' A material pick replaces the material condition and drops any colour A pick.
    ''' </summary>
    Private Sub CmbMater_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbMater.SelectedIndexChanged
        If CmbMater.Text.Trim <> String.Empty Then
            Ftextmater.Clear()
            ' The value is kept in the box's Tag and the condition names the parameter
            ' @Ftextmater, which Llenarmedidas fills from that Tag, so a pick of "A'B" is matched
            ' as it is. The other pick handlers build their conditions the same way.
            Ftextmater.Tag = CmbMater.Text.Trim
            Ftextmater.Text = "lenmater=@Ftextmater"
            ' Setting the index to -1 raises CmbColA.SelectedIndexChanged with empty text whenever
            ' a colour was selected, and that handler then clears Ftextcolora, so the search no
            ' longer filters on the old colour.
            CmbColA.SelectedIndex = -1
        Else
            ' Clear empties Text but leaves the old value in Tag; Buscando ignores a box whose
            ' Text is empty, so the stale Tag does not turn into a condition.
            Ftextmater.Clear()
        End If
    End Sub

    Private Sub CmbColA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbColA.SelectedIndexChanged
        If CmbColA.Text.Trim <> String.Empty Then
            Ftextcolora.Clear()
            ' Every pick list that Cargacombos fills is loaded from the database on a colour A pick
            ' only while those lists are still empty, so earlier picks are kept. Cargacombos does
            ' not load the material or colour A lists.
            If CmbSubdise.Items.Count = 0 AndAlso CmbProve.Items.Count = 0 Then
                Cargacombos()
            End If
            ' The lists are loaded before this box is set, and Cargacombos does not touch
            ' Ftextcolora, so the condition set here survives the reload.
            Ftextcolora.Tag = CmbColA.Text.Trim
            Ftextcolora.Text = "lencolorA=@Ftextcolora"
        Else
            Ftextcolora.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Only CmbProA is handled here, even though Cargacombos fills CmbProB with the same values;
    ''' its condition goes to Ftextprota.
    ''' </summary>
    Private Sub CmbProA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProA.SelectedIndexChanged
        If CmbProA.Text.Trim <> String.Empty Then
            Ftextprota.Clear()
            Ftextprota.Tag = CmbProA.Text.Trim
            Ftextprota.Text = "lenprotA=@Ftextprota"
        Else
            Ftextprota.Clear()
        End If
    End Sub

    ''' <summary>
    ''' An empty or whitespace-only index text clears the index condition, the same rule every
    ''' handler here applies.
    ''' </summary>
    Private Sub CmbIndice_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbIndice.SelectedIndexChanged
        If CmbIndice.Text.Trim <> String.Empty Then
            Ftextindice.Clear()
            ' Index values are compared as text, matching the values loaded into the list.
            Ftextindice.Tag = CmbIndice.Text.Trim
            Ftextindice.Text = "lenindi=@Ftextindice"
        Else
            Ftextindice.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Subdesign picks are matched against column lensubdi, the column CmbSubdise was filled from.
    ''' </summary>
    Private Sub CmbSubdise_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbSubdise.SelectedIndexChanged
        If CmbSubdise.Text.Trim <> String.Empty Then
            Ftextsubdise.Clear()
            Ftextsubdise.Tag = CmbSubdise.Text.Trim
            Ftextsubdise.Text = "lensubdi=@Ftextsubdise"
        Else
            Ftextsubdise.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Type picks become a condition on lentipo, the column CmbTipo was loaded from.
    ''' </summary>
    Private Sub CmbTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTipo.SelectedIndexChanged
        If CmbTipo.Text.Trim <> String.Empty Then
            Ftexttipo.Clear()
            Ftexttipo.Tag = CmbTipo.Text.Trim
            Ftexttipo.Text = "lentipo=@Ftexttipo"
        Else
            Ftexttipo.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Class picks filter on lenclase, matching the values Cargacombos loaded.
    ''' </summary>
    Private Sub CmbClase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbClase.SelectedIndexChanged
        If CmbClase.Text.Trim <> String.Empty Then
            Ftextclase.Clear()
            Ftextclase.Tag = CmbClase.Text.Trim
            Ftextclase.Text = "lenclase=@Ftextclase"
        Else
            Ftextclase.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Colour B picks filter on lencolorB. CmbColB is one of the lists Cargacombos loads.
    ''' </summary>
    Private Sub CmbColB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbColB.SelectedIndexChanged
        If CmbColB.Text.Trim <> String.Empty Then
            Ftextcolorb.Clear()
            Ftextcolorb.Tag = CmbColB.Text.Trim
            Ftextcolorb.Text = "lencolorB=@Ftextcolorb"
        Else
            Ftextcolorb.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Colour C picks filter on lencolorC; the ninth step of Buscando's order places this
    ''' condition, after type.
    ''' </summary>
    Private Sub CmbColC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbColC.SelectedIndexChanged
        If CmbColC.Text.Trim <> String.Empty Then
            Ftextcolorc.Clear()
            Ftextcolorc.Tag = CmbColC.Text.Trim
            Ftextcolorc.Text = "lencolorC=@Ftextcolorc"
        Else
            Ftextcolorc.Clear()
        End If
    End Sub

    ''' <summary>
    ''' CmbAltu holds lenaltud values, so its pick is compared with lenaltud and fills Ftextaltu;
    ''' Buscando places it 16th.
    ''' </summary>
    Private Sub CmbAltu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbAltu.SelectedIndexChanged
        If CmbAltu.Text.Trim <> String.Empty Then
            Ftextaltu.Clear()
            Ftextaltu.Tag = CmbAltu.Text.Trim
            Ftextaltu.Text = "lenaltud=@Ftextaltu"
        Else
            Ftextaltu.Clear()
        End If
    End Sub

    ''' <summary>
    ''' CmbAltus holds lenaltu values, so its pick is compared with lenaltu and fills Ftextaltus;
    ''' Buscando places it 17th.
    ''' </summary>
    Private Sub CmbAltus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbAltus.SelectedIndexChanged
        If CmbAltus.Text.Trim <> String.Empty Then
            Ftextaltus.Clear()
            Ftextaltus.Tag = CmbAltus.Text.Trim
            Ftextaltus.Text = "lenaltu=@Ftextaltus"
        Else
            Ftextaltus.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Diameter is the last condition Buscando appends, so when picked it always ends the filter
    ''' text.
    ''' </summary>
    Private Sub CmbDiame_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDiame.SelectedIndexChanged
        If CmbDiame.Text.Trim <> String.Empty Then
            Ftextdiame.Clear()
            Ftextdiame.Tag = CmbDiame.Text.Trim
            Ftextdiame.Text = "lendiame=@Ftextdiame"
        Else
            Ftextdiame.Clear()
        End If
    End Sub

    ''' <summary>
    ''' The pick list holds prvemp names from tbdsProvee, and the chosen name is compared with
    ''' column lenprov of the lens rows, so only lenses whose lenprov equals that exact trimmed name
    ''' are found.
    ''' </summary>
    Private Sub CmbProve_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProve.SelectedIndexChanged
        If CmbProve.Text.Trim <> String.Empty Then
            Ftextprove.Clear()
            Ftextprove.Tag = CmbProve.Text.Trim
            Ftextprove.Text = "lenprov=@Ftextprove"
        Else
            Ftextprove.Clear()
        End If
    End Sub
End Class
