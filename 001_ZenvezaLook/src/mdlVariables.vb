Imports System.Data.SqlClient
Imports System.IO
''' <summary>
''' Variables universales del sistema: la conexión, los comandos, lectores y textos SQL que los
''' formularios comparten, los DataSet de los reportes y los valores que un formulario deja para
''' otro. Cada formulario las limpia antes de usarlas.
''' </summary>
Module mdlVariables
    'CONEXION A LA BASE DE DATOS
    ' - caleb empieza vacío: Wikonex arma la cadena desde My.Settings en la primera llamada.
    Public caleb As New SqlConnectionStringBuilder
    Public mainframe As New SqlConnection
    Public tipoconexion As String

    'COMANDOS
    Public cmdauxiliar, cmdproducto, cmdexamen, cmdlentes, cmdpaciente, cmdemploy, cmdempresa As SqlCommand
    Public cmdprovee, cmdparam, cierrecmd, cmdfindmark, cmdordenpgd, cmdemprise, cmdordent, cmdcity As SqlCommand
    Public cmdfindmodelo, cmdcmpabo, cmdordenti, cmdfindcolor, cmdidenty, cmdsecuency, cmdhistory As SqlCommand
    Public cmdupdate, lunacmd, cmdanulenla, medcmd, cmdadela, cmdventa, cmdturnos, cmdcomprobante, cmdfinan As SqlCommand

    'LECTORES
    Public lectorauxiliar, lectorpaciente, lectorproducto, lectorexamen, lectorluna, lectorprovee As SqlDataReader
    Public lectoremploy, lectorlente, lectorparam, lectorempresa, lectorfindmark, lectorcity As SqlDataReader
    Public lectorfindmodelo, lectorfindcolor, lectoridenty, lectoremprise, lectorhistory, lectorordent As SqlDataReader
    Public lectorcmpabo, lectorrepuesto, lectorsecuency, lectorfinan As SqlDataReader

    'SENTENCIAS SQL
    Public textauxiliar, textpaciente, textproducto, textexamen, textlentes, textemploy, textparametro As String
    Public textprovee, textdetalles, textempresa, textordent, textfindmark, textprinorden, textpedirluna As String
    Public textcierre, textcity, textfindmodelo, textfindcolor, textidenty, textcmpabo, textemprise As String
    Public textprincompro, textsecuency, texthistory, textcomprobante, textfinan As String

    'DATOS PARA REPORTES (los Find* de mdlFunciones limpian el DataSet antes de llenarlo)
    Public examset, cmdprinorden, cmdprincompro, detaset, ordenset, setterapia, setaux, setroles As New DataSet
    Public cmpordset, venproduset, fichapaci As New DataSet
    Public examadp, ordenadp, detaadp, cmpboxadp, fichaadp, roladp, ordenterapias, venproduadp, cmpordadp As SqlDataAdapter
    Public dettable, cmpordtable, venprodutable As New DataView
    Public ordentable As DataTable
    Public reportexam, comprobox, ordentrab, ordterapia, reponerlente As String

    'RUTAS (mdlFormularios)
    Public pathdirimg1, pathdirimg2, pathmainimg, pathfilesxml, pathalerS, pathalerN, pathsaludos As String
    Public pathelectronica, pathshamir, fechadehoy, localcitys As String
    ' Carpeta de fotos del personal y el icono de "atendido" de las grillas, desde la configuración.
    Public pathfotosemploy As String = My.Settings.pathfotosemploy
    Public iconosi As String = My.Settings.iconosi
    Public rutaimg, presentaimagen As String

    'EMPRESA Y CORREO
    Public nameprise, propiprise, direprise, cityprise, teleprise, telaprise, telcprise, mailsprise As String
    Public sloganprise, tituloprise, nomeprise, nomprinter As String
    Public puertomail As Integer = My.Settings.puertomail
    Public dominiomail As String = My.Settings.dominiomail
    Public answerAutoriza, answerRecibe, answerGxml As String
    Public sricomprobante, sriambiente, sriemision As String

    'USUARIOS Y PACIENTES
    Public medium, cargosusuarios, capcode, autorizarkey, aliascli, vercedruc, vericonced, opcionru As String
    Public dataemploy, datapatient As String()
    Public codipacy, codipacyb, codipacyc, codepacyglobal As String
    Public codepacyp As Integer
    Public response As MsgBoxResult

    'CAPTURA DE NUMEROS Y GRILLAS
    Public capnumer As String
    Public longinum, numfila, numfilades, numfilatotal, secuencynum, cantcheques, caberas As Integer
    Public opcpresu, opcpagos, habilitar, iniciando, lenterecomen As Integer

    'VALORES, IVA Y PAGOS
    Public porceiva, porcevaliva As Decimal
    Public pgoefectivo, pgocheque, pgotarcred, pgotardebi, pgotransfer, pgotraspaso, pagototal As Decimal
    Public valcheques, totabonos, totrecibe, capvalesf, capvaladd, newvalo As Decimal
    Public sumdescu, sumtotprod, totales, subtotales, valorbase, valoriva As Decimal
    Public valorpago, valorgeneral, valorsubto, valordestos, valorbases, valorivas, valortotales, valorabono As String
    Public newabonos, sqlvalorbuy, preventa, prevmini, prevensiva, prevminsiva, valoreje, ojito As String
    Public acrom, plazos, maquina As String

    'ORDENES, EXAMENES Y PRODUCTOS
    Public caporden, capcatepro, capcodepro, caplado, capubica, capfecha, fotoced As String
    Public capmedesf, capmedadd, capsigesf, capsigadd, newmed, newsigmed As String
    Public tipmedi, numhistory, numrxfinhistory, opcionimg, opcitime As String
    Public buscador, buscafinal, buscamedi, findcatego, findprove, foindgeneral, veriproducto, adicional, nombusco As String
    Public lenbodeA, lenbodeB As String
    Public medesfera, medcylindro, mediadd, mediprisma, medtalla As String

    'LENTE ELEGIDO (FrmOrdenPresu)
    Public reccode, recdise, recmark, recname, recclase, recalt, recprot, recprotb, recmater, reccolor As String
    Public reccolorb, reccolorc, recindi, recsubdi, recprov, rectipo, reccondi, recprec, recid, recadi As String
    Public reclpacy, reclhisto, recomlender, recomlenizq As String

    'FILTROS DE LENTES (FrmProdLenMody, FrmOrdenPresu)
    Public fextdise, fextmater, fextcolora, fextprota, fextindice, fextsubdise, fextclase, fextcolorb As String
    Public fextprotb, fextprove, fexttipo, fextcolorc, fextcondi, fextmarca, fextnombre, fextaltu As String
    Public fextaltus, fextdiame As String
End Module
