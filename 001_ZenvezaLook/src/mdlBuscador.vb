' Fills WinForms auto-complete lists from SQL Server lookup tables: cities, patients, products by
' category, lens names and financial institutions. Two patterns are used. In one, a data function
' fills a DataTable through a SqlDataAdapter and a matching Autocompletar-style function turns its
' rows into an AutoCompleteStringCollection. In the other, a Sub streams rows with a data reader
' straight into a TextBox's AutoCompleteCustomSource. Each query first opens the shared mainframe
' connection with Wikonex and closes it with Wikclose on the way out. Errors are shown in a
' message box instead of being raised; the table functions then return Nothing and their callers
' return an empty collection.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Module mdlBuscador
    Dim buscarcity As String
    ''' <summary>
    ''' Module-level and kept between calls, so its rows persist until Buscacitys clears them;
    ''' Ciudades fills this same table rather than a new one.
    ''' </summary>
    Dim citytable As New DataTable()
    Dim cmdfindcity As New SqlCommand()
    Dim adpfindcity As New SqlDataAdapter()
    Public Function Buscacitys() As AutoCompleteStringCollection
        ' Fill appends to existing rows, so without this Clear each call would list every city
        ' again. Ciudades fills this table itself, so its return value is only used for the
        ' Nothing check.
        citytable.Clear()
        If Ciudades() Is Nothing Then Return New AutoCompleteStringCollection
        Dim listaciudades As New AutoCompleteStringCollection
        For Each rows As DataRow In citytable.Rows
            ' Convert.ToString turns a DBNull city into an empty string instead of throwing.
            listaciudades.Add(Convert.ToString(rows.Item("ecuciu")))
        Next
        Return listaciudades
    End Function
    Public Function Ciudades() As DataTable
        Try
            Wikonex()
            buscarcity = "SELECT ecuciu, ecupro, ecureg, ecucod FROM dbo.tbdsPais ORDER BY ecuciu"
            ' The command and adapter are rebuilt on each call against the current mainframe
            ' object, so they never point at a stale connection.
            adpfindcity = Nothing
            cmdfindcity = Nothing
            cmdfindcity = New SqlCommand(buscarcity, mainframe)
            adpfindcity = New SqlDataAdapter(cmdfindcity)
            ' The connection is already open here, so Fill leaves it open and the Finally block is
            ' what closes it.
            adpfindcity.Fill(citytable)
            Return citytable
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
            Return Nothing
        Finally
            ' IsDBNull is False for any connection object, so this test always passes and Wikclose
            ' runs on every exit. After the Catch has already closed the connection, Wikclose sees
            ' it is not Open and does nothing.
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Unlike Buscacitys, this writes straight into the control's AutoCompleteCustomSource and
    ''' never clears it first, so calling it twice on the same TextBox adds every city again. The
    ''' TextBox procedures further down follow the same pattern.
    ''' </summary>
    Public Sub Buscacity(city As TextBox)
        Try
            Wikonex()
            textcity = "SELECT ecuciu, ecupro, ecureg, ecucod FROM dbo.tbdsPais ORDER BY ecuciu"
            cmdcity = Nothing
            cmdcity = New SqlCommand(textcity, mainframe)
            lectorcity = cmdcity.ExecuteReader
            Do While lectorcity.Read
                city.AutoCompleteCustomSource.Add(lectorcity.Item("ecuciu"))
            Loop
            lectorcity.Close()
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
    ''' prodtable is shared by Datos and DatosR, and each Autocompletar function clears it before
    ''' refilling. Clear removes rows but keeps columns, so once both have run the table holds the
    ''' columns of both queries.
    ''' </summary>
    Dim buscaprod As String
    Dim prodtable As New DataTable()
    Dim cmdfindprod As New SqlCommand()
    Dim adpfindprod As New SqlDataAdapter()
    Public Function Autocompletar() As AutoCompleteStringCollection
        prodtable.Clear()
        If Datos() Is Nothing Then Return New AutoCompleteStringCollection
        Dim listaprodresult As New AutoCompleteStringCollection
        For Each rows As DataRow In prodtable.Rows
            ' Each entry joins alias and code, for example alias "ANA" and code "0501" give "ANA /
            ' 0501"; the caller must split on " / " to recover the code.
            listaprodresult.Add(Convert.ToString(rows.Item("pctalia") & " / " & rows.Item("pctcod")))
        Next
        Return listaprodresult
    End Function
    Public Function Datos() As DataTable
        Try
            Wikonex()
            buscaprod = String.Empty
            buscaprod = "SELECT pctalia, pctcod FROM dbo.tbdsPacientes ORDER BY pctalia"
            adpfindprod = Nothing
            cmdfindprod = Nothing
            cmdfindprod = New SqlCommand(buscaprod, mainframe)
            adpfindprod = New SqlDataAdapter(cmdfindprod)
            adpfindprod.Fill(prodtable)
            Return prodtable
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
            Return Nothing
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Same flow as Autocompletar, but it lists product display names through DatosR.
    ''' </summary>
    Public Function AutocompletarR() As AutoCompleteStringCollection
        prodtable.Clear()
        If DatosR() Is Nothing Then Return New AutoCompleteStringCollection
        Dim listaprodresult As New AutoCompleteStringCollection
        For Each rows As DataRow In prodtable.Rows
            listaprodresult.Add(Convert.ToString(rows.Item("prdnomdis")))
        Next
        Return listaprodresult
    End Function
    Public Function DatosR() As DataTable
        Try
            Wikonex()
            buscaprod = String.Empty
            ' Lists every product outside three categories; ARMAZONES products are served
            ' separately by Buscaarmazon.
            buscaprod = "SELECT prdnomdis FROM dbo.tbdsProductos WHERE prdcate<>" & "'" & "ARMAZONES" & "'" & " AND prdcate<>" & "'" & "ARMESTUCHE" & "'" & " AND prdcate<>" & "'" & "SERVICIOS" & "'" & " ORDER BY prdnomdis"
            adpfindprod = Nothing
            cmdfindprod = Nothing
            cmdfindprod = New SqlCommand(buscaprod, mainframe)
            adpfindprod = New SqlDataAdapter(cmdfindprod)
            adpfindprod.Fill(prodtable)
            Return prodtable
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
            Return Nothing
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Function
    Public Function AutocompletarL() As AutoCompleteStringCollection
        ' DatosL builds a fresh local DataTable on each call, so unlike the other pairs nothing
        ' needs clearing and rows from earlier calls cannot carry over.
        Dim dataprodlen As DataTable = DatosL()
        If dataprodlen Is Nothing Then Return New AutoCompleteStringCollection
        Dim listaprodresult As New AutoCompleteStringCollection
        For Each rows As DataRow In dataprodlen.Rows
            listaprodresult.Add(Convert.ToString(rows.Item("nomlen")))
        Next
        Return listaprodresult
    End Function
    Public Function DatosL() As DataTable
        Dim tabladaprd As New DataTable
        Dim textorden As String
        Dim comandeprod As New SqlCommand
        Dim renterprod As New SqlDataAdapter
        Try
            Wikonex()
            textorden = "SELECT nomlen FROM dbo.tbdsProLenNom ORDER BY nomlen"
            comandeprod = Nothing
            comandeprod = New SqlCommand(textorden, mainframe)
            renterprod = New SqlDataAdapter(comandeprod)
            renterprod.Fill(tabladaprd)
            Return tabladaprd
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
            Return Nothing
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Function
    Public Sub Buscarpacvinc(pacyvinc As TextBox, nomepres As String)
        Try
            Wikonex()
            ' Only rows whose status is ACTIVO are offered, ordered by surname.
            textempresa = "SELECT nmcced, nmcapel, nmcnom, nmcest FROM dbo.tbdsEmpConNom WHERE nmcest=" & "'" & "ACTIVO" & "'" & " ORDER BY nmcapel"
            cmdempresa = Nothing
            cmdempresa = New SqlCommand(textempresa, mainframe)
            lectorempresa = cmdempresa.ExecuteReader
            Do While lectorempresa.Read
                ' Entries read "surname name / id", for example nmcapel "PEREZ", nmcnom "ANA" and
                ' nmcced "123" give "PEREZ ANA / 123".
                pacyvinc.AutoCompleteCustomSource.Add(lectorempresa.Item("nmcapel") & " " & lectorempresa.Item("nmcnom") & " / " & lectorempresa.Item("nmcced"))
            Loop
            lectorempresa.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    Public Sub Buscaarmazon(armazones As TextBox)
        Try
            Wikonex()
            ' Keeps only the ARMAZONES category, the one DatosR leaves out.
            textproducto = "SELECT prdnomdis, prdcate FROM dbo.tbdsProductos WHERE prdcate=" & "'" & "ARMAZONES" & "'" & " ORDER BY prdnomdis"
            cmdproducto = Nothing
            cmdproducto = New SqlCommand(textproducto, mainframe)
            lectorproducto = cmdproducto.ExecuteReader
            Do While lectorproducto.Read
                armazones.AutoCompleteCustomSource.Add(lectorproducto.Item("prdnomdis"))
            Loop
            lectorproducto.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    Public Sub Buscalcontacto(lenteconta As TextBox)
        Try
            Wikonex()
            ' Same shape as Buscaarmazon; only the category literal L. CONTACTO differs.
            textproducto = "SELECT prdnomdis, prdcate FROM dbo.tbdsProductos WHERE prdcate=" & "'" & "L. CONTACTO" & "'" & " ORDER BY prdnomdis"
            cmdproducto = Nothing
            cmdproducto = New SqlCommand(textproducto, mainframe)
            lectorproducto = cmdproducto.ExecuteReader
            Do While lectorproducto.Read
                lenteconta.AutoCompleteCustomSource.Add(lectorproducto.Item("prdnomdis"))
            Loop
            lectorproducto.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    Public Sub Buscallectura(lentelee As TextBox)
        Try
            Wikonex()
            ' Same shape again, with the category literal L. LECTURA.
            textproducto = "SELECT prdnomdis, prdcate FROM dbo.tbdsProductos WHERE prdcate=" & "'" & "L. LECTURA" & "'" & " ORDER BY prdnomdis"
            cmdproducto = Nothing
            cmdproducto = New SqlCommand(textproducto, mainframe)
            lectorproducto = cmdproducto.ExecuteReader
            Do While lectorproducto.Read
                lentelee.AutoCompleteCustomSource.Add(lectorproducto.Item("prdnomdis"))
            Loop
            lectorproducto.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    Public Sub Buscalentenom(lentes As TextBox)
        Try
            Wikonex()
            ' Reads the detail table rather than the product table, filtered by category LTS and
            ' code NMB, and adds prdnombre. Buscalentecolor differs only in using the code CLR.
            textproducto = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate=" & "'" & "LTS" & "'" & " AND prdcode=" & "'" & "NMB" & "'" & " ORDER BY prdnombre"
            cmdproducto = Nothing
            cmdproducto = New SqlCommand(textproducto, mainframe)
            lectorproducto = cmdproducto.ExecuteReader
            Do While (lectorproducto.Read())
                lentes.AutoCompleteCustomSource.Add(lectorproducto.Item("prdnombre"))
            Loop
            lectorproducto.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    Public Sub Buscalentecolor(lentes As TextBox)
        Try
            Wikonex()
            textproducto = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate=" & "'" & "LTS" & "'" & " AND prdcode=" & "'" & "CLR" & "'" & " ORDER BY prdnombre"
            cmdproducto = Nothing
            cmdproducto = New SqlCommand(textproducto, mainframe)
            lectorproducto = cmdproducto.ExecuteReader
            Do While lectorproducto.Read
                lentes.AutoCompleteCustomSource.Add(lectorproducto.Item("prdnombre"))
            Loop
            lectorproducto.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    Public Sub Buscabanco(banco As TextBox)
        Try
            Wikonex()
            ' Lists bconom for every financial institution, with no filter.
            textfinan = "SELECT bconom FROM dbo.tbdsFinancieras ORDER BY bconom"
            cmdfinan = Nothing
            cmdfinan = New SqlCommand(textfinan, mainframe)
            lectorfinan = cmdfinan.ExecuteReader
            Do While lectorfinan.Read
                banco.AutoCompleteCustomSource.Add(lectorfinan.Item("bconom"))
            Loop
            lectorfinan.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
End Module
