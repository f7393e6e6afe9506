''' <summary>
''' Central source of fixed UI values: form size, title strings, a branch label, a city label, the
''' current date, and hard-coded folder and image paths used across the forms. Each function assigns
''' a literal to a variable and returns it, so every call gives the same value except Fechactual.
''' </summary>
Module mdlFormularios
    'ACCESO A LAS ALTURAS Y ANCHOS DE FORMULARIOS
    Dim alto As Integer
    Dim ancho As Integer
    ''' <summary>
    ''' Declared without As, so this and the other functions here return Object; callers receive a
    ''' boxed Integer or String.
    ''' </summary>
    Public Function Altura()
        alto = 670
        Return alto
    End Function
    Public Function Anchura()
        ancho = 1150
        Return ancho
    End Function
    'TITULOS DEL SOFTWARE Y LA EMPRESA
    Dim titulo As String
    Dim tituloempresa As String
    Public Function Titulos()
        titulo = "« DALTEVIA.SOFTWARE » "
        Return titulo
    End Function
    Public Function Titulodos()
        tituloempresa = "NUEVA MIRADA"
        Return tituloempresa
    End Function
    Dim codelocal As String
    Public Function Codigoprise()
        ' Joins the company title and a branch code in one display string, repeating the text
        ' Titulodos returns.
        codelocal = "NUEVA MIRADA / PR.30017"
        Return codelocal
    End Function
    'FONDO DE LOS FORMULARIOS
    Dim fondoraiz As String
    Dim fondobase As String
    Dim fondologo As String
    Dim pathphotos As String
    Dim pathphotosodt As String
    Dim fondologemp As String
    Dim pathelectronicafiles As String
    ''' <summary>
    ''' Folder paths end with a backslash so callers can append file names directly.
    ''' </summary>
    Public Function Raiz()
        fondoraiz = "C:\Brirovan Team\CalroTec\Zenveza.Look\Resources\IconosyFondos\"
        Return fondoraiz
    End Function
    Public Function Base()
        fondobase = "C:\Brirovan Team\CalroTec\Zenveza.Look\Resources\IconosyFondos\bases.jpg"
        Return fondobase
    End Function
    Public Function Logotipo()
        fondologo = "C:\Brirovan Team\CalroTec\Zenveza.Look\Resources\IconosyFondos\LogoPrin.png"
        Return fondologo
    End Function
    ''' <summary>
    ''' Returns the icon path for error messages; Imgok returns the one for success tips.
    ''' </summary>
    Public Function Imgbad()
        pathdirimg1 = "C:\Brirovan Team\CalroTec\Zenveza.Look\Resources\IconosyFondos\Critical.png"
        Return pathdirimg1
    End Function
    Public Function Imgok()
        pathdirimg2 = "C:\Brirovan Team\CalroTec\Zenveza.Look\Resources\IconosyFondos\Tips.png"
        Return pathdirimg2
    End Function
    ''' <summary>
    ''' Points to a folder outside the Zenveza.Look tree, the same shared folder Rutaphotos uses.
    ''' </summary>
    Public Function Mainpathimg()
        pathmainimg = "C:\Brirovan Team\CalroTec\ResourceBox\Imagenes\"
        Return pathmainimg
    End Function
    Public Function Filesxml()
        pathfilesxml = "C:\Brirovan Team\CalroTec\Zenveza.Look\rptXml\"
        Return pathfilesxml
    End Function
    Public Function AlertaexamenS()
        pathalerS = "C:\Brirovan Team\CalroTec\Zenveza.Look\Resources\IconosyFondos\Rx-S.png"
        Return pathalerS
    End Function
    Public Function AlertaexamenN()
        pathalerN = "C:\Brirovan Team\CalroTec\Zenveza.Look\Resources\IconosyFondos\Rx-N.png"
        Return pathalerN
    End Function
    Public Function Saludos()
        pathsaludos = "C:\Brirovan Team\CalroTec\Zenveza.Look\Resources\Saludos\"
        Return pathsaludos
    End Function
    Public Function Fechactual()
        ' Formatted at call time using the long date pattern of the current culture, so the text
        ' changes with the day and with regional settings.
        fechadehoy = FormatDateTime(Now, DateFormat.LongDate)
        Return fechadehoy
    End Function
    Public Function Localcity()
        localcitys = "PUYO - ECUADOR"
        Return localcitys
    End Function
    Public Function ElectronicaMail()
        pathelectronica = "C:\Brirovan Team\CalroTec\Zenveza.Look\docXml\"
        Return pathelectronica
    End Function
    Public Function ElectronicaFiles()
        pathelectronicafiles = "C:\Brirovan Team\CalroTec\Zenveza.Look\FoldElec\"
        Return pathelectronicafiles
    End Function
    Public Function Rutashamir()
        ' Unlike the other folders, this one sits directly at the drive root.
        pathshamir = "C:\PDFs\"
        Return pathshamir
    End Function
    Public Function Rutaphotos()
        pathphotos = "C:\Brirovan Team\CalroTec\ResourceBox\Fotos\"
        Return pathphotos
    End Function
    Public Function Logoodt()
        pathphotosodt = "C:\Brirovan Team\CalroTec\Zenveza.Look\Resources\IconosyFondos\LogoPrin3.png"
        Return pathphotosodt
    End Function
    Public Function Logoempresa()
        fondologemp = "C:\Brirovan Team\CalroTec\Zenveza.Look\Resources\IconosyFondos\LogoPrin1.png"
        Return fondologemp
    End Function
End Module
