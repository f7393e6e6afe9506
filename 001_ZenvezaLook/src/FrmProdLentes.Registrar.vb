' Saves a new lens product from the form's fields in one SQL Server transaction. It first builds a
' dotted base code from the provider, design, material, color and one or two protection choices.
' It then reserves the next sequence number for that base code in tbdsProLenCodes and appends it.
' In the same transaction it records the name if it is new and reads the next product id. It then
' calls sp_productosC, sp_lenmed, sp_lencostos and sp_lenstok in that order, all keyed by the
' final code, and commits them together; a blank index or any exception rolls the work back.
Imports System.Data.Sql
Imports System.Data.SqlClient
Partial Public Class FrmProdLentes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole save on the UI thread. Form-level fields such as codprov, cmdlentes,
    ''' lectorlente and signos serve as scratch state and are overwritten here, so after the call
    ''' they hold this save's values.
    ''' </summary>
    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        ' Disabling the three buttons first stops a second click from starting an overlapping save
        ' while this handler holds the transaction. Only the blank-index exit and the Catch turn
        ' BtnAceptar back on.
        BtnAceptar.Enabled = False
        BtnNuevo.Enabled = False
        BtnSalir.Enabled = False

        ' Each code part must be cleared first because each Select Case assigns only on a match.
        ' Without this, a letter left from the previous save would survive an unmatched choice.
        codprov = String.Empty
        coddis = String.Empty
        codmat = String.Empty
        codcol = String.Empty
        codprot = String.Empty
        codprot2 = String.Empty

        ' Provider names must match exactly after trimming to get their letter. Any other text,
        ' including a blank, falls back to L below.
        Select Case CmbProve.Text.Trim
            Case "ARDY DISTRIBUCIONES"
                codprov = "A"
            Case "ELENS"
                codprov = "E"
            Case "OPTEC"
                codprov = "O"
            Case "IMPORTVISION"
                codprov = "I"
            Case "ANBLICK"
                codprov = "B"
        End Select
        If codprov.Trim Is String.Empty Then
            codprov = "L"
        End If

        ' An unlisted design gets D, and that includes L. CONTACTO, which has no case of its own.
        Select Case CmbDiseno.Text.Trim
            Case "MONOFOCALES"
                coddis = "M"
            Case "BIFOCALES"
                coddis = "B"
            Case "PROGRESIVOS"
                coddis = "P"
        End Select
        If coddis.Trim Is String.Empty Then
            coddis = "D"
        End If

        ' An unlisted or blank material gets M.
        Select Case CmbMaterial.Text.Trim
            Case "CRISTAL"
                codmat = "L"
            Case "PLASTICO"
                codmat = "S"
            Case "CR-39"
                codmat = "C"
            Case "POLICARBONATO"
                codmat = "P"
            Case "PHOENIX"
                codmat = "X"
            Case "TRIVEX"
                codmat = "T"
        End Select
        If codmat.Trim Is String.Empty Then
            codmat = "M"
        End If

        ' Some colors take two characters, so this segment is one or two letters: GRIS gives G
        ' while GRIS 3 gives G3. An unlisted color gets CL.
        Select Case CmbColorA.Text.Trim
            Case "AZUL"
                codcol = "A"
            Case "BLANCO"
                codcol = "B"
            Case "CAFÉ"
                codcol = "C"
            Case "CAFÉ 3"
                codcol = "C3"
            Case "FOTOSENSIBLE"
                codcol = "F"
            Case "GRIS"
                codcol = "G"
            Case "GRIS 1"
                codcol = "G1"
            Case "GRIS 3"
                codcol = "G3"
            Case "ORO"
                codcol = "O"
            Case "PLATA"
                codcol = "PL"
            Case "ROSADO"
                codcol = "R"
            Case "VERDE"
                codcol = "V"
        End Select
        If codcol.Trim Is String.Empty Then
            codcol = "CL"
        End If

        ' UV410 and UV420 both yield UV4. Two lenses that differ only in that choice therefore
        ' share a base code and are told apart only by the sequence suffix. An unlisted or blank
        ' first protection gives -.
        Select Case CmbProtexA.Text.Trim
            Case "ANTIRAYAS"
                codprot = "AT"
            Case "ANTIRAYAS - 2"
                codprot = "AT2"
            Case "ANTIREFLEJO"
                codprot = "AR"
            Case "CHANGE RX"
                codprot = "CR"
            Case "DURALENS"
                codprot = "D"
            Case "LIFE RX"
                codprot = "LR"
            Case "POLARIZADO"
                codprot = "P"
            Case "POLARIZADO ESPEJADO"
                codprot = "PE"
            Case "SMART BLUE"
                codprot = "SB"
            Case "TINTURADO"
                codprot = "T"
            Case "UV"
                codprot = "UV"
            Case "UV410"
                codprot = "UV4"
            Case "UV420"
                codprot = "UV4"
        End Select
        If codprot.Trim Is String.Empty Then
            codprot = "-"
        End If

        ' The sixth segment exists only when a second protection is typed. For example, ELENS,
        ' PROGRESIVOS, POLICARBONATO, GRIS, ANTIREFLEJO and a blank B give E.P.P.G.AR. With B text
        ' that matches no case, the code becomes E.P.P.G.AR.-.
        If CmbProtexB.Text.Trim <> String.Empty Then
            Select Case CmbProtexB.Text.Trim
                Case "ANTIRAYAS"
                    codprot2 = "AT"
                Case "ANTIRAYAS - 2"
                    codprot2 = "AT2"
                Case "ANTIREFLEJO"
                    codprot2 = "AR"
                Case "CHANGE RX"
                    codprot2 = "CR"
                Case "DURALENS"
                    codprot2 = "D"
                Case "LIFE RX"
                    codprot2 = "LR"
                Case "POLARIZADO"
                    codprot2 = "P"
                Case "POLARIZADO ESPEJADO"
                    codprot2 = "PE"
                Case "SMART BLUE"
                    codprot2 = "SB"
                Case "TINTURADO"
                    codprot2 = "T"
                Case "UV"
                    codprot2 = "UV"
                Case "UV410"
                    codprot2 = "UV4"
                Case "UV420"
                    codprot2 = "UV4"
            End Select
            If codprot2.Trim Is String.Empty Then
                codprot2 = "-"
            End If
            TxtCode.Text = codprov + "." + coddis + "." + codmat + "." + codcol + "." + codprot + "." + codprot2
        Else
            TxtCode.Text = codprov + "." + coddis + "." + codmat + "." + codcol + "." + codprot
        End If

        ' tran starts as Nothing so the Catch can tell whether a transaction was ever begun before
        ' it tries to roll back.
        Dim tran As SqlTransaction = Nothing
        Try
            Wikonex()
            ' Every command below is built on mainframe with tran, so all the reads and writes
            ' form one unit that becomes permanent only at Commit.
            tran = mainframe.BeginTransaction()
            seekcodelen = String.Empty
            ' UPDLOCK with HOLDLOCK keeps the matching code row locked until commit, or the key
            ' range when no row exists yet. Two saves of the same base code therefore cannot both
            ' read the same secuencia and hand out the same suffix.
            findcodelen = "SELECT codigo, secuencia " & _
                    "FROM dbo.tbdsProLenCodes WITH (UPDLOCK, HOLDLOCK) " & _
                    "WHERE codigo=@codigo"
            cmdlentes = Nothing
            cmdlentes = New SqlCommand(findcodelen, mainframe, tran)
            cmdlentes.Parameters.AddWithValue("@codigo", TxtCode.Text.Trim)
            lectorlente = cmdlentes.ExecuteReader
            ' The loop keeps the last row read, which is the only row when codigo is unique. When
            ' there is no row, seekcodelen stays empty and the insert branch runs.
            Do While lectorlente.Read
                seekcodelen = lectorlente("codigo")
                secucodelen = lectorlente("secuencia")
            Loop
            lectorlente.Close()
            ' The first use of a base code stores secuencia 1, and the product code becomes the
            ' base plus .1, e.g. E.P.P.G.AR.1.
            If seekcodelen.Trim Is String.Empty Then
                textlentes = String.Empty
                textlentes = "INSERT INTO dbo.tbdsProLenCodes (codigo,secuencia) VALUES " & _
                    "(@codigo,'1')"
                cmdlentes = Nothing
                cmdlentes = New SqlCommand(textlentes, mainframe, tran)
                cmdlentes.Parameters.AddWithValue("@codigo", TxtCode.Text.Trim)
                cmdlentes.ExecuteNonQuery()
                ' coddis is reused here only to hold the base code while the suffix is appended.
                ' Its design letter is no longer needed at this point.
                coddis = TxtCode.Text.Trim
                TxtCode.Text = coddis + ".1"
            ElseIf seekcodelen.Trim <> String.Empty Then
                secucodelen += 1
                textlentes = String.Empty
                textlentes = "UPDATE dbo.tbdsProLenCodes " & _
                    "SET secuencia=@secuencia " & _
                    "WHERE codigo=@codigo"
                cmdlentes = Nothing
                cmdlentes = New SqlCommand(textlentes, mainframe, tran)
                ' The sequence is sent as text, matching the '1' literal the insert branch stores.
                cmdlentes.Parameters.AddWithValue("@secuencia", CStr(secucodelen))
                cmdlentes.Parameters.AddWithValue("@codigo", TxtCode.Text.Trim)
                cmdlentes.ExecuteNonQuery()
                coddis = TxtCode.Text.Trim
                TxtCode.Text = coddis & "." & CStr(secucodelen)
            End If

            ' Lens names are kept as a distinct list. The name is inserted only when no identical
            ' nomlen row exists, so repeated saves with one name add it once.
            textlentes = String.Empty
            nomis = String.Empty
            textlentes = "SELECT nomlen FROM dbo.tbdsProLenNom WHERE nomlen=@nomlen"
            cmdlentes = Nothing
            cmdlentes = New SqlCommand(textlentes, mainframe, tran)
            cmdlentes.Parameters.AddWithValue("@nomlen", TxtNombre.Text.Trim)
            lectorlente = cmdlentes.ExecuteReader
            Do While lectorlente.Read
                nomis = lectorlente("nomlen")
            Loop
            lectorlente.Close()
            If nomis.Trim Is String.Empty Then
                textlentes = String.Empty
                textlentes = "INSERT INTO dbo.tbdsProLenNom (nomlen) VALUES " & _
                    "(@nomlen)"
                cmdlentes = Nothing
                cmdlentes = New SqlCommand(textlentes, mainframe, tran)
                cmdlentes.Parameters.AddWithValue("@nomlen", TxtNombre.Text.Trim)
                cmdlentes.ExecuteNonQuery()
            End If
            ' TxtAltn mirrors the entered height. With no height, both boxes become - so the later
            ' height parameters never carry a blank.
            If TxtAltu.Text.Trim <> String.Empty Then
                TxtAltn.Text = TxtAltu.Text.Trim
            Else
                TxtAltn.Text = "-"
                TxtAltu.Text = "-"
            End If
            ' tipodise is the category sent to both sp_productosC and sp_lenstok. It is LCONTA
            ' only for the exact design L. CONTACTO and LENTES otherwise.
            tipodise = String.Empty
            If CmbDiseno.Text.Trim <> "L. CONTACTO" Then
                tipodise = "LENTES"
            Else
                tipodise = "LCONTA"
            End If
            Dim cmdId As New SqlCommand
            Dim queryId As String = String.Empty
            Dim idprenda As Integer
            ' The new product id is the xprodus value from the first row this query returns, plus
            ' one. If the table has no row, Read returns False and reading the column throws,
            ' which sends control to the Catch and rolls everything back.
            queryId = "SELECT xprodus FROM dbo.tbdsCadenas"
            cmdId = New SqlCommand(queryId, mainframe, tran)
            Dim lectorid = cmdId.ExecuteReader
            lectorid.Read()
            idprenda = lectorid("xprodus") + 1
            lectorid.Close()

            cmdlentes = Nothing
            ' The product row sends optional text fields as - when they are blank, so the
            ' procedure always gets a value. Fields such as condition, brand A, name, material and
            ' color A go exactly as typed, even if empty.
            cmdlentes = New SqlCommand("sp_productosC", mainframe, tran)
            cmdlentes.CommandType = CommandType.StoredProcedure
            With cmdlentes.Parameters
                .AddWithValue("@lenid", idprenda)
                .AddWithValue("@lencate", tipodise.Trim())
                .AddWithValue("@lencode", TxtCode.Text.Trim)
                .AddWithValue("@lenprov", CmbProve.Text.Trim)
                .AddWithValue("@lendise", CmbDiseno.Text.Trim)
                If CmbSubdise.Text.Trim <> String.Empty Then
                    .AddWithValue("@lensubdi", CmbSubdise.Text.Trim)
                Else
                    .AddWithValue("@lensubdi", "-")
                End If
                If CmbTipo.Text.Trim <> String.Empty Then
                    .AddWithValue("@lentipo", CmbTipo.Text.Trim)
                Else
                    .AddWithValue("@lentipo", "-")
                End If
                .AddWithValue("@lencondi", CmbCondi.Text.Trim)
                .AddWithValue("@lenmarkA", CmbMarcaA.Text.Trim)
                If CmbMarcaB.Text.Trim <> String.Empty Then
                    .AddWithValue("@lenmarkB", CmbMarcaB.Text.Trim)
                Else
                    .AddWithValue("@lenmarkB", "-")
                End If
                .AddWithValue("@lennombre", TxtNombre.Text.Trim)
                .AddWithValue("@lenmater", CmbMaterial.Text.Trim)
                If CmbClase.Text.Trim <> String.Empty Then
                    .AddWithValue("@lenclase", CmbClase.Text.Trim)
                Else
                    .AddWithValue("@lenclase", "-")
                End If
                .AddWithValue("@lencolorA", CmbColorA.Text.Trim)
                If CmbColorB.Text.Trim <> String.Empty Then
                    .AddWithValue("@lencolorB", CmbColorB.Text.Trim)
                Else
                    .AddWithValue("@lencolorB", "-")
                End If
                If CmbColorC.Text.Trim <> String.Empty Then
                    .AddWithValue("@lencolorC", CmbColorC.Text.Trim)
                Else
                    .AddWithValue("@lencolorC", "-")
                End If
                If CmbProtexA.Text.Trim <> String.Empty Then
                    .AddWithValue("@lenprotA", CmbProtexA.Text.Trim)
                Else
                    .AddWithValue("@lenprotA", "-")
                End If
                If CmbProtexB.Text.Trim <> String.Empty Then
                    .AddWithValue("@lenprotB", CmbProtexB.Text.Trim)
                Else
                    .AddWithValue("@lenprotB", "-")
                End If
                If CmbProtexC.Text.Trim <> String.Empty Then
                    .AddWithValue("@lenprotC", CmbProtexC.Text.Trim)
                Else
                    .AddWithValue("@lenprotC", "-")
                End If
                If CmbProtexD.Text.Trim <> String.Empty Then
                    .AddWithValue("@lenprotD", CmbProtexD.Text.Trim)
                Else
                    .AddWithValue("@lenprotD", "-")
                End If
                If CmbProtexE.Text.Trim <> String.Empty Then
                    .AddWithValue("@lenprotE", CmbProtexE.Text.Trim)
                Else
                    .AddWithValue("@lenprotE", "-")
                End If
                If CmbProtexF.Text.Trim <> String.Empty Then
                    .AddWithValue("@lenprotF", CmbProtexF.Text.Trim)
                Else
                    .AddWithValue("@lenprotF", "-")
                End If
                If CmbProtexG.Text.Trim <> String.Empty Then
                    .AddWithValue("@lenprotG", CmbProtexG.Text.Trim)
                Else
                    .AddWithValue("@lenprotG", "-")
                End If
                If CmbProtexH.Text.Trim <> String.Empty Then
                    .AddWithValue("@lenprotH", CmbProtexH.Text.Trim)
                Else
                    .AddWithValue("@lenprotH", "-")
                End If
                If CmbProtexI.Text.Trim <> String.Empty Then
                    .AddWithValue("@lenprotI", CmbProtexI.Text.Trim)
                Else
                    .AddWithValue("@lenprotI", "-")
                End If
                If CmbProtexJ.Text.Trim <> String.Empty Then
                    .AddWithValue("@lenprotJ", CmbProtexJ.Text.Trim)
                Else
                    .AddWithValue("@lenprotJ", "-")
                End If
                ' Days, state and seller are fixed or taken as typed. Every new product starts as
                ' ACTIVO with seller -.
                .AddWithValue("@lendias", TxtDias.Text.Trim)
                .AddWithValue("@lenestate", "ACTIVO")
                .AddWithValue("@lenvende", "-")
                ' The product row carries a zero price passed through Puntos. The entered prices
                ' are sent separately to sp_lencostos after the measurements.
                .AddWithValue("@lenprecio", Puntos(decimal.Parse("0")))
                ' A blank index ends the save here through Blanco(). The code counter and the name
                ' written so far are rolled back, and nothing from sp_productosC onward runs.
                If CmbIndice.Text.Trim Is String.Empty Then
                    tran.Rollback()
                    Blanco()
                    BtnAceptar.Enabled = True
                    BtnNuevo.Enabled = True
                    BtnSalir.Enabled = True
                    Return
                End If
                If CmbIndice.Text.Trim <> String.Empty Then
                    ' @lenindi takes the form field nomindice, not CmbIndice.Text. @lenindice
                    ' joins nomindice and the limit with " / " only when both the combo and
                    ' TxtIndice have text, e.g. A and 5 give A / 5.
                    .AddWithValue("@lenindi", nomindice.Trim)
                Else
                    .AddWithValue("@lenindi", "-")
                End If
                If TxtIndice.Text.Trim <> String.Empty Then
                    .AddWithValue("@leninlim", TxtIndice.Text.Trim)
                Else
                    .AddWithValue("@leninlim", "-")
                End If
                If CmbIndice.Text.Trim <> String.Empty And TxtIndice.Text.Trim <> String.Empty Then
                    .AddWithValue("@lenindice", nomindice.Trim + " / " + TxtIndice.Text.Trim)
                Else
                    .AddWithValue("@lenindice", "-")
                End If
                ' For contact lenses, the height parameter carries the quantity from TxtCanti
                ' instead. @lenaltud still gets TxtAltn in both cases.
                If CmbDiseno.Text.Trim <> "L. CONTACTO" Then
                    If TxtAltu.Text.Trim <> String.Empty Then
                        .AddWithValue("@lenaltu", TxtAltu.Text.Trim)
                    Else
                        .AddWithValue("@lenaltu", "-")
                    End If
                ElseIf CmbDiseno.Text.Trim = "L. CONTACTO" Then
                    .AddWithValue("@lenaltu", TxtCanti.Text.Trim)
                End If
                .AddWithValue("@lenaltud", TxtAltn.Text.Trim)
                If TxtDiame.Text.Trim <> String.Empty Then
                    .AddWithValue("@lendiame", TxtDiame.Text.Trim)
                Else
                    .AddWithValue("@lendiame", "-")
                End If
                If TxtColores.Text.Trim <> String.Empty Then
                    .AddWithValue("@lencoloress", TxtColores.Text.Trim)
                Else
                    .AddWithValue("@lencoloress", "-")
                End If
            End With
            ' The product row is written first. The measurement, cost and stock rows that follow
            ' reuse the same TxtCode value.
            cmdlentes.ExecuteNonQuery()

            ' Blank measurement limits become - so that they are stored as a dash. In the numeric
            ' copies sent below, they become 0.
            If TxtDiame.Text.Trim Is String.Empty Then
                TxtDiame.Text = "-"
            End If
            If TxtEsflmi.Text.Trim Is String.Empty Then
                TxtEsflmi.Text = "-"
            End If
            If TxtEsflma.Text.Trim Is String.Empty Then
                TxtEsflma.Text = "-"
            End If
            If TxtEscylmi.Text.Trim Is String.Empty Then
                TxtEscylmi.Text = "-"
            End If
            If TxtEscylma.Text.Trim Is String.Empty Then
                TxtEscylma.Text = "-"
            End If
            If TxtCylmi.Text.Trim Is String.Empty Then
                TxtCylmi.Text = "-"
            End If
            If TxtCylma.Text.Trim Is String.Empty Then
                TxtCylma.Text = "-"
            End If
            If TxtAddlmi.Text.Trim Is String.Empty Then
                TxtAddlmi.Text = "-"
            End If
            If TxtAddlma.Text.Trim Is String.Empty Then
                TxtAddlma.Text = "-"
            End If
            If TxtTlmi.Text.Trim Is String.Empty Then
                TxtTlmi.Text = "-"
            End If
            If TxtTlma.Text.Trim Is String.Empty Then
                TxtTlma.Text = "-"
            End If
            If TxtPrisma.Text.Trim Is String.Empty Then
                TxtPrisma.Text = "-"
            End If
            ' A numeric copy below is added for every value; only a leading "+" is dropped. Rewriting
            ' an exact "0.00" as "-0.00" keeps a zero limit on that path.
            If TxtEsflmi.Text.Trim = "0.00" Then
                TxtEsflmi.Text = "-0.00"
            End If
            If TxtEsflma.Text.Trim = "0.00" Then
                TxtEsflma.Text = "-0.00"
            End If
            If TxtEscylmi.Text.Trim = "0.00" Then
                TxtEscylmi.Text = "-0.00"
            End If
            If TxtEscylma.Text.Trim = "0.00" Then
                TxtEscylma.Text = "-0.00"
            End If
            If TxtCylmi.Text.Trim = "0.00" Then
                TxtCylmi.Text = "-0.00"
            End If
            If TxtCylma.Text.Trim = "0.00" Then
                TxtCylma.Text = "-0.00"
            End If
            If TxtAddlmi.Text.Trim = "0.00" Then
                TxtAddlmi.Text = "-0.00"
            End If
            If TxtAddlma.Text.Trim = "0.00" Then
                TxtAddlma.Text = "-0.00"
            End If
            If TxtTlmi.Text.Trim = "0.00" Then
                TxtTlmi.Text = "-0.00"
            End If
            If TxtTlma.Text.Trim = "0.00" Then
                TxtTlma.Text = "-0.00"
            End If

            cmdlentes = Nothing
            cmdlentes = New SqlCommand("sp_lenmed", mainframe, tran)
            cmdlentes.CommandType = CommandType.StoredProcedure
            With cmdlentes.Parameters
                ' Each limit is sent twice, as typed and as a numeric copy. Mid keeps at most six
                ' characters after a leading plus sign, so +12.250 gives 12.250 and -2.50 passes
                ' unchanged.
                .AddWithValue("@medcode", TxtCode.Text.Trim)
                .AddWithValue("@meddiame", TxtDiame.Text.Trim)
                .AddWithValue("@medesflmi", TxtEsflmi.Text.Trim)
                .AddWithValue("@medesflma", TxtEsflma.Text.Trim)
                If TxtEsflmi.Text.Trim <> "-" Then
                    signos = String.Empty
                    signos = Mid(TxtEsflmi.Text.Trim, 1, 1)
                    If signos = "+" Then
                        .AddWithValue("@medesflmin", Mid(TxtEsflmi.Text.Trim, 2, 6))
                    Else
                        .AddWithValue("@medesflmin", TxtEsflmi.Text.Trim)
                    End If
                Else
                    .AddWithValue("@medesflmin", "0")
                End If
                If TxtEsflma.Text.Trim <> "-" Then
                    signos = String.Empty
                    signos = Mid(TxtEsflma.Text.Trim, 1, 1)
                    If signos = "+" Then
                        .AddWithValue("@medesflman", Mid(TxtEsflma.Text.Trim, 2, 6))
                    Else
                        .AddWithValue("@medesflman", TxtEsflma.Text.Trim)
                    End If
                Else
                    .AddWithValue("@medesflman", "0")
                End If
                .AddWithValue("@medesfcylmi", TxtEscylmi.Text.Trim)
                .AddWithValue("@medesfcylma", TxtEscylma.Text.Trim)
                .AddWithValue("@medcylmi", TxtCylmi.Text.Trim)
                .AddWithValue("@medcylma", TxtCylma.Text.Trim)
                If TxtEscylmi.Text.Trim <> "-" Then
                    signos = String.Empty
                    signos = Mid(TxtEscylmi.Text.Trim, 1, 1)
                    If signos = "+" Then
                        .AddWithValue("@medesfcylmin", Mid(TxtEscylmi.Text.Trim, 2, 6))
                    Else
                        .AddWithValue("@medesfcylmin", TxtEscylmi.Text.Trim)
                    End If
                Else
                    .AddWithValue("@medesfcylmin", "0")
                End If
                If TxtEscylma.Text.Trim <> "-" Then
                    signos = String.Empty
                    signos = Mid(TxtEscylma.Text.Trim, 1, 1)
                    If signos = "+" Then
                        .AddWithValue("@medesfcylman", Mid(TxtEscylma.Text.Trim, 2, 6))
                    Else
                        .AddWithValue("@medesfcylman", TxtEscylma.Text.Trim)
                    End If
                Else
                    .AddWithValue("@medesfcylman", "0")
                End If
                If TxtCylmi.Text.Trim <> "-" Then
                    signos = String.Empty
                    signos = Mid(TxtCylmi.Text.Trim, 1, 1)
                    If signos = "+" Then
                        .AddWithValue("@medcylmin", Mid(TxtCylmi.Text.Trim, 2, 6))
                    Else
                        .AddWithValue("@medcylmin", TxtCylmi.Text.Trim)
                    End If
                Else
                    .AddWithValue("@medcylmin", "0")
                End If
                If TxtCylma.Text.Trim <> "-" Then
                    signos = String.Empty
                    signos = Mid(TxtCylma.Text.Trim, 1, 1)
                    If signos = "+" Then
                        .AddWithValue("@medcylman", Mid(TxtCylma.Text.Trim, 2, 6))
                    Else
                        .AddWithValue("@medcylman", TxtCylma.Text.Trim)
                    End If
                Else
                    .AddWithValue("@medcylman", "0")
                End If
                .AddWithValue("@medaddlmi", TxtAddlmi.Text.Trim)
                .AddWithValue("@medaddlma", TxtAddlma.Text.Trim)
                If TxtAddlmi.Text.Trim <> "-" Then
                    signos = String.Empty
                    signos = Mid(TxtAddlmi.Text.Trim, 1, 1)
                    If signos = "+" Then
                        .AddWithValue("@medaddlmin", Mid(TxtAddlmi.Text.Trim, 2, 6))
                    Else
                        .AddWithValue("@medaddlmin", TxtAddlmi.Text.Trim)
                    End If
                Else
                    .AddWithValue("@medaddlmin", "0")
                End If
                If TxtAddlma.Text.Trim <> "-" Then
                    signos = String.Empty
                    signos = Mid(TxtAddlma.Text.Trim, 1, 1)
                    If signos = "+" Then
                        .AddWithValue("@medaddlman", Mid(TxtAddlma.Text.Trim, 2, 6))
                    Else
                        .AddWithValue("@medaddlman", TxtAddlma.Text.Trim)
                    End If
                Else
                    .AddWithValue("@medaddlman", "0")
                End If
                .AddWithValue("@medtlmi", TxtTlmi.Text.Trim)
                .AddWithValue("@medtlma", TxtTlma.Text.Trim)
                If TxtTlmi.Text.Trim <> "-" Then
                    signos = String.Empty
                    signos = Mid(TxtTlmi.Text.Trim, 1, 1)
                    If signos = "+" Then
                        .AddWithValue("@medtlmin", Mid(TxtTlmi.Text.Trim, 2, 6))
                    Else
                        .AddWithValue("@medtlmin", TxtTlmi.Text.Trim)
                    End If
                Else
                    .AddWithValue("@medtlmin", "0")
                End If
                If TxtTlma.Text.Trim <> "-" Then
                    signos = String.Empty
                    signos = Mid(TxtTlma.Text.Trim, 1, 1)
                    If signos = "+" Then
                        .AddWithValue("@medtlman", Mid(TxtTlma.Text.Trim, 2, 6))
                    Else
                        .AddWithValue("@medtlman", TxtTlma.Text.Trim)
                    End If
                Else
                    .AddWithValue("@medtlman", "0")
                End If
                ' Prism has no sign handling. Its numeric copy is the text itself, or 0 for a
                ' dash.
                .AddWithValue("@medpris", TxtPrisma.Text.Trim)
                If TxtPrisma.Text.Trim <> "-" Then
                    .AddWithValue("@medprisn", TxtPrisma.Text.Trim)
                Else
                    .AddWithValue("@medprisn", "0")
                End If
            End With
            cmdlentes.ExecuteNonQuery()

            ' Each entered amount is divided by porcevaliva, then passed through Normalizar and
            ' Puntos before it is sent. A blank or non-numeric cost, sale or minimum makes
            ' decimal.Parse throw, and so does a zero porcevaliva. The product and measurement
            ' rows already sent are then rolled back by the Catch.
            colsiva = Decimal.Zero
            prlsiva = Decimal.Zero
            milsiva = Decimal.Zero
            colsiva = Normalizar(decimal.Parse(TxtCosto.Text.Trim) / porcevaliva)
            prlsiva = Normalizar(decimal.Parse(TxtVenta.Text.Trim) / porcevaliva)
            milsiva = Normalizar(decimal.Parse(TxtMini.Text.Trim) / porcevaliva)
            sqlcoslen = Puntos(decimal.Parse(colsiva))
            sqlprelen = Puntos(decimal.Parse(prlsiva))
            sqlprelenmi = Puntos(decimal.Parse(milsiva))

            cmdlentes = Nothing
            cmdlentes = New SqlCommand("sp_lencostos", mainframe, tran)
            cmdlentes.CommandType = CommandType.StoredProcedure
            With cmdlentes.Parameters
                .AddWithValue("@valcode", TxtCode.Text.Trim)
                .AddWithValue("@valcosto", sqlcoslen)
                .AddWithValue("@valprecio", sqlprelen)
                .AddWithValue("@valmini", sqlprelenmi)
            End With
            cmdlentes.ExecuteNonQuery()

            ' The stock row starts at quantity 0 with group - and is filed under the same category
            ' as the product row.
            cmdlentes = Nothing
            cmdlentes = New SqlCommand("sp_lenstok", mainframe, tran)
            cmdlentes.CommandType = CommandType.StoredProcedure
            With cmdlentes.Parameters
                .AddWithValue("@prdscate", tipodise.Trim)
                .AddWithValue("@prdsgrupo", "-")
                .AddWithValue("@prdscode", TxtCode.Text.Trim)
                .AddWithValue("@prdscanti", "0")
            End With
            cmdlentes.ExecuteNonQuery()

            ' Commit happens only after all four procedures succeed. After Commit the
            ' transaction's Connection becomes Nothing, so the Catch guard skips rollback if
            ' Ingresos or the form reset below throws; the saved data stays.
            tran.Commit()
            Ingresos()
            ' After a successful save BtnAceptar stays disabled while Nuevo and Salir come back.
            ' TxtCanti returns to 6, and both measurement groups are re-enabled for the next
            ' entry.
            BtnNuevo.Enabled = True
            BtnSalir.Enabled = True
            TxtAltn.Clear()
            TxtAltu.Clear()
            TxtCanti.Text = "6"
            grpEsfera.Enabled = True
            grpEsfCyl.Enabled = True
            TxtCode.Clear()
            CmbProve.Focus()
        Catch ex As Exception
            ' A failure at any step shows the message and closes the connection. Rows written
            ' before that step are rolled back.
            If tran IsNot Nothing AndAlso tran.Connection IsNot Nothing Then tran.Rollback()
            ' The user sees only the exception text. BtnAceptar is re-enabled so the same entries
            ' can be submitted again, and a retry reserves the sequence afresh because the earlier
            ' update was rolled back.
            MessageBox.Show(ex.Message)
            Wikclose()
            BtnAceptar.Enabled = True
            BtnNuevo.Enabled = True
            BtnSalir.Enabled = True
        Finally
            ' The Finally block runs on every exit path, including the blank-index Return and
            ' after the Catch.
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub

End Class
