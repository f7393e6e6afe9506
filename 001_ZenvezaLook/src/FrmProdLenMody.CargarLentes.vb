' Loads the lens product table into the DtgvTipos grid each time the form is activated, and fills
' the filter combo boxes with the distinct values of each lens column. The Activated handler runs
' the full SELECT and binds the resulting DataTable. It then calls Encabezados to label the grid
' columns and Cargarlentes to refill the combos, all through the shared connection mainframe
' opened by Wikonex and released by Wikclose. Each combo selection writes a quoted column
' condition into its matching Ftext box and calls Buscando, so filtering depends on the combos
' having been filled first. The recargando flag keeps the reload from re-entering itself.
Imports System.Data.SqlClient

Partial Public Class FrmProdLenMody
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True only while the Activated reload runs. It is set before any database work and cleared in
    ''' Finally, so a thrown error cannot leave it stuck and block every later reload.
    ''' </summary>
    Private recargando As Boolean

    Private Sub FrmProdLenMody_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Closing an error box activates the form again; that activation must not reload and fail
        ' again while this one is still running.
        If recargando Then Return
        recargando = True
        Try
            Wikonex()
            ' The previous fill is emptied before setlentes is reused, so Fill builds a fresh
            ' table instead of adding rows to the old one. The grid is detached first so it does
            ' not keep showing the emptied table while the new one loads.
            textlentes = String.Empty
            adplentes = Nothing
            setlentes.Clear()
            setlentes.Tables.Clear()
            DtgvTipos.DataSource = Nothing
            ' The column order here fixes the grid indexes that Encabezados relies on: lennombre
            ' is column 0, lenprecio is 15, and lenestate, lenindi and leninlim are 23 to 25,
            ' which Encabezados hides. Sorting by category, then supplier, then design keeps
            ' related lenses next to each other.
            textlentes = "SELECT lennombre, lendise, lenmater, lencolorA, lenprotA, lenindice, lentipo, lenprotB, lenmarkA, lenaltu, lenaltud, lensubdi,
                                 lenclase, lencate, lencondi, lenprecio, lenmarkB, lencolorB, lencolorC, lencode, lenprov, lendias, lendiame, lenestate,
                                 lenindi, leninlim FROM dbo.tbdsProduLentes ORDER BY lencate, lenprov, lendise"
            adplentes = New SqlClient.SqlDataAdapter(textlentes, mainframe)
            adplentes.Fill(setlentes)
            ' Fill puts the query result in the first table of setlentes, so Tables(0) holds the
            ' lens rows.
            tablelentes = setlentes.Tables(0)
            DtgvTipos.DataSource = tablelentes
            ' Headers can only be set after the DataSource is assigned, because the grid creates
            ' its columns from the bound table. Cargarlentes then refills the combos, so values
            ' changed in the table show up on every activation.
            Encabezados()
            Cargarlentes()
        Catch ex As Exception
            MessageBox.Show(ex.Message())
            Wikclose()
        Finally
            recargando = False
            ' Finally runs after both success and failure, so the flag is always released before
            ' the connection is closed.
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Runs before the first Activated. Image.FromFile throws if the path returned by Base is not a
    ''' readable image, and that would stop the rest of this handler, including Calculoiva.
    ''' </summary>
    Private Sub FrmProdLenMody_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & Titulodos()
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        Calculoiva()
    End Sub
    Private Sub Encabezados()
        ' The indexes follow the column list of the SELECT in the Activated handler, so reordering
        ' that list without updating these indexes would label columns wrongly. Columns 23 to 25
        ' stay in the bound table but are hidden from the grid.
        With DtgvTipos
            .Columns(0).HeaderText = "Nombre"
            .Columns(1).HeaderText = "Diseño"
            .Columns(2).HeaderText = "Material"
            .Columns(3).HeaderText = "Color A"
            .Columns(4).HeaderText = "Protección A"
            .Columns(5).HeaderText = "Indice"
            .Columns(6).HeaderText = "Tipo"
            .Columns(7).HeaderText = "Protección B"
            .Columns(8).HeaderText = "Marca A"
            .Columns(9).HeaderText = "Altura"
            .Columns(10).HeaderText = "Corredor"
            .Columns(11).HeaderText = "Subdiseño"
            .Columns(12).HeaderText = "Clase"
            .Columns(13).HeaderText = "Categoría"
            .Columns(14).HeaderText = "Condición"
            .Columns(15).HeaderText = "Precio"
            .Columns(16).HeaderText = "Marca B"
            .Columns(17).HeaderText = "Subcolor B"
            .Columns(18).HeaderText = "Subcolor C"
            .Columns(19).HeaderText = "Código"
            .Columns(20).HeaderText = "Proveedor"
            .Columns(21).HeaderText = "Dias"
            .Columns(22).HeaderText = "Diámetro"
            .Columns(23).HeaderText = "estado"
            .Columns(24).HeaderText = "indicen"
            .Columns(25).HeaderText = "indicev"
            .Columns(23).Visible = False
            .Columns(24).Visible = False
            .Columns(25).Visible = False
            ' Only the short numeric-looking columns (Altura, Precio, Dias) get fixed widths;
            ' every other column keeps the grid's default width.
            .Columns(9).Width = 60
            .Columns(15).Width = 70
            .Columns(21).Width = 60
        End With
    End Sub
    ''' <summary>
    ''' Refills each filter combo from its own DISTINCT query, one query after another on the shared
    ''' connection. Each reader is closed before the next ExecuteReader because a SqlConnection
    ''' allows only one open reader unless multiple active result sets are enabled. Most queries
    ''' drop the '-' placeholder value, but the colour A and supplier lists keep it.
    ''' </summary>
    Private Sub Cargarlentes()
        Try
            Wikonex()
            textcondicion = String.Empty
            ' Each combo is cleared before reading; otherwise every activation would append the
            ' same entries again.
            CmbDise.Items.Clear()
            textcondicion = "SELECT DISTINCT lendise FROM dbo.tbdsProduLentes WHERE lendise<>'-' ORDER BY lendise"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbDise.Items.Add(lectorcondi.Item("lendise"))
            Loop
            lectorcondi.Close()
            textcondicion = String.Empty
            CmbMater.Items.Clear()
            textcondicion = "SELECT DISTINCT lenmater FROM dbo.tbdsProduLentes WHERE lenmater<>'-' ORDER BY lenmater"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbMater.Items.Add(lectorcondi.Item("lenmater"))
            Loop
            lectorcondi.Close()
            textcondicion = String.Empty
            CmbColA.Items.Clear()
            textcondicion = "SELECT DISTINCT lencolorA FROM dbo.tbdsProduLentes ORDER BY lencolorA"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbColA.Items.Add(lectorcondi.Item("lencolorA"))
            Loop
            lectorcondi.Close()
            textcondicion = String.Empty
            CmbProA.Items.Clear()
            textcondicion = "SELECT DISTINCT lenprotA FROM dbo.tbdsProduLentes WHERE lenprotA<>'-' ORDER BY lenprotA"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbProA.Items.Add(lectorcondi.Item("lenprotA"))
            Loop
            lectorcondi.Close()
            textcondicion = String.Empty
            CmbIndice.Items.Clear()
            ' leninlim is selected only because SQL Server requires ORDER BY columns to appear in
            ' the select list of a DISTINCT query. As a result, a lenindice value X stored with
            ' leninlim 1 in one row and 2 in another yields two rows, so X is added to CmbIndice
            ' twice. The placeholder excluded here is '- / -' rather than '-'.
            textcondicion = "SELECT DISTINCT lenindice, leninlim FROM dbo.tbdsProduLentes WHERE lenindice<>'- / -' ORDER BY leninlim"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbIndice.Items.Add(lectorcondi.Item("lenindice"))
            Loop
            lectorcondi.Close()
            textcondicion = String.Empty
            CmbTipo.Items.Clear()
            textcondicion = "SELECT DISTINCT lentipo FROM dbo.tbdsProduLentes WHERE lentipo<>'-' ORDER BY lentipo"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbTipo.Items.Add(lectorcondi.Item("lentipo"))
            Loop
            lectorcondi.Close()
            textcondicion = String.Empty
            CmbSubdise.Items.Clear()
            textcondicion = "SELECT DISTINCT lensubdi FROM dbo.tbdsProduLentes WHERE lensubdi<>'-' ORDER BY lensubdi"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbSubdise.Items.Add(lectorcondi.Item("lensubdi"))
            Loop
            lectorcondi.Close()
            textcondicion = String.Empty
            CmbClase.Items.Clear()
            textcondicion = "SELECT DISTINCT lenclase FROM dbo.tbdsProduLentes WHERE lenclase<>'-' ORDER BY lenclase"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbClase.Items.Add(lectorcondi.Item("lenclase"))
            Loop
            lectorcondi.Close()
            textcondicion = String.Empty
            CmbColB.Items.Clear()
            textcondicion = "SELECT DISTINCT lencolorB FROM dbo.tbdsProduLentes WHERE lencolorB<>'-' ORDER BY lencolorB"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbColB.Items.Add(lectorcondi.Item("lencolorB"))
            Loop
            lectorcondi.Close()
            textcondicion = String.Empty
            CmbProB.Items.Clear()
            textcondicion = "SELECT DISTINCT lenprotB FROM dbo.tbdsProduLentes WHERE lenprotB<>'-' ORDER BY lenprotB"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbProB.Items.Add(lectorcondi.Item("lenprotB"))
            Loop
            lectorcondi.Close()
            textcondicion = String.Empty
            CmbNombre.Items.Clear()
            textcondicion = "SELECT DISTINCT lennombre FROM dbo.tbdsProduLentes WHERE lennombre<>'-' ORDER BY lennombre"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbNombre.Items.Add(lectorcondi.Item("lennombre"))
            Loop
            lectorcondi.Close()
            textcondicion = String.Empty
            CmbMarca.Items.Clear()
            textcondicion = "SELECT DISTINCT lenmarkA FROM dbo.tbdsProduLentes WHERE lenmarkA<>'-' ORDER BY lenmarkA"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbMarca.Items.Add(lectorcondi.Item("lenmarkA"))
            Loop
            lectorcondi.Close()
            textcondicion = String.Empty
            CmbProve.Items.Clear()
            textcondicion = "SELECT DISTINCT lenprov FROM dbo.tbdsProduLentes ORDER BY lenprov"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbProve.Items.Add(lectorcondi.Item("lenprov"))
            Loop
            lectorcondi.Close()
            textcondicion = String.Empty
            CmbCon.Items.Clear()
            textcondicion = "SELECT DISTINCT lencondi FROM dbo.tbdsProduLentes WHERE lencondi<>'-' ORDER BY lencondi"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbCon.Items.Add(lectorcondi.Item("lencondi"))
            Loop
            lectorcondi.Close()
            textcondicion = String.Empty
            CmbColC.Items.Clear()
            textcondicion = "SELECT DISTINCT lencolorC FROM dbo.tbdsProduLentes WHERE lencolorC<>'-' ORDER BY lencolorC"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbColC.Items.Add(lectorcondi.Item("lencolorC"))
            Loop
            lectorcondi.Close()
            textcondicion = String.Empty
            ' CmbAltu is filled from lenaltud while CmbAltus below is filled from lenaltu; the two
            ' names are easy to swap.
            CmbAltu.Items.Clear()
            textcondicion = "SELECT DISTINCT lenaltud FROM dbo.tbdsProduLentes WHERE lenaltud<>'-' ORDER BY lenaltud"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbAltu.Items.Add(lectorcondi.Item("lenaltud"))
            Loop
            lectorcondi.Close()
            CmbAltus.Items.Clear()
            textcondicion = "SELECT DISTINCT lenaltu FROM dbo.tbdsProduLentes WHERE lenaltu<>'-' ORDER BY lenaltu"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbAltus.Items.Add(lectorcondi.Item("lenaltu"))
            Loop
            lectorcondi.Close()
            textcondicion = String.Empty
            CmbDiame.Items.Clear()
            textcondicion = "SELECT DISTINCT lendiame FROM dbo.tbdsProduLentes WHERE lendiame<>'-'  ORDER BY lendiame"
            cmdcondi = Nothing
            cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
            lectorcondi = cmdcondi.ExecuteReader
            Do While lectorcondi.Read
                CmbDiame.Items.Add(lectorcondi.Item("lendiame"))
            Loop
            lectorcondi.Close()
        Catch ex As Exception
            ' A failure stops at the failing query. Combos already refilled keep their new items,
            ' while the ones after it keep the items from the previous activation.
            MessageBox.Show(ex.Message())
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Each handler rebuilds only its own fragment and leaves the other Ftext boxes untouched, so
    ''' Buscando works with the last value chosen in every combo. Text that is blank or only spaces
    ''' returns early and leaves the previous fragment in place rather than removing it.
    ''' </summary>
    Private Sub CmbDise_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDise.SelectedIndexChanged
        If CmbDise.Text.Trim <> String.Empty Then
            Ftextdise.Clear()
            ' The value is trimmed and its quotes doubled before quoting; choosing O'Neil gives
            ' lendise='O''Neil'.
            Ftextdise.Text = "lendise='" + Literal(CmbDise.Text.Trim) + "'"
            Buscando()
        End If
    End Sub
    Private Sub CmbMater_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbMater.SelectedIndexChanged
        If CmbMater.Text.Trim <> String.Empty Then
            Ftextmater.Clear()
            Ftextmater.Text = "lenmater='" + Literal(CmbMater.Text.Trim) + "'"
            Buscando()
        End If
    End Sub
    Private Sub CmbColA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbColA.SelectedIndexChanged
        If CmbColA.Text.Trim <> String.Empty Then
            Ftextcolora.Clear()
            Ftextcolora.Text = "lencolorA='" + Literal(CmbColA.Text.Trim) + "'"
            Buscando()
        End If
    End Sub
    Private Sub CmbProA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProA.SelectedIndexChanged
        If CmbProA.Text.Trim <> String.Empty Then
            Ftextprota.Clear()
            Ftextprota.Text = "lenprotA='" + Literal(CmbProA.Text.Trim) + "'"
            Buscando()
        End If
    End Sub
    Private Sub CmbIndice_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbIndice.SelectedIndexChanged
        If CmbIndice.Text.Trim <> String.Empty Then
            Ftextindice.Clear()
            ' Matching is on the lenindice text alone, so a value listed twice in CmbIndice
            ' produces the same condition from either entry.
            Ftextindice.Text = "lenindice='" + Literal(CmbIndice.Text.Trim) + "'"
            Buscando()
        End If
    End Sub
    Private Sub CmbTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTipo.SelectedIndexChanged
        If CmbTipo.Text.Trim <> String.Empty Then
            Ftexttipo.Clear()
            Ftexttipo.Text = "lentipo='" + Literal(CmbTipo.Text.Trim) + "'"
            Buscando()
        End If
    End Sub
    Private Sub CmbSubdise_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbSubdise.SelectedIndexChanged
        If CmbSubdise.Text.Trim <> String.Empty Then
            Ftextsubdise.Clear()
            Ftextsubdise.Text = "lensubdi='" + Literal(CmbSubdise.Text.Trim) + "'"
            Buscando()
        End If
    End Sub
    Private Sub CmbClase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbClase.SelectedIndexChanged
        If CmbClase.Text.Trim <> String.Empty Then
            Ftextclase.Clear()
            Ftextclase.Text = "lenclase='" + Literal(CmbClase.Text.Trim) + "'"
            Buscando()
        End If
    End Sub
    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted literal of the filter text.
    ''' For example, ab'c becomes ab''c, and a value without quotes comes back unchanged.
    ''' </summary>
    Private Shared Function Literal(valor As String) As String
        Return valor.Replace("'", "''")
    End Function
End Class
