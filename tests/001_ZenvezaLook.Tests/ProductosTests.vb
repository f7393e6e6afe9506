Imports Zenveza.Look

''' <summary>
''' Product jobs from the Productos and Reportes menus: frames (with stock and kardex), contact lenses,
''' reading glasses, spare parts, services and other products, a frame's discount, price changes, the
''' move of a brand to another price group, and the kardex and inventory reports. Test rows carry
''' "T12" in their brand or code.
''' </summary>
<Collection("Programa")>
Public Class ProductosTests

    <Fact>
    Public Sub FrameIsRegisteredWithNetPricesStockAndInitialKardex()
        Catalogo.Limpiar()
        Catalogo.Proveedor("PR.19812", "T12 OPTIPROV")
        Catalogo.GrupoPrecios("Z", 115D, 92D)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.MnuArmazon.PerformClick()
                                   Dim f As FrmProdArmazon = p.MdiChildren.OfType(Of FrmProdArmazon)().Single()
                                   f.OptPrin.Checked = True
                                   f.TxtArmmarca.Text = "T12 RAYO"
                                   f.TxtLetra.Text = "Z"
                                   f.BtnArmmarca.PerformClick()
                                   f.CmbArmmarca.SelectedItem = "T12 RAYO"
                                   Assert.Contains("Z", f.CmbGrupo.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                                   f.CmbGrupo.SelectedItem = "Z"
                                   Assert.Equal("115,00", f.TxtArmprecio.Text)
                                   f.TxtArmcod.Text = "T12001"
                                   Entorno.Teclear(f.TxtArmcod, ChrW(13))
                                   f.TxtArmnom.Text = "AVIADOR"
                                   f.TxtArmmodelo.Text = "T12 AVIADOR"
                                   f.BtnArmmodelo.PerformClick()
                                   f.TxtArmMater.Text = "T12 TITANIO"
                                   f.BtnArmMater.PerformClick()
                                   f.CmbArmmodelo.SelectedItem = "T12 AVIADOR"
                                   f.CmbArmMater.SelectedItem = "T12 TITANIO"
                                   f.CmbArmProvee.SelectedItem = "T12 OPTIPROV"
                                   f.TxtCantidad.Text = "3"
                                   Entorno.Teclear(f.TxtCantidad, ChrW(13))
                                   Assert.True(f.BtnAceptar.Enabled)
                                   f.BtnAceptar.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("Z|T12 RAYO|T12 AVIADOR|T12 TITANIO|PR.19812|NO",
                     Catalogo.Fila("SELECT prdgrupo, prdmar, prdmode, prdmater, prdprove, prdadic FROM dbo.tbdsProductos WHERE prdcode='Z-T12001'"))
        Assert.Equal("100.00|80.00", Catalogo.Fila("SELECT prdvpreven, prdvpremin FROM dbo.tbdsProdCostos WHERE prdvcode='Z-T12001'"))
        Assert.Equal("3|Principal", Catalogo.Fila("SELECT prdscanti, prdslocal FROM dbo.tbdsProdStock WHERE prdscode='Z-T12001'"))
        Assert.Equal("INICIAL|3|0|3", Catalogo.Fila("SELECT krddocu, krding, krdegr, krdtotal FROM dbo.tbdsKardex WHERE krdcode='Z-T12001'"))
    End Sub
End Class

''' <summary>Main window, menu handlers, clicks and the test rows of the product, lens and supplier tests.</summary>
Friend Module Catalogo
    Function Principal() As MdiPrincipal
        Dim p As New MdiPrincipal()
        p.Show()
        Return p
    End Function

    ''' <summary>Runs a menu item's handler of MdiPrincipal, as a click does, for items the designer hides.</summary>
    Sub Menu(p As MdiPrincipal, manejador As String)
        GetType(MdiPrincipal).GetMethod(manejador, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).
            Invoke(p, New Object() {p, EventArgs.Empty})
    End Sub

    ''' <summary>Deletes every test row (brands, codes and names with "T12", orders ODT:97xxx).</summary>
    Sub Limpiar()
        For Each t As String In {"DELETE FROM dbo.tbdsProductos WHERE prdcode LIKE '%T12%' OR prdmar LIKE 'T12%'",
                                 "DELETE FROM dbo.tbdsProdCostos WHERE prdvcode LIKE '%T12%'",
                                 "DELETE FROM dbo.tbdsProdStock WHERE prdscode LIKE '%T12%'",
                                 "DELETE FROM dbo.tbdsKardex WHERE krdcode LIKE '%T12%'",
                                 "DELETE FROM dbo.tbdsProdDetalle WHERE prdnombre LIKE 'T12%'",
                                 "DELETE FROM dbo.tbdsProduMarks WHERE prdmrk LIKE 'T12%'",
                                 "DELETE FROM dbo.tbdsProduDesto WHERE prdcoded LIKE '%T12%'",
                                 "DELETE FROM dbo.tbdsProduLenConta WHERE prdcode LIKE '%T12%'",
                                 "DELETE FROM dbo.tbdsProvee WHERE prvemp LIKE 'T12%'"}
            Entorno.Sql(t)
        Next
    End Sub

    Sub Proveedor(codigo As String, empresa As String, Optional ruc As String = "1790012344001")
        Entorno.Sql("INSERT INTO dbo.tbdsProvee (prvruc,prvcod,prvtip,prvemp,prvrep,prvali,prvdir,prvmail,prvcasi,prvpais,prvrgs,prvprov,prvciu,prvfonoa,prvfonob,prvfonoc,prvfonop,prvobs,prvsecu) " &
                    "VALUES (@a,@b,'PV',@c,'ANA T12',@c,'CALLE 1','-','-','ECUADOR','SIERRA','PICHINCHA','QUITO','-','-','-','-','-','12345678')", ruc, codigo, empresa)
    End Sub

    ''' <summary>Default prices (with VAT) of a frame group letter.</summary>
    Sub GrupoPrecios(letra As String, mayor As Decimal, minimo As Decimal)
        Entorno.Sql("DELETE FROM dbo.tbdsProArmCos WHERE paccode=@a", letra)
        Entorno.Sql("INSERT INTO dbo.tbdsProArmCos (paccode,pacmay,pacmin) VALUES (@a,@b,@c)", letra, mayor, minimo)
    End Sub

    ''' <summary>The first row of a query, its columns joined by "|" (numbers with a point), Nothing when there is none.</summary>
    Function Fila(texto As String, ParamArray valores() As Object) As String
        Using cn As New Data.SqlClient.SqlConnection(Global.Zenveza.Look.My.MySettings.Default.SyvonoKloud)
            cn.Open()
            Using cmd As New Data.SqlClient.SqlCommand(texto, cn)
                For i As Integer = 0 To valores.Length - 1
                    cmd.Parameters.AddWithValue("@" & ChrW(AscW("a"c) + i), valores(i))
                Next
                Using r = cmd.ExecuteReader()
                    If Not r.Read() Then Return Nothing
                    Return String.Join("|", Enumerable.Range(0, r.FieldCount).Select(Function(i) Convert.ToString(r(i), Globalization.CultureInfo.InvariantCulture).Trim()))
                End Using
            End Using
        End Using
    End Function

    ''' <summary>Clicks a check box or option as the mouse does (it toggles, then Click runs).</summary>
    Sub Pulsar(control As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks a cell of a grid (CellClick).</summary>
    Sub Celda(grilla As DataGridView, columna As Integer, fila As Integer)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grilla, New Object() {New DataGridViewCellEventArgs(columna, fila)})
    End Sub
End Module
