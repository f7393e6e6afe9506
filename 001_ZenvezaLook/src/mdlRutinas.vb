Imports System.Data.SqlClient
''' <summary>
''' Rutinas comunes: formatos de valores, claves, teléfonos, documentos, fechas, códigos nuevos y
''' el registro de productos con su costo y stock.
''' </summary>
Module mdlRutinas
#Region "Valores numericos"
    ''' <summary>
    ''' Deja un valor con dos decimales y la coma de la configuración regional, sin separador de
    ''' miles: 12.5 da "12,50", que Decimal.Parse vuelve a leer.
    ''' </summary>
    Public Function Normalizar(ByVal valor As Object) As String
        Return Format(CDec(valor), "0.00")
    End Function
    ''' <summary>
    ''' La misma forma de Normalizar, para los valores de la grilla de productos de la orden.
    ''' </summary>
    Public Function Normalizaro(ByVal valor As Object) As String
        Return Normalizar(valor)
    End Function
    ''' <summary>
    ''' Valor para la base de datos: la coma decimal pasa a punto ("12,50" da "12.50").
    ''' </summary>
    Public Function Puntos(ByVal valor As Object) As String
        Return Replace(CStr(valor), ",", ".")
    End Function
    ''' <summary>
    ''' Lo contrario de Puntos: un valor guardado con punto ("+1.25") pasa a la coma regional para
    ''' que Decimal.Parse lo lea.
    ''' </summary>
    Public Function Puntos2(ByVal valor As Object) As String
        Return Replace(CStr(valor), ".", ",")
    End Function
    ''' <summary>
    ''' Lee el IVA de tbdsCadenas: porceiva queda con el porcentaje (12) y porcevaliva con el
    ''' factor (1,12) que divide los precios con IVA.
    ''' </summary>
    Public Sub Calculoiva()
        Try
            Wikonex()
            textauxiliar = "SELECT xviva FROM dbo.tbdsCadenas"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            lectorauxiliar.Read()
            porceiva = CDec(lectorauxiliar("xviva"))
            lectorauxiliar.Close()
            porcevaliva = 1 + porceiva / 100
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Porcentaje de aporte al IESS (xiess de tbdsCadenas).
    ''' </summary>
    Public Function Porceiess() As Decimal
        Dim porcentaje As Decimal = 0
        Try
            Wikonex()
            textauxiliar = "SELECT xiess FROM dbo.tbdsCadenas"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            lectorauxiliar.Read()
            porcentaje = CDec(lectorauxiliar("xiess"))
            lectorauxiliar.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return porcentaje
    End Function
#End Region
#Region "Claves"
    ''' <summary>
    ''' Forma guardada de una clave: cada letra se mezcla con su posición y queda en dos cifras
    ''' hexadecimales, así una clave de 25 letras ocupa 50. La misma clave da siempre el mismo texto,
    ''' que sp_cardinalys busca entre las claves de tbdsEmpresa.
    ''' </summary>
    Public Function Encriptar(ByVal clave As String) As String
        Dim cifrado As String = String.Empty
        For i As Integer = 1 To Len(clave)
            cifrado &= Right("0" & Hex((AscW(Mid(clave, i, 1)) Xor (i * 7 + 13)) And &HFF), 2)
        Next
        Return cifrado
    End Function
