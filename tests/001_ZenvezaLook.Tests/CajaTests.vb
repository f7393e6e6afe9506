Imports Zenveza.Look

''' <summary>
''' Cash jobs: petty-cash expense (FrmGastos), cash receipt on an order (FrmOrdenCcaja) and the
''' daily closing (FrmCierrePrin), each opened from MdiPrincipal as the user does.
''' </summary>
<Collection("Programa")>
Public Class CajaTests

    <Fact>
    Public Sub ExpenseOnASystemDocumentIsSavedWithinTheDayBalance()
        Ventas.Limpiar()
        Entorno.Sql("INSERT INTO dbo.tbdsOrdPagoGen (pgodtacrom,pgodtusr,pgodtnum,pgodtfec,pgforpag,pgtotal) VALUES ('ODT',@a,'ODT:99001',CURRENT_DATE,'EFECTIVO',40)", "PRUEBAVEN")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Ventas.Principal()
                               Try
                                   p.ToolStripButton8.PerformClick()
                                   Dim f As FrmGastos = p.MdiChildren.OfType(Of FrmGastos)().Single()
                                   f.TxtUsr.Text = "ven2024"
                                   Entorno.Teclear(f.TxtUsr, ChrW(13))
                                   Assert.Contains("DISPONIBLE PARA REALIZAR EL GASTO ES: $ 40,00", Entorno.Mensajes)
                                   Ventas.Pulsar(f.OptSistema)
                                   f.CmbItems.SelectedIndex = 0
                                   f.TxtItems.Text = "RESMA PAPEL"
                                   f.TxtSubto.Text = "12,50"
                                   Entorno.Teclear(f.TxtSubto, ChrW(13))
                                   Assert.Equal("12,50", f.TxtTotal.Text)
                                   f.BtnRegistra.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("12.50|Nº Sist.:", Ventas.Fila("SELECT gsttotal, substr(gstdoc,1,9) FROM dbo.tbdsGastos WHERE gstusr='PRUEBAVEN' AND gstdescrip='RESMA PAPEL'"))
    End Sub

    <Fact>
    Public Sub FullCashPaymentClosesTheOrderAndMailsTheWarranty()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99001", "1710034065", "PEREZ ANA", "ana.perez@localhost")
        Ventas.Orden("ODT:99001", "PC:99001", "1710034065", 120D, 20D, "TERMINADO")
        Ventas.Detalle("ODT:99001", "LENTES", "LT-1", "PROGRESIVO", 1, 100D, "PROGRESIVOS DIGITAL")
        Dim antes As Integer = Ventas.Correos().Count
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Ventas.Principal()
                               Try
                                   p.MnuOrdenCaja.PerformClick()
                                   Dim f As FrmOrdenCcaja = p.MdiChildren.OfType(Of FrmOrdenCcaja)().Single()
                                   f.TxtPass.Text = "ven2024"
                                   Entorno.Teclear(f.TxtPass, ChrW(13))
                                   f.TxtFindOdt.Text = "99001"
                                   f.BtnOdt.PerformClick()
                                   Assert.Equal("100,00", f.TxtSaldo.Text)
                                   Ventas.Celda(f.DtgvOrdenes, 1, 0)
                                   f.DtgvOrdenes.Rows(0).Cells("Column1").Value = True
                                   f.BtnCargadat.PerformClick()
                                   Assert.Equal("100,00", f.TxtValodt.Text)
                                   Ventas.Pulsar(f.ChkEfectivo)
                                   f.TxtEfectivo.ReadOnly = False
                                   f.TxtEfectivo.Text = "100,00"
                                   Entorno.Teclear(f.TxtEfectivo, ChrW(13))
                                   Assert.Equal("0,00", f.TxtDiferencia.Text)
                                   f.BtnPagar.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   IO.File.WriteAllLines("/tmp/t11/msgs.txt", Entorno.Mensajes)
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("CANCELADO|ENTREGADO|0.00|120.00|01", Ventas.Fila("SELECT ordcondi, ordestado, ordsaldo, ordabono, ordfpago FROM dbo.tbdsOrdTrabajo WHERE ordnum='ODT:99001'"))
        Dim cmp As String = CStr(Entorno.Sql("SELECT cmpnum FROM dbo.tbdsCmpCaja WHERE cmpodt='ODT:99001'"))
        Assert.StartsWith("CMP:", cmp)
        Assert.Equal("EFECTIVO|100.00", Ventas.Fila("SELECT tdetpgformpag, tdetpgvalor FROM dbo.tbdsOrdDetPag WHERE tdetpgtipo=@a", cmp))
        Assert.Equal("100.00", Ventas.Fila("SELECT pgtotal FROM dbo.tbdsOrdPagoGen WHERE pgodtnum=@a", cmp))
        Dim asuntos = Ventas.Correos().Skip(antes).Select(Function(c) c.Item1).ToList()
        Assert.Contains("GARANTIA Y CUIDADO DE LENTES Y ARMAZONES", asuntos)
        Assert.Contains("MANUAL DE USO DE LENTE PROGRESIVO", asuntos)
    End Sub
End Class

