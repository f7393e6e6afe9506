''' <summary>
''' Shows fixed Spanish-language message boxes for validation errors, failed lookups, blocked
''' actions and success notices, with one parameterless Sub per message. No Sub inspects any data,
''' so the caller decides when a rule is broken and then calls the matching Sub. Each box has only
''' an OK button, and the result of MsgBox is discarded, so the call blocks until the user dismisses
''' the box and tells the caller nothing. Every caption is Titulos followed by " - Informa", so
''' changing Titulos changes the title of every box, while the icon is set per message to Critical
''' or Information.
''' </summary>
Module MdlMessage
    ''' <summary>
    ''' Reports that the database connection could not be opened; it does not touch the connection,
    ''' so closing, retrying or aborting is up to the caller once the box is dismissed.
    ''' </summary>
    Public Sub Badwikonex()
        MsgBox("FALLA AL ABRIR LA CONEXION A LA BASE DE DATOS", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Blanco()
        MsgBox("EXISTEN CAMPOS VACIOS", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    ''' <summary>
    ''' Reports a repeated identification number; the duplicate check happens before this call,
    ''' since this Sub only displays text.
    ''' </summary>
    Public Sub Duplicado()
        MsgBox("NÚMERO DE IDENTIFICACIÓN YA EXISTE", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Ingresos()
        MsgBox("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    ''' <summary>
    ''' The numbers-only and letters-only rules in this Sub and the next exist here only as wording,
    ''' so the input check that enforces them must agree with this text.
    ''' </summary>
    Public Sub Numeros()
        MsgBox("ESTE CAMPO SOLO ADMITE NUMEROS", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Letras()
        MsgBox("ESTE CAMPO SOLO ADMITE LETRAS", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Caracternopermitido()
        MsgBox("CARACTERES NO PERMITIDOS", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    ''' <summary>
    ''' Generic message for values that contradict each other; which values are compared is decided
    ''' wherever this is called.
    ''' </summary>
    Public Sub Valormal()
        MsgBox("LOS VALORES ESTAN INCOHERENTES", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Nocliente()
        MsgBox("EL NOMBRE DEL CLIENTE Y/O EMPRESA, NO ESTA REGISTRADO", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Nofactura()
        MsgBox("FALLA A LA CONEXION A LA FACTURA", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    Public Sub Noceduruc()
        MsgBox("NUMERO DE DOCUMENTO NO REGISTRADO", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Nopaciente()
        MsgBox("CODIGO DEL PACIENTE NO REGISTRADO", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Noempleado()
        MsgBox("CLAVE DE ACCESO NO REGISTRADA O EMPLEADO NO REGISTRADO", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Novinculo()
        ' The doubled vbCrLf leaves a blank line between the error headline and the quoted reason,
        ' so the reason stands apart in the box.
        MsgBox("ERROR: NO SE PUEDE VINCULAR PORQUE:" & vbCrLf & vbCrLf & "« EN LA EMPRESA SELECCIONADA LOS NOMBRES DE LA PERSONA SON INCORRECTOS »", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub novincpacy()
        ' Uses the Information icon, not Critical, although it tells the user that credit cannot
        ' be granted to an inactive patient.
        MsgBox("EL PACIENTE SE ENCUENTRA EN ESTADO INACTIVO, NO SE PUEDE REALIZAR CREDITO", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    Public Sub Fechaerror()
        MsgBox("INCOHERENCIA EN LAS FECHAS. POR FAVOR REVISE", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Modificado()
        MsgBox("LOS DATOS HAN SIDO MODIFICADOS SATISFACTORIAMENTE", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    Public Sub Existente()
        MsgBox("ERROR: EL DATO QUE INTENTA REGISTRAR YA EXISTE", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    ''' <summary>
    ''' Lists the allowed characters as digits 0 to 9, N, period and hyphen; nothing here checks
    ''' them, so any change to the allowed set must be copied into this text by hand.
    ''' </summary>
    Public Sub Especiales()
        MsgBox("ESTE CAMPO SOLO ADMITE LOS CARACTERES ASIGNADO 0-9 Y N . -", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Nostock()
        MsgBox("ERROR: LA CANTIDAD INGRESADA ES MAYOR AL STOCK ACTUAL", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Valoresexis()
        MsgBox("ERROR: SE HA DETECTADO QUE HAY VALORES EXISTENTES" & vbCrLf & vbCrLf & "DEBEN ELIMINARSE PRIMERO LOS VALORES", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Nostockactu()
        MsgBox("ERROR: EN LA CATEGORIA SELECCIONADA, NO SE DISPONE DE EXISTENCIAS", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Nolente()
        ' The three lens positions are listed for the user to choose from, but the box offers only
        ' OK, so the choice must be made on the form after the box closes.
        MsgBox("SE HA DETECTADO QUE NO SE HA SELECCIONADO LA UBICACION DEL LENTE" & vbCrLf &
               "POR FAVOR SELECCIONE:" & vbCrLf &
               "    * LADO DERECHO" & vbCrLf &
               "    * LADO IZQUIERDO" & vbCrLf &
               "    * SELECCION AMBOS", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Noprovelente()
        MsgBox("SE HA DETECTADO QUE EL CÓDIGO DEL LENTE A REGISTRAR, NO ESTA ASOCIADO A NINGÚN PROVEEDOR", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Badkey()
        MsgBox("ERROR: LAS CLAVES NO COINCIDEN", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Keyfull()
        MsgBox("LA CLAVE HA SIO CAMBIADA SATISFACTORIAMENTE", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    ''' <summary>
    ''' Shown when the amount to collect is larger than the total; the comparison itself happens
    ''' before this call.
    ''' </summary>
    Public Sub Cobroexed()
        MsgBox("EL VALOR A COBRAR EXCEDE EL MONTO TOTAL." & vbCrLf & "POR FAVOR VERIFICAR VALORES DIGITADOS", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    Public Sub Ordenodtno()
        MsgBox("EL NUMERO DE LA ORDEN DE TRABAJO NO ESTA REGISTRADA O ESTA CANCELADA" & vbCrLf &
               "POR FAVOR VERIFICAR EL NUMERO A INGRESAR", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Nofinderpatien()
        MsgBox("LOS PARAMETROS DE BUSQUEDA NO ENCUENTRA COINCIDENCIAS", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Bienvenido()
        MsgBox("BIENVENIDO AL SISTEMA", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    Public Sub Anulacambi()
        ' The first line ends in an explicit "_" continuation and later lines continue implicitly
        ' after "&"; both forms join into one string argument. The two cancellation types are only
        ' named, and the user must pick one elsewhere, since the box has only OK.
        MsgBox("LA FECHA DE LA ORDEN NO PERTENECE AL MISMO DIA" & vbCrLf & _
               "DEBE SELECCIONAR: " & vbCrLf & vbCrLf &
               "«ANULACION POR TRASPASO» O " & vbCrLf &
               "«ANULACION DEFINITIVA»", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Nopacientedos()
        ' The numbered lines give the user two ways forward, leaving the module to register the
        ' patient or, for an external exam, entering only the data; the box itself offers no
        ' choice.
        MsgBox("EL PACIENTE NO SE ENCUENTRA REGISTRADO" & vbCrLf & _
               "1.- PUEDE SALIR DE ESTE MODULO Y PRIMERO REGISTRARLO" & vbCrLf &
               "2.- EN CASO DE ORDEN DE TRABAJO CON EXAMEN EXTERNO, SOLO REGISTRE LOS DATOS", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    Public Sub Nopacientetres()
        MsgBox("EL EXAMEN AUN NO HA SIDO REGISTRADO", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    Public Sub Nodiagnostico()
        MsgBox("NO SE HA SELECCIONADO EL DIAGNOSTICO", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Nocierre()
        MsgBox("EL USUARIO NO ESTA AUTORIZADO PARA CERRAR LA CAJA", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Cerrado()
        MsgBox("LA CAJA YA FUE CERRADA", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Nocobrado()
        MsgBox("SE HA DETECTADO QUE NO SE HA INGRESADO EL COBRO" & vbCrLf & _
               "POR FAVOR REALICE EL REGISTRO DEL COBRO", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Odtanula()
        MsgBox("NUMERO DE DOCUMENTO FUE ANULADO", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Entregado()
        MsgBox("LA ORDEN DE TRABAJO NO TIENE SALDO PENDIENTE Y YA FUE ENTREGADO", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Noanulado()
        MsgBox("EL Nº DE ORDEN DE TRABAJO NO PERTENECE AL PACIENTE Y/O NO ESTA ANULADA" & vbCrLf & vbCrLf &
               "POR FAVOR VERIFICAR EL NUMERO A INGRESAR", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Rangolconta()
        MsgBox("LA MEDIDA ESTA FUERA DE RANGO", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Altumal()
        ' The range 11 to 20 appears only in this text, so a change to the allowed heights needs
        ' this wording updated to match the check that enforces it.
        MsgBox("EL VALOR DE LAS ALTURAS DEBE ESTAR ENTRE 11 Y 20", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Validmediarx()
        MsgBox("FALTA EL SIGNO EN LA MEDIDA", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Nocredito()
        MsgBox("ERROR:" & vbCrLf & vbCrLf &
               "LA ORDEN DE TRABAJO NO TIENE SALDO PENDIENTE", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Mailsend()
        MsgBox("LA NOTIFICACION FUE ENVIADA POR CORREO", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    Public Sub Msghello()
        MsgBox("HELLO WORLD - EL SISTEMA ESTA LISTO PARA COMENZAR", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    Public Sub Noordensoli()
        MsgBox("NO SE ENCONTRARON COINCIDENCIAS DE LA BUSQUEDA", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Duplirol()
        MsgBox("EL ROL DEL TRABAJADOR YA FUE REALIZADO", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Fecterapia()
        MsgBox("AUN NO SE HA SELECCIONADO LA PROXIMA FECHA DE LA TERAPIA", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Openusr()
        ' Shown when the entered user already has an open session; how an open session is detected
        ' is outside this Sub.
        MsgBox("NO SE PUEDE INGRESAR, EL USUARIO INGRESADO ESTA ABIERTO EN OTRA SECCION.", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Codescu()
        MsgBox("EL CODIGO DE ARMAZON YA SE ENCUENTRA EN DESCUENTO", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Nomoptica()
        MsgBox("NO SE HA REGISTRADO EL NOMBRE DE LA OPTICA DEL EXAMEN EXTERNO.", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Noventaconsumidor()
        MsgBox("ARMAZONES NO SE DEBEN VENDER POR CONSUMIDOR FINAL" & vbCrLf &
               "SE DEBE REGISTRAR DATOS DEL CLIENTE", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Noautorizado()
        MsgBox("LA FACTURA NO FUE AUTORIZADA", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub NoMail()
        MsgBox("NO EXISTE CORREO ELECTRONICO REGISTRADO.", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub Cedulmal()
        ' Tells the user either to type the ID number again or to move on to the next field;
        ' neither action is taken here.
        MsgBox("EL NUMERO DE CEDULA NO ENCONTRADA.  POR FAVOR INGRESE NUEVAMENTE O PASE AL SIGUIENTE CASILLLERO", MsgBoxStyle.Critical, Titulos & " - Informa")
    End Sub
    Public Sub facelecsi()
        MsgBox("EL DOCUMENTO ELECTRONICO HA SIDO REALIZADO", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    Public Sub rideelecsi()
        MsgBox("EL COMPROBANTE ELECTRONICO HA SIDO REALIZADO", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    Public Sub enviomail()
        MsgBox("EL DOCUMENTO HA SIDO ENVIADO AL CORREO ELECTRONICO SATISFACTORIAMENTE", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    Public Sub Marcasodt()
        MsgBox("SE HA DETECTADO QUE EL CODIGO PERTENECE A VARIAS MARCAS. POR FAVOR SELECCIONE LA MARCA REQUERIDA", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    Public Sub TranferKardex()
        MsgBox("LA TRANSFERENCIA SE HA REALIZADO SATISFACTORIAMENTE", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    Public Sub CrearKardex()
        ' The text promises that pressing OK creates the code automatically, but this Sub only
        ' shows the box; the creation has to follow in the caller once MsgBox returns, and with
        ' only an OK button the user cannot decline.
        MsgBox("EL CODIGO A TRANSFERIR NO ESTA REGISTRADO EN EL LOCAL A INGRESAR, AL PRESIONAR EL BOTON « OK », SE PROCEDERA A CREAR AUTOMATICAMENTE EL CODIGO.", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
    Public Sub ActualizarSystema()
        ' Because the box blocks, the caller's update work cannot begin until the user presses OK,
        ' which gives the warning time to be read first.
        MsgBox("EL SISTEMA SE ACTUALIZARA, ESTE PROCESO DURARA ALGUNOS MINUTOS, POR FAVOR NO APAGUE SU COMPUTADOR", MsgBoxStyle.Information, Titulos & " - Informa")
    End Sub
End Module