#End Region
#Region "Telefonos y documentos"
    ''' <summary>
    ''' Celular de 10 dígitos: "099-123-4567". Convencional de 6 o 7 dígitos: con el código de
    ''' provincia de la ciudad (ecucod de tbdsPais), "(03)2885123". Otro largo, o una ciudad sin
    ''' código, vuelve como llegó.
    ''' </summary>
    Public Function Telefono(ByVal numero As String, ByVal ciudad As String) As String
        numero = numero.Trim
        If Len(numero) = 10 Then
            Return Mid(numero, 1, 3) & "-" & Mid(numero, 4, 3) & "-" & Mid(numero, 7, 4)
        End If
        If Len(numero) = 6 Or Len(numero) = 7 Then
            Dim codigo As String = String.Empty
            Try
                Wikonex()
                textcity = "SELECT ecucod FROM dbo.tbdsPais WHERE ecuciu=@ecuciu"
                cmdcity = Nothing
                cmdcity = New SqlCommand(textcity, mainframe)
                cmdcity.Parameters.AddWithValue("@ecuciu", ciudad.Trim)
                lectorcity = cmdcity.ExecuteReader
                While lectorcity.Read
                    codigo = Trim(lectorcity("ecucod"))
                End While
                lectorcity.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try
            If codigo <> String.Empty Then Return "(" & codigo & ")" & numero
        End If
        Return numero
    End Function
    ''' <summary>
    ''' Cédula o RUC de persona natural: solo dígitos, hasta 13, y el tercer dígito de 0 a 5.
    ''' </summary>
    Public Function Ruc(ByVal documento As String) As String
        Return Filtrodocumento(documento, "012345")
    End Function
    ''' <summary>
    ''' RUC de persona jurídica: solo dígitos, hasta 13, y el tercer dígito 9 (privada) o 6
    ''' (pública).
    ''' </summary>
    Public Function Jruc(ByVal documento As String) As String
        Return Filtrodocumento(documento, "69")
    End Function
    Private Function Filtrodocumento(ByVal texto As String, ByVal tercero As String) As String
        Dim limpio As String = String.Empty
        Dim letra As String
        For i As Integer = 1 To Len(texto)
            letra = Mid(texto, i, 1)
            If InStr(1, "0123456789", letra) > 0 And Len(limpio) < 13 Then
                If Len(limpio) <> 2 Or InStr(1, tercero, letra) > 0 Then limpio &= letra
            End If
        Next
        Return limpio
    End Function
