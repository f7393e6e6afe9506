' Handles the measurement boxes of the lens-order form. It filters keystrokes in the numeric
' boxes, moves focus from box to box on Enter, and loads or saves the frame and fitting
' measurements for one order. The BtnEspejo button works in two steps chosen by its caption. The
' first click looks up the order's client code, reads a matching text file line by line and fills
' the boxes by line prefix. The second click writes every box to the order's measurement row and
' locks the boxes. Both steps open the shared connection with Wikonex, close it with Wikclose, and
' need caporden to already hold the order number.
#Region "IMPORTS"

Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

#End Region

Partial Public Class FrmPedirLunas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Accepts only digits, '.', ',', Backspace (Chr(8)) and Enter (Chr(13)). Any other key calls
    ''' Numeros and is replaced by Chr(0), so it is not inserted and also fails the separator check
    ''' below. Enter is marked handled and moves focus to TxtHbox, the next box in the chain.
    ''' </summary>
    Private Sub TxtPuente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPuente.KeyPress

        If (InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0) Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtHbox.Focus()
        End If
        ' Either separator, '.' (46) or ',' (44), triggers a rewrite. The trimmed box text gets a
        ' '.' appended whichever separator was typed; Mid with the full length copies the whole
        ' string, so '12' becomes '12.'. The queued Backspace and End keys act on the focused box
        ' after this handler returns.
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtPuente.Text.Trim
            longinum = Len(capnumer)
            TxtPuente.Clear()
            TxtPuente.Text = Mid(capnumer, 1, longinum) + "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            ' capnumer and longinum are form-level scratch fields used by every box's handler, so
            ' they are cleared after each use.
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub


    ''' <summary>
    ''' Runs on both focus and click and selects the whole value, so the next keystroke replaces it
    ''' instead of adding to it.
    ''' </summary>
    Private Sub TxtHbox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtHbox.GotFocus, TxtHbox.Click
        'Seleccionar el texto al obtener el foco
        TxtHbox.SelectionStart = 0
        TxtHbox.SelectionLength = TxtHbox.TextLength
    End Sub

    ''' <summary>
    ''' Same filter and separator rewrite as TxtPuente; Enter moves on to TxtVbox.
    ''' </summary>
    Private Sub TxtHbox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtHbox.KeyPress


        If (InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0) Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtVbox.Focus()
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtHbox.Text.Trim
            longinum = Len(capnumer)
            TxtHbox.Clear()
            TxtHbox.Text = Mid(capnumer, 1, longinum) + "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtVbox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtVbox.GotFocus, TxtVbox.Click
        'Seleccionar el texto al obtener el foco
        TxtVbox.SelectionStart = 0
        TxtVbox.SelectionLength = TxtVbox.TextLength
    End Sub

    ''' <summary>
    ''' Same filter and separator rewrite; Enter moves on to TxtDiam.
    ''' </summary>
    Private Sub TxtVbox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtVbox.KeyPress


        If (InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0) Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtDiam.Focus()
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtVbox.Text.Trim
            longinum = Len(capnumer)
            TxtVbox.Clear()
            TxtVbox.Text = Mid(capnumer, 1, longinum) + "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtDiam_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDiam.GotFocus, TxtDiam.Click
        'Seleccionar el texto al obtener el foco
        TxtDiam.SelectionStart = 0
        TxtDiam.SelectionLength = TxtDiam.TextLength
    End Sub

    ''' <summary>
    ''' Same filter and separator rewrite; Enter moves on to TxtPano.
    ''' </summary>
    Private Sub TxtDiam_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDiam.KeyPress


        If (InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0) Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtPano.Focus()
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtDiam.Text.Trim
            longinum = Len(capnumer)
            TxtDiam.Clear()
            TxtDiam.Text = Mid(capnumer, 1, longinum) + "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtPano_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPano.GotFocus, TxtPano.Click
        'Seleccionar el texto al obtener el foco
        TxtPano.SelectionStart = 0
        TxtPano.SelectionLength = TxtPano.TextLength
    End Sub

    ''' <summary>
    ''' Same filter and separator rewrite; Enter moves on to TxtPanto.
    ''' </summary>
    Private Sub TxtPano_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPano.KeyPress


        If (InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0) Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtPanto.Focus()
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtPano.Text.Trim
            longinum = Len(capnumer)
            TxtPano.Clear()
            TxtPano.Text = Mid(capnumer, 1, longinum) + "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtPanto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPanto.GotFocus, TxtPanto.Click
        'Seleccionar el texto al obtener el foco
        TxtPanto.SelectionStart = 0
        TxtPanto.SelectionLength = TxtPanto.TextLength
    End Sub

    ''' <summary>
    ''' Same filter and separator rewrite; Enter moves on to TxtVertice.
    ''' </summary>
    Private Sub TxtPanto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPanto.KeyPress


        If (InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0) Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtVertice.Focus()
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtPanto.Text.Trim
            longinum = Len(capnumer)
            TxtPanto.Clear()
            TxtPanto.Text = Mid(capnumer, 1, longinum) + "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtVertice_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtVertice.GotFocus, TxtVertice.Click
        'Seleccionar el texto al obtener el foco
        TxtVertice.SelectionStart = 0
        TxtVertice.SelectionLength = TxtVertice.TextLength
    End Sub

    ''' <summary>
    ''' Same filter and separator rewrite; Enter moves on to TxtEspejo.
    ''' </summary>
    Private Sub TxtVertice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtVertice.KeyPress


        If (InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0) Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtEspejo.Focus()
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtVertice.Text.Trim
            longinum = Len(capnumer)
            TxtVertice.Clear()
            TxtVertice.Text = Mid(capnumer, 1, longinum) + "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtEspejo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEspejo.GotFocus, TxtEspejo.Click
        'Seleccionar el texto al obtener el foco
        TxtEspejo.SelectionStart = 0
        TxtEspejo.SelectionLength = TxtEspejo.TextLength
    End Sub

    ''' <summary>
    ''' Last box in the chain: Enter moves focus to BtnModiPro instead of another box.
    ''' </summary>
    Private Sub TxtEspejo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtEspejo.KeyPress


        If (InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0) Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            BtnModiPro.Focus()
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtEspejo.Text.Trim
            longinum = Len(capnumer)
            TxtEspejo.Clear()
            TxtEspejo.Text = Mid(capnumer, 1, longinum) + "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' The caption decides the action and is changed only at the end of a successful step. A failed
    ''' load therefore leaves 'CARGAR DATOS' for a retry, and a failed save leaves 'ACEPTAR DATOS'.
    ''' A caption matching neither text does nothing.
    ''' </summary>
    Private Sub BtnEspejo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnEspejo.Click

        ' Every box is emptied first because several parsers below append character by character
        ' to the current text. Leftover values from an earlier load would otherwise be joined to
        ' the new ones.
        If BtnEspejo.Text.Trim = "CARGAR DATOS" Then
            textespejo = String.Empty
            pacyespejo = String.Empty
            TxtNasceder.Clear()
            TxtNasceizq.Clear()
            TxtNasleder.Clear()
            TxtNasleizq.Clear()
            TxtAltmder.Clear()
            TxtAltcder.Clear()
            TxtAltmizq.Clear()
            TxtAltcizq.Clear()
            TxtInterce.Clear()
            TxtInterle.Clear()
            TxtPuente.Clear()
            TxtHbox.Clear()
            TxtVbox.Clear()
            TxtDiam.Clear()
            TxtPano.Clear()
            TxtPanto.Clear()
            TxtVertice.Clear()
            TxtEspejo.Clear()

            Try
                Wikonex()
                textespejo = "SELECT ordcodcli, ordnum FROM dbo.tbdsOrdTrabajo WHERE ordnum=@ordnum"
                cmdespejo = Nothing
                cmdespejo = New SqlCommand(textespejo, mainframe)
                cmdespejo.Parameters.AddWithValue("@ordnum", caporden.Trim)
                lectorespejo = cmdespejo.ExecuteReader
                ' If no order matches caporden, Read returns False and reading ordcodcli throws.
                ' The Catch then shows the message and leaves before any file is opened.
                lectorespejo.Read()
                pacyespejo = lectorespejo.Item("ordcodcli")
                lectorespejo.Close()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
                Exit Sub
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try


            'ABRIR EL ARCHIVO Y PROCESARLO
            archivo = String.Empty
            ' Only client codes starting with PC produce a file name. For example, the code
            ' "PC-123456" gives "_PC_123456.txt", skipping the third character. For any other code
            ' no file is read.
            If Mid(pacyespejo.Trim, 1, 2) = "PC" Then
                archivo = "_PC_" & Mid(pacyespejo.Trim, 4, 6) & ".txt"
            Else
                Exit Sub
            End If

            ' Apunt is the file number shared by FileOpen, EOF, LineInput and FileClose. The path
            ' is Rutashamir() followed by the built name. This call sits before the Try, so the
            ' Catch below does not handle an exception raised while opening.
            FileOpen(Apunt, Rutashamir() & archivo.Trim, OpenMode.Input, OpenAccess.Read)
            Try
            Do While Not EOF(Apunt)
                Texto = LineInput(Apunt) 'Leo la linea del archivo
                ' Each line goes through the Lineas control, and every check reads
                ' Lineas.Text.Trim, so leading and trailing spaces never affect a prefix match.
                ' The checks are separate Ifs rather than ElseIf. SEGDHT and SEGHT still do not
                ' collide, because their first five characters differ.
                Lineas.Text = Texto.Trim
                'Cabeceras
                'NPD 31" ";" Distancia Nasal Ojo derecho
                'IPD 31      ";"32.0 Distancia Nasal Ojo izquierdo
                'PD 63 32 Distancia Nasal promedio
                If Mid(Lineas.Text.Trim, 1, 3) = "IPD" Then
                    ' Paired value: from column 5, each character before the first ';' is appended
                    ' to TxtNasleder, and everything after it goes to TxtNasleizq. 'IPD 31;32.0'
                    ' gives '31' and '32.0'. Trimming before each append drops inner spaces except
                    ' one right before the ';'. With no ';', the whole tail lands in the first
                    ' box.
                    sep = String.Empty
                    logespe = 0
                    logespe = Len(Lineas.Text.Trim)
                    For i As Integer = 5 To logespe
                        sep = Mid(Lineas.Text.Trim, i, 1)
                        If sep <> ";" Then ' Pedimos a la funcion Mid que nos regrese en este caso un caracter
                            TxtNasleder.Text = TxtNasleder.Text.Trim + sep
                        Else
                            ' The length logespe is larger than what remains after i; Mid allows
                            ' this and returns the rest of the line.
                            TxtNasleizq.Text = Mid(Lineas.Text.Trim, i + 1, logespe)
                            Exit For
                        End If
                    Next
                End If
                'NPD 31" ";" Distancia Nasal Ojo derecho
                'IPD 31      ";"32.0 Distancia Nasal Ojo izquierdo 

                'PD 63 32 Distancia Nasal promedio
                If Mid(Lineas.Text.Trim, 1, 3) = "NPD" Then
                    ' Same split as the IPD line, into TxtNasceder and TxtNasceizq. The sum below
                    ' depends on both boxes being filled here.
                    sep = String.Empty
                    logespe = 0
                    logespe = Len(Lineas.Text.Trim)
                    For i As Integer = 5 To logespe
                        sep = Mid(Lineas.Text.Trim, i, 1)
                        If sep <> ";" Then ' Pedimos a la funcion Mid que nos regrese en este caso un caracter
                            TxtNasceder.Text = TxtNasceder.Text.Trim + sep
                        Else
                            TxtNasceizq.Text = Mid(Lineas.Text.Trim, i + 1, logespe)
                            Exit For
                        End If
                    Next
                    ' The total is the sum of the two values read from the NPD line. For example,
                    ' 31 and 32.0 give 63. A value that Double.Parse cannot read throws here,
                    ' and the load stops with a message.
                    TxtInterce.Text = Puntos(Double.Parse(Puntos2(TxtNasceder.Text.Trim)) + Double.Parse(Puntos2(TxtNasceizq.Text.Trim)))
                End If
                'SEGDHT 26" ";" SEGHT 35"
                'SEGDHT 77 2 SEGHT 82 -8
                If Mid(Lineas.Text.Trim, 1, 6) = "SEGDHT" Then
                    ' SEGDHT values start at column 8, past the six-letter prefix and one
                    ' separator, and split at ';' into TxtAltmder and TxtAltmizq.
                    sep = String.Empty
                    logespe = 0
                    logespe = Len(Lineas.Text.Trim)
                    For i As Integer = 8 To logespe
                        sep = Mid(Lineas.Text.Trim, i, 1)
                        If sep <> ";" Then ' Pedimos a la funcion Mid que nos regrese en este caso un caracter
                            TxtAltmder.Text = TxtAltmder.Text.Trim + sep
                        Else
                            TxtAltmizq.Text = Mid(Lineas.Text.Trim, i + 1, logespe)
                            Exit For
                        End If
                    Next
                End If

                If Mid(Lineas.Text.Trim, 1, 5) = "SEGHT" Then
                    ' SEGHT values start at column 7, past the five-letter prefix and one
                    ' separator, and split at ';' into TxtAltcder and TxtAltcizq.
                    sep = String.Empty
                    logespe = 0
                    logespe = Len(Lineas.Text.Trim)
                    For i As Integer = 7 To logespe
                        sep = Mid(Lineas.Text.Trim, i, 1)
                        If sep <> ";" Then ' Pedimos a la funcion Mid que nos regrese en este caso un caracter
                            TxtAltcder.Text = TxtAltcder.Text.Trim + sep
                        Else
                            TxtAltcizq.Text = Mid(Lineas.Text.Trim, i + 1, logespe)
                            Exit For
                        End If
                    Next
                End If
                'Obtener la intercantal 13mm _TPD 13 mm
                If Mid(Lineas.Text.Trim, 1, 4) = "_TPD" Then
                    ' Single-value lines copy everything after a fixed offset. '_TPD 13 mm' yields
                    ' '13 mm', units included, since nothing strips them.
                    logespe = 0
                    logespe = Len(Lineas.Text.Trim)
                    TxtInterle.Text = Mid(Lineas.Text.Trim, 6, logespe)
                End If
                'Puente
                If Mid(Lineas.Text.Trim, 1, 3) = "DBL" Then
                    ' DBL value starts at column 5 and is copied to the end of the line without
                    ' splitting.
                    logespe = 0
                    logespe = Len(Lineas.Text.Trim)
                    TxtPuente.Text = Mid(Lineas.Text.Trim, 5, logespe)
                End If
                ' Obtener el HBOX
                If Mid(Lineas.Text.Trim, 1, 4) = "HBOX" Then
                    ' HBOX keeps only the part before the first ';', starting at column 6, and
                    ' discards any second value. This differs from the paired lines above. 'HBOX
                    ' 50.2;50.4' gives '50.2'.
                    sep = String.Empty
                    logespe = 0
                    logespe = Len(Lineas.Text.Trim)
                    For i As Integer = 6 To logespe
                        sep = Mid(Lineas.Text.Trim, i, 1)
                        If sep = ";" Then
                            Exit For
                        End If
                        TxtHbox.Text = TxtHbox.Text.Trim + sep
                    Next
                End If
                ' Obtener el VBOX
                If Mid(Lineas.Text.Trim, 1, 4) = "VBOX" Then
                    ' Same rule as HBOX: column 6 up to the first ';', into TxtVbox.
                    sep = String.Empty
                    logespe = 0
                    logespe = Len(Lineas.Text.Trim)
                    For i As Integer = 6 To logespe
                        sep = Mid(Lineas.Text.Trim, i, 1)
                        If sep = ";" Then
                            Exit For
                        End If
                        TxtVbox.Text = TxtVbox.Text.Trim + sep
                    Next
                End If
                If Mid(Lineas.Text.Trim, 1, 3) = "FED" Then
                    ' Same rule starting at column 5 for the three-letter prefix, into TxtDiam.
                    sep = String.Empty
                    logespe = 0
                    logespe = Len(Lineas.Text.Trim)
                    For i As Integer = 5 To logespe
                        sep = Mid(Lineas.Text.Trim, i, 1)
                        If sep = ";" Then
                            Exit For
                        End If
                        TxtDiam.Text = TxtDiam.Text.Trim + sep
                    Next
                End If
                If Mid(Lineas.Text.Trim, 1, 5) = "ZTILT" Then
                    ' ZTILT and PANTO both start their value at column 7, one past the five-letter
                    ' prefix and its separator.
                    logespe = 0
                    logespe = Len(Lineas.Text.Trim)
                    TxtPano.Text = Mid(Lineas.Text.Trim, 7, logespe)
                End If
                If Mid(Lineas.Text.Trim, 1, 5) = "PANTO" Then
                    logespe = 0
                    logespe = Len(Lineas.Text.Trim)
                    TxtPanto.Text = Mid(Lineas.Text.Trim, 7, logespe)
                End If
                'BVD OD y OI
                If Mid(Lineas.Text.Trim, 1, 3) = "BVD" Then
                    ' The whole tail from column 5 is kept as one text, so a line with two values
                    ' such as 'BVD 12;12' puts '12;12' in TxtVertice.
                    logespe = 0
                    logespe = Len(Lineas.Text.Trim)
                    TxtVertice.Text = Mid(Lineas.Text.Trim, 5, logespe)
                End If
                'Diametro Espejo
                If Mid(Lineas.Text.Trim, 1, 4) = "_DFM" Then
                    ' _DFM value starts at column 6, past the four-character prefix and one
                    ' separator.
                    logespe = 0
                    logespe = Len(Lineas.Text.Trim)
                    TxtEspejo.Text = Mid(Lineas.Text.Trim, 6, logespe)
                End If

            Loop
            Catch ex As Exception
                ' After a parse error the caption stays 'CARGAR DATOS' and boxes filled before the
                ' error keep their values. A repeated click clears them and reads the file from
                ' the start.
                MessageBox.Show(ex.Message)
                Exit Sub
            Finally
                ' FileClose runs on both paths, so Apunt is released before the next load opens it
                ' again.
                FileClose(Apunt)
            End Try
            ' The two SEGDHT values are copied into the form-level fields mpodalt and mpoialt only
            ' when the whole file was read without error.
            mpodalt = TxtAltmder.Text.Trim
            mpoialt = TxtAltmizq.Text.Trim
            BtnEspejo.Text = "ACEPTAR DATOS"

        ElseIf BtnEspejo.Text.Trim = "ACEPTAR DATOS" Then

            Try

                Wikonex()
                textexamen = String.Empty
                ' Every value is sent as trimmed text, exactly as loaded or typed, including any
                ' units or ';'. The row is chosen by matching odtmednum to caporden.
                ' ExecuteNonQuery matching no row does not throw, so that case still reports
                ' success.
                textexamen = "UPDATE tbdsOrdMedidas SET 
                    odtmednasleder=@nasleder, 
                    odtmednasceder=@nasceder,
                    odtmedaltmder=@altmder,
                    odtmedaltcder=@altcder,
                    odtmednasleizq=@nasleizq,
                    odtmednasceizq=@nasceizq,
                    odtmedaltmizq=@altmizq,
                    odtmedaltcizq=@altcizq,
                    odtmedinterle=@interle,
                    odtmedinterce=@interce,
                    odtmedpuente=@puente,
                    odtmedhbox=@hbox,
                    odtmedvbox=@vbox,
                    odtmeddiam=@diam,
                    odtmedpano=@pano,
                    odtmedpanto=@panto,
                    odtmedvertice=@vertice,
                    odtmedespejo=@espejo
                    WHERE odtmednum=@orden"
                cmdexamen = Nothing
                cmdexamen = New SqlCommand(textexamen, mainframe)
                cmdexamen.Parameters.AddWithValue("@nasleder", TxtNasleder.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@nasceder", TxtNasceder.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@altmder", TxtAltmder.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@altcder", TxtAltcder.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@nasleizq", TxtNasleizq.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@nasceizq", TxtNasceizq.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@altmizq", TxtAltmizq.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@altcizq", TxtAltcizq.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@interle", TxtInterle.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@interce", TxtInterce.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@puente", TxtPuente.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@hbox", TxtHbox.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@vbox", TxtVbox.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@diam", TxtDiam.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@pano", TxtPano.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@panto", TxtPanto.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@vertice", TxtVertice.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@espejo", TxtEspejo.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@orden", caporden.Trim)
                cmdexamen.ExecuteNonQuery()

                ' The boxes are locked and the caption reset only after ExecuteNonQuery returns.
                ' If the update throws, the Catch skips these lines, so the boxes stay editable
                ' and saving can be retried.
                MdlMessage.Modificado()

                TxtNasceder.ReadOnly = True
                TxtNasceizq.ReadOnly = True
                TxtNasleder.ReadOnly = True
                TxtNasleizq.ReadOnly = True
                TxtAltmder.ReadOnly = True
                TxtAltcder.ReadOnly = True
                TxtAltmizq.ReadOnly = True
                TxtAltcizq.ReadOnly = True
                TxtInterce.ReadOnly = True
                TxtInterle.ReadOnly = True
                TxtPuente.ReadOnly = True
                TxtHbox.ReadOnly = True
                TxtVbox.ReadOnly = True
                TxtDiam.ReadOnly = True
                TxtPano.ReadOnly = True
                TxtPanto.ReadOnly = True
                TxtVertice.ReadOnly = True
                TxtEspejo.ReadOnly = True

                BtnEspejo.Text = "CARGAR DATOS"


            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try


        End If

    End Sub

    ''' <summary>
    ''' Selects the whole value on focus or click, like the measurement boxes.
    ''' </summary>
    Private Sub TxtBesf_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBesf.GotFocus, TxtBesf.Click
        'Seleccionar el texto al obtener el foco
        TxtBesf.SelectionStart = 0
        TxtBesf.SelectionLength = TxtBesf.TextLength
    End Sub

    ''' <summary>
    ''' Unlike the measurement boxes, this filter allows '+' and '-' but no comma, and it has no
    ''' separator rewrite. Enter enables BtnBusCam before moving focus to TxtBcyl.
    ''' </summary>
    Private Sub TxtBesf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBesf.KeyPress

        If (InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0) Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            BtnBusCam.Enabled = True
            TxtBcyl.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Selects the whole value on focus or click, so typing replaces it.
    ''' </summary>
    Private Sub TxtBcyl_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBcyl.GotFocus, TxtBcyl.Click
        'Seleccionar el texto al obtener el foco
        TxtBcyl.SelectionStart = 0
        TxtBcyl.SelectionLength = TxtBcyl.TextLength
    End Sub

End Class