''' <summary>Main window, test rows (patients PC:99xxx, orders ...:99xxx, users PRUEBA*), clicks and mails for the sales tests.</summary>
Friend Module Ventas
    Function Principal() As MdiPrincipal
        Dim p As New MdiPrincipal()
        p.Show()
        Return p
    End Function

    Sub Limpiar()
        For Each t As String In {"DELETE FROM dbo.tbdsOrdPagoGen WHERE pgodtusr LIKE 'PRUEBA%'",
                                 "DELETE FROM dbo.tbdsGastos WHERE gstusr LIKE 'PRUEBA%'",
                                 "DELETE FROM dbo.tbdsOrdDetPag WHERE tdetpgusr LIKE 'PRUEBA%'",
                                 "DELETE FROM dbo.tbdsCmpCaja WHERE cmpcodcli LIKE 'PC:99%'",
                                 "DELETE FROM dbo.tbdsOrdRetirosC WHERE retord LIKE '%:99%'",
                                 "DELETE FROM dbo.tbdsOrdDetalle WHERE odtdetord LIKE '%:99%'",
                                 "DELETE FROM dbo.tbdsOrdTrabajo WHERE ordcodcli LIKE 'PC:99%'",
                                 "DELETE FROM dbo.tbdsPacientes WHERE pctcod LIKE 'PC:99%'"}
            Entorno.Sql(t)
        Next
        Entorno.Sql("UPDATE dbo.tbdsEmpresa SET empcoel = 90 + length(emplog) WHERE emplog LIKE 'PRUEBA%' AND empcoel IS NULL")
    End Sub

    Sub Paciente(codigo As String, cedula As String, nombre As String, correo As String)
        Entorno.Sql("INSERT INTO dbo.tbdsPacientes (pctid,pctcod,pctced,pctapel,pctnom,pctalia,pctfena,pctmail,pctciu,pctprov,pctdir,pcttela,pcttelc,pctemp,pctocp,pctprf,pctgen) " &
                    "VALUES (@a,@b,@c,@d,@e,@f,'1980-05-01',@g,'PUYO','PASTAZA','CALLE 1','-','0999999999','-','-','-','Femenino')",
                    Mid(codigo, 4), codigo, cedula, nombre.Split(" "c)(0), nombre.Split(" "c)(1), nombre, correo)
    End Sub

    ''' <summary>An order of today with the given total and deposit (VAT 15 % inside the total).</summary>
    Sub Orden(numero As String, paciente As String, cedula As String, total As Decimal, abono As Decimal, estado As String,
              Optional condicion As String = "PENDIENTE", Optional usuario As String = "PRUEBAVEN")
        Dim base As Decimal = Math.Round(total / 1.15D, 2)
        Entorno.Sql("INSERT INTO dbo.tbdsOrdTrabajo (ordnum,ordtip,ordusr,ordfec,ordhora,ordhistory,ordcodcli,ordcedcli,ordvin,ordprise,ordcedvin,ordopt,ordfecex," &
                    "ordestado,ordautoriza,ordcondi,ordtrabajo,ordsnarma,ordbarra,ordnodt,ordnusr,ordnfec,ordnhor,ordfecent,ordsubto,orddesc,ordbase,ordiva,ordtotal," &
                    "ordabono,ordsaldo,ordobser,ordfpago,ordlocal) VALUES (@a,'Ord. Trabajo',@b,CURRENT_DATE,'10:00:00','1',@c,@d,'-','-','-','-',CURRENT_DATE," &
                    "@e,'-',@f,'POR ENTREGAR','-','-','-','-','-','-',CURRENT_DATE + 3,@g,0,@g,@h,@i,@j,@k,'-','01','Principal')",
                    numero, usuario, paciente, cedula, estado, condicion, base, total - base, total, abono, total - abono)
    End Sub

    Sub Detalle(orden As String, categoria As String, codigo As String, nombre As String, cantidad As Integer, precio As Decimal, descripcion As String)
        Entorno.Sql("INSERT INTO dbo.tbdsOrdDetalle (odtdetord,odtdetcate,odtdetcode,odtdetnom,odtdetcanti,odtdetpret,odtdettotal,odtdetdescrip,odtdetpren,odtdetdescu,odtdetlado,odtprover) " &
                    "VALUES (@a,@b,@c,@d,@e,@f,@g,@h,@f,0,'DERECHO','-')", orden, categoria, codigo, nombre, cantidad, precio, precio * cantidad, descripcion)
    End Sub

    ''' <summary>The first row of a query, its columns joined by "|" (numbers with a point).</summary>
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

    ''' <summary>Subjects and recipients of the mails the SMTP server received, oldest first.</summary>
    Function Correos() As List(Of Tuple(Of String, String))
        Using w As New Net.WebClient()
            w.Encoding = Text.Encoding.UTF8
            Dim json As String = w.DownloadString("http://127.0.0.1:5081/api/messages?pageSize=500")
            Dim lista As New List(Of Tuple(Of String, String))
            For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(json, """to"":\[""([^""]*)""[^}]*?""subject"":""([^""]*)""")
                lista.Add(Tuple.Create(Text.RegularExpressions.Regex.Unescape(m.Groups(2).Value), m.Groups(1).Value))
            Next
            lista.Reverse()
            Return lista
        End Using
    End Function
End Module