#End Region
#Region "Fechas"
    ''' <summary>
    ''' Número del mes ("ENERO" da "1"); un nombre que no es mes da texto vacío.
    ''' </summary>
    Public Function Meses(ByVal mes As String) As String
        Select Case UCase(mes.Trim)
            Case "ENERO" : Return "1"
            Case "FEBRERO" : Return "2"
            Case "MARZO" : Return "3"
            Case "ABRIL" : Return "4"
            Case "MAYO" : Return "5"
            Case "JUNIO" : Return "6"
            Case "JULIO" : Return "7"
            Case "AGOSTO" : Return "8"
            Case "SEPTIEMBRE", "SETIEMBRE" : Return "9"
            Case "OCTUBRE" : Return "10"
            Case "NOVIEMBRE" : Return "11"
            Case "DICIEMBRE" : Return "12"
        End Select
        Return String.Empty
    End Function
    ''' <summary>
    ''' Edad a la fecha de hoy: "35 AÑOS", o "7 MESES" antes del primer año. Una fecha que no existe
    ''' o que aún no llega da texto vacío.
    ''' </summary>
    Public Function Edades(ByVal dia As String, ByVal mes As String, ByVal anio As String) As String
        Dim nacimiento As Date
        Try
            nacimiento = New Date(CInt(anio), CInt(mes), CInt(dia))
        Catch ex As Exception
            Return String.Empty
        End Try
        If nacimiento > Today Then Return String.Empty
        Dim meses As Integer = (Today.Year - nacimiento.Year) * 12 + Today.Month - nacimiento.Month
        If Today.Day < nacimiento.Day Then meses -= 1
        If meses >= 12 Then Return (meses \ 12) & " AÑOS"
        Return meses & " MESES"
    End Function
#End Region
#Region "Codigos nuevos"
    ''' <summary>
    ''' Siguiente número de paciente, cinco cifras ("00013"), para el código "PC:" &amp; número. El
    ''' texto que recibe no cambia el número.
    ''' </summary>
    Public Function Codpaciente(ByVal referencia As String) As String
        Return Siguiente("SELECT pctcod AS codigo FROM dbo.tbdsPacientes WHERE pctcod LIKE 'PC:%'", 3, 5, String.Empty)
    End Function
    ''' <summary>
    ''' Siguiente número de empresa de convenio, cuatro cifras, para "EM:" &amp; número (la propia es
    ''' EM:0001).
    ''' </summary>
    Public Function Codempresa(ByVal referencia As String) As String
        Return Siguiente("SELECT ecvcod AS codigo FROM dbo.tbdsEmpCon WHERE ecvcod LIKE 'EM:%'", 3, 4, String.Empty)
    End Function
    ''' <summary>
    ''' Código de proveedor para "PR." &amp; código: la cifra de la región (1 Costa, 2 Sierra, 3
    ''' Oriente, 4 Insular) y el siguiente número de cuatro cifras de esa región ("30014").
    ''' </summary>
    Public Function Codicli(ByVal region As String) As String
        Dim cifra As String
        Select Case UCase(region.Trim)
            Case "COSTA" : cifra = "1"
            Case "SIERRA" : cifra = "2"
            Case "ORIENTE", "AMAZONIA", "AMAZONÍA" : cifra = "3"
            Case "INSULAR", "GALAPAGOS", "GALÁPAGOS" : cifra = "4"
            Case Else : cifra = "0"
        End Select
        Return cifra & Siguiente("SELECT prvcod AS codigo FROM dbo.tbdsProvee WHERE prvcod LIKE @prefijo", 4, 4, "PR." & cifra & "%")
    End Function
    ''' <summary>
    ''' Lee los códigos de la consulta, toma las cifras desde la posición inicio+1 y devuelve el
    ''' mayor más uno con el largo dado.
    ''' </summary>
    Private Function Siguiente(ByVal consulta As String, ByVal inicio As Integer, ByVal largo As Integer, ByVal prefijo As String) As String
        Dim mayor As Integer = 0
        Try
            Wikonex()
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(consulta, mainframe)
            If prefijo <> String.Empty Then cmdauxiliar.Parameters.AddWithValue("@prefijo", prefijo)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            While lectorauxiliar.Read
                Dim numero As String = Mid(Trim(lectorauxiliar("codigo")), inicio + 1, largo)
                If IsNumeric(numero) AndAlso CInt(numero) > mayor Then mayor = CInt(numero)
            End While
            lectorauxiliar.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Format(mayor + 1, New String("0"c, largo))
    End Function
    ''' <summary>
    ''' Usuario nuevo: iniciales de los dos primeros nombres, el primer apellido y un número que no
    ''' tenga otro empleado ("MARIA GABRIELA", "TORRES" da "MGTORRES1"), hasta 15 letras.
    ''' </summary>
    Public Function Username(ByVal apellidos As String, ByVal nombres As String) As String
        Dim partes() As String = Split(UCase(nombres.Trim), " ")
        Dim usuario As String = String.Empty
        For i As Integer = 0 To Math.Min(1, UBound(partes))
            usuario &= Left(partes(i), 1)
        Next
        usuario = Left(usuario & Split(UCase(apellidos.Trim), " ")(0), 13)
        Dim numero As Integer = 1
        Try
            Wikonex()
            cmdemploy = Nothing
            cmdemploy = New SqlCommand("SELECT trbusr FROM dbo.tbdsEmpleados WHERE trbusr LIKE @usuario", mainframe)
            cmdemploy.Parameters.AddWithValue("@usuario", usuario & "%")
            lectoremploy = cmdemploy.ExecuteReader
            While lectoremploy.Read
                numero += 1
            End While
            lectoremploy.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return usuario & numero
    End Function
#End Region
#Region "Productos"
    ''' <summary>
    ''' Registra el producto en tbdsProductos. adicional es "SI"/"NO" (lleva estuche) y dias los
    ''' días de entrega del servicio.
    ''' </summary>
    Public Sub ProductosA(ByVal categoria As String, ByVal grupo As String, ByVal codigo As String, ByVal nombre As String, ByVal marca As String, ByVal modelo As String, ByVal material As String, ByVal color As String, ByVal proveedor As String, ByVal adicional As String, ByVal dias As Single)
        Try
            Wikonex()
            textproducto = "INSERT INTO dbo.tbdsProductos (prdcate,prdgrupo,prdcode,prdnomdis,prdmar,prdmode,prdmater,prdcolor,prdprove,prdadic,prddias) " &
                           "VALUES (@prdcate,@prdgrupo,@prdcode,@prdnomdis,@prdmar,@prdmode,@prdmater,@prdcolor,@prdprove,@prdadic,@prddias)"
            cmdproducto = Nothing
            cmdproducto = New SqlCommand(textproducto, mainframe)
            With cmdproducto.Parameters
                .AddWithValue("@prdcate", categoria.Trim)
                .AddWithValue("@prdgrupo", grupo.Trim)
                .AddWithValue("@prdcode", codigo.Trim)
                .AddWithValue("@prdnomdis", nombre.Trim)
                .AddWithValue("@prdmar", marca.Trim)
                .AddWithValue("@prdmode", modelo.Trim)
                .AddWithValue("@prdmater", material.Trim)
                .AddWithValue("@prdcolor", color.Trim)
                .AddWithValue("@prdprove", proveedor.Trim)
                .AddWithValue("@prdadic", adicional.Trim)
                .AddWithValue("@prddias", CInt(dias))
            End With
            cmdproducto.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Registra un lente de contacto: la fila de tbdsProductos que buscan la orden y el control de
    ''' códigos repetidos, y sus rangos de medida y unidades por caja en tbdsProduLenConta.
    ''' </summary>
    Public Sub ProductosB(ByVal categoria As String, ByVal codigo As String, ByVal diseno As String, ByVal marca As String, ByVal color As String, ByVal tipo As String, ByVal proveedor As String, ByVal esfmax As String, ByVal esfmin As String, ByVal cylmax As String, ByVal cylmin As String, ByVal addmax As String, ByVal addmin As String, ByVal caja As String)
        ProductosA(categoria, "-", codigo, diseno, marca, tipo, "-", color, proveedor, "-", 0)
        Try
            Wikonex()
            textproducto = "INSERT INTO dbo.tbdsProduLenConta (prdcate,prdcode,prddise,prdmar,prdcolor,prdtipo,prdprove,prdesfmax,prdesfmin,prdcylmax,prdcylmin,prdaddmax,prdaddmin,prdcaja) " &
                           "VALUES (@prdcate,@prdcode,@prddise,@prdmar,@prdcolor,@prdtipo,@prdprove,@prdesfmax,@prdesfmin,@prdcylmax,@prdcylmin,@prdaddmax,@prdaddmin,@prdcaja)"
            cmdproducto = Nothing
            cmdproducto = New SqlCommand(textproducto, mainframe)
            With cmdproducto.Parameters
                .AddWithValue("@prdcate", categoria.Trim)
                .AddWithValue("@prdcode", codigo.Trim)
                .AddWithValue("@prddise", diseno.Trim)
                .AddWithValue("@prdmar", marca.Trim)
                .AddWithValue("@prdcolor", color.Trim)
                .AddWithValue("@prdtipo", tipo.Trim)
                .AddWithValue("@prdprove", proveedor.Trim)
                .AddWithValue("@prdesfmax", esfmax.Trim)
                .AddWithValue("@prdesfmin", esfmin.Trim)
                .AddWithValue("@prdcylmax", cylmax.Trim)
                .AddWithValue("@prdcylmin", cylmin.Trim)
                .AddWithValue("@prdaddmax", addmax.Trim)
                .AddWithValue("@prdaddmin", addmin.Trim)
                .AddWithValue("@prdcaja", caja.Trim)
            End With
            cmdproducto.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Precios de venta (sin IVA, con punto) en tbdsProdCostos y la cantidad inicial en
    ''' tbdsProdStock para el local. Los armazones llegan con la marca y luego el grupo; los demás
    ''' productos con "-" y luego la marca, y se guardan con grupo "-". Los cinco costos de compra
    ''' llegan en "0" de todos los formularios y no tienen columna.
    ''' </summary>
    Public Sub Costosystock(ByVal categoria As String, ByVal marca As String, ByVal grupo As String, ByVal codigo As String, ByVal costo1 As String, ByVal costo2 As String, ByVal costo3 As String, ByVal costo4 As String, ByVal costo5 As String, ByVal preventa As String, ByVal premin As String, ByVal cantidad As Integer, ByVal local As String)
        If marca.Trim = "-" Then
            marca = grupo
            grupo = "-"
        End If
        Try
            Wikonex()
            textproducto = "INSERT INTO dbo.tbdsProdCostos (prdvcate,prdvmarca,prdvgrupo,prdvcode,prdvpreven,prdvpremin) VALUES (@cate,@marca,@grupo,@code,@preven,@premin)"
            cmdproducto = Nothing
            cmdproducto = New SqlCommand(textproducto, mainframe)
            With cmdproducto.Parameters
                .AddWithValue("@cate", categoria.Trim)
                .AddWithValue("@marca", marca.Trim)
                .AddWithValue("@grupo", grupo.Trim)
                .AddWithValue("@code", codigo.Trim)
                .AddWithValue("@preven", preventa.Trim)
                .AddWithValue("@premin", premin.Trim)
            End With
            cmdproducto.ExecuteNonQuery()
            textproducto = "INSERT INTO dbo.tbdsProdStock (prdscate,prdsmarca,prdsgrupo,prdscode,prdscanti,prdslocal) VALUES (@cate,@marca,@grupo,@code,@canti,@local)"
            cmdproducto = Nothing
            cmdproducto = New SqlCommand(textproducto, mainframe)
            With cmdproducto.Parameters
                .AddWithValue("@cate", categoria.Trim)
                .AddWithValue("@marca", marca.Trim)
                .AddWithValue("@grupo", grupo.Trim)
                .AddWithValue("@code", codigo.Trim)
                .AddWithValue("@canti", cantidad)
                .AddWithValue("@local", local.Trim)
            End With
            cmdproducto.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Deja la medida de un ojo como la busca sp_findlunassss: esfera, cilindro y adición con dos
    ''' decimales y punto, sin "+" ("-" o vacío es 0.00), y medtalla con la potencia del meridiano
    ''' más fuerte (la esfera o la esfera más el cilindro).
    ''' </summary>
    Public Sub Buscarlente(ByVal esfera As String, ByVal cilindro As String, ByVal adicion As String)
        Dim esf As Decimal = Medida(esfera)
        Dim cyl As Decimal = Medida(cilindro)
        medesfera = Puntos(Normalizar(esf))
        medcylindro = Puntos(Normalizar(cyl))
        mediadd = Puntos(Normalizar(Medida(adicion)))
        medtalla = Puntos(Normalizar(If(Math.Abs(esf + cyl) > Math.Abs(esf), esf + cyl, esf)))
    End Sub
    Private Function Medida(ByVal valor As String) As Decimal
        valor = Replace(Replace(valor.Trim, "+", ""), "°", "")
        If valor = String.Empty Or valor = "-" Then Return 0
        Return Decimal.Parse(Puntos2(valor))
    End Function
#End Region
#Region "Sistema"
    ''' <summary>
    ''' Cierra el sistema y lo abre de nuevo en la ventana de ingreso.
    ''' </summary>
    Public Sub Reiniciarsystem()
        Application.Restart()
    End Sub
#End Region
End Module
