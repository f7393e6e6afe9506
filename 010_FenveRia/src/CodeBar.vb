' Renders a code as a barcode PNG file. It reads the image folder for the current company from a
' config file, loads a font file from DatosBasMovil.Direc into a private collection, draws the
' asterisk-wrapped code in black on a 300x70 white bitmap and saves it as the trimmed code plus
' ".png". DatosBasMovil.Direc and CoMun must be set before the call. The PictureBox only holds the
' bitmap, and the Finally block disposes it with the font and font collection.
Imports System.Drawing.Text
Imports System.Drawing
Imports System
Imports System.Windows.Forms
Module CodeBar
    Sub GenerarCodeBar(CodigoToGenerate As String)
        Dim Fuente As Font
        Dim pic = New PictureBox()
        Dim FuenteC39 As String = "c39hrp36dltt.ttf"
        Dim PrefijoAsterisco As String = "*"
        Dim CadenaCodigo As String = PrefijoAsterisco & Trim(CodigoToGenerate.ToString) & PrefijoAsterisco
        Dim RutaImagenes As String = "c:\inetpub\wwwroot\Fotos\CODEBARCLIENTS"
        Dim MyFileConfig As New WelraNex.NSFile
        ' The config path is built from the data folder and company code, for example Direc
        ' "C:\App" and CoMun "01" give "C:\App\cfm0101.nsd".
        Call MyFileConfig.OpenFile((DatosBasMovil.Direc & "\cfm01" & DatosBasMovil.CoMun & ".nsd"), DatosBasMovil.Direc)
        MyFileConfig.Filter("empresa = " & DatosBasMovil.CoMun)
        If MyFileConfig.RecordCount > 0 Then
            MyFileConfig.MoveFirst()
            ' An empty trimmed value is not greater than a single space, so a blank setting keeps
            ' the default folder.
            If Trim(MyFileConfig.Fields("ruta imagen")) > " " Then
                RutaImagenes = Trim(MyFileConfig.Fields("ruta imagen"))

            End If
        End If
        MyFileConfig.CloseDB()
        Dim Ruta As String = DatosBasMovil.Direc & "\" & FuenteC39
        ' An empty code leaves only after the config was read, and before any font or bitmap
        ' exists.
        If CodigoToGenerate.ToString = String.Empty Then
            pic.Dispose()
            Exit Sub
        End If

        Dim fontC As New System.Drawing.Text.PrivateFontCollection()
        Try
            fontC.AddFontFile(Ruta) 'Añado la fuente al fichero
            Dim ffC As FontFamily = fontC.Families(0) 'Recupero la fuente añadida
            Fuente = New System.Drawing.Font(ffC, 36)      ' Creamos nueva fuente de FuenteC39

            If Not Fuente Is Nothing Then

                ' A new bitmap starts transparent, so the white fill below gives the barcode its
                ' background.
                pic.Image = New Bitmap(300, 70)              ' Creamos bitmap donde dibujar
                Dim newimage = pic.Image
                Dim newGraphics As Graphics               ' Creamos nuevo control grafico

                newGraphics = Graphics.FromImage(newimage)
                Using newGraphics
                    With newGraphics
                        'en verdad es quito manchas o la hoja esta durty
                        Dim puntoaImprimir As New PointF(2, 2)
                        Using newBrush As New SolidBrush(Color.White), newBrush2 As New SolidBrush(Color.Black)
                            .FillRectangle(newBrush, 0, 0, 300, 70)
                            .DrawString(FormatoCodigoBarras(CadenaCodigo), Fuente, newBrush2, puntoaImprimir)
                            ' Dir returns an empty string when the folder is missing. Exit Sub
                            ' here still runs the Finally block.
                            If Dir(RutaImagenes, vbDirectory) = "" Then
                                MsgBox("Compruebe la configuración. La ruta para almacenar las imágenes de los códigos de barras no es correcta", vbOKOnly, Nothing)
                                Exit Sub
                            Else
                                newimage.Save((RutaImagenes & "\" & Trim(CodigoToGenerate.ToString) & ".png"), System.Drawing.Imaging.ImageFormat.Png)

                            End If
                        End Using
                    End With
                End Using
            End If
        Finally
            If Fuente IsNot Nothing Then Fuente.Dispose()
            fontC.Dispose()
            If pic.Image IsNot Nothing Then pic.Image.Dispose()
            pic.Dispose()
        End Try

    End Sub
    Public Function FormatoCodigoBarras(ByVal code As String) As String
        Return String.Format("{0}", code)
    End Function
End Module
