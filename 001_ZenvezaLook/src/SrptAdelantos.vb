' Looks up an employee by a typed key, lists that employee's pending advances with their sum, and
' records a new advance through a stored procedure. Pressing Enter in TxtPass fills the employee
' fields, and BtnAceptar later reads them, above all TxtUsuario as the user key for the insert.
' Entry moves from TxtDetalle to TxtValor, then through either OptTotal or OptParcial with
' TxtCuota. BtnAceptar stays disabled until that chain reaches a confirmed amount or installment
' count. Each database step opens the shared connection with Wikonex and closes it with Wikclose.
Imports System.Data.SqlClient

Public Class SrptAdelantos

    ''' <summary>
    ''' SQL text of the pending-advances query, rebuilt on each lookup.
    ''' </summary>
    Dim textadelantos As String
    Dim nomes As String

    ''' <summary>
    ''' A new adapter replaces this one on each lookup, while the DataSet and DataView below are
    ''' reused and only cleared, which is why they can be ReadOnly.
    ''' </summary>
    Dim adelaadp As New SqlDataAdapter
    Private ReadOnly adelaset As New DataSet
    Private ReadOnly adelatable As New DataView

    Private Sub SrptAdelantos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
        nomes = Format(Now(), "MM")

    End Sub

    Private Sub TxtPass_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPass.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            ' The lookup uses the encrypted form of the key while the box keeps the typed text,
            ' so pressing Enter again looks up the same key.
            capcode = String.Empty
            capcode = mdlFunciones.Keyuser(mdlRutinas.Encriptar(TxtPass.Text.Trim))
            ' An empty result from Keyuser means no employee matches the key, which leads to the
            ' reset branch below.
            If capcode <> String.Empty Then '11
                ' Dataemployers returns five fields in a fixed order: index 0 goes to the label, 1
                ' is the user key, 2 and 3 are name fields, and 4 is the photo file name.
                dataemploy = CType(mdlFunciones.Dataemployers(capcode), String())
                LblEmployer.Text = dataemploy(0)
                TxtUsuario.Text = dataemploy(1)
                TxtApelploy.Text = dataemploy(2)
                TxtNomploy.Text = dataemploy(3)
                fotoced = dataemploy(4)
                Try '111
                    mdlConexion.Wikonex()
                    'Carga Data Adelantos
                    DtgvAdela.DataSource = Nothing
                    textadelantos = String.Empty
                    adelaadp = Nothing
                    adelaset.Clear()
                    ' Removing the tables, not just their rows, makes Tables(0) after Fill this
                    ' query's own five-column result, which the header code below indexes by
                    ' position.
                    adelaset.Tables.Clear()
                    textadelantos = "SELECT adlfecha, adltipo, adlusr, adldetal, adltotal" &
                    " FROM dbo.tbdsAdelFalta" &
                    " WHERE adlusr=@adlusr AND adlest='PENDIENTE'"
                    adelaadp = New SqlDataAdapter(textadelantos, mainframe)
                    adelaadp.SelectCommand.Parameters.AddWithValue("@adlusr", TxtUsuario.Text.Trim)
                    adelaadp.Fill(adelaset)
                    ' Fill creates the table even when nothing is pending, so an employee without
                    ' advances gets an empty grid and a total of "0".
                    adelatable.Table = adelaset.Tables(0)
                    DtgvAdela.DataSource = adelatable
                    With DtgvAdela
                        .Columns(0).HeaderText = "Fecha"
                        .Columns(1).HeaderText = "Tipo"
                        .Columns(2).HeaderText = "Usuario"
                        .Columns(3).HeaderText = "Detalle"
                        .Columns(4).HeaderText = "Total"
                        .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End With
                    LblTotal.Text = "0"
                    ' The running total lives in the label text, so each step parses it again;
                    ' with pending totals 10 and 5 it goes "0", "10", "15", each passed through
                    ' Normalizar, whose output must stay parseable by Decimal.Parse.
                    For Each miFila As DataGridViewRow In DtgvAdela.Rows
                        LblTotal.Text = Normalizar(CStr(Decimal.Add(Decimal.Parse(LblTotal.Text.Trim), Decimal.Parse(CStr(miFila.Cells(4).Value)))))
                    Next
                    ' The photo loads after the advances, so a missing photo file is caught
                    ' below without blocking the grid.
                    PtbFoto.BackgroundImage = Image.FromFile(pathfotosemploy & fotoced & ".jpg")
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Wikclose()
                Finally
                    If Not IsDBNull(mainframe) Then
                        Wikclose()
                    End If
                End Try '111
            Else
                ' Every employee field, the grid and the photo go back to blank, with blanco.jpg
                ' as placeholder, so BtnAceptar later finds TxtUsuario empty and refuses to save.
                Noempleado()
                TxtUsuario.Clear()
                TxtApelploy.Clear()
                TxtNomploy.Clear()
                DtgvAdela.DataSource = Nothing
                fotoced = String.Empty
                PtbFoto.BackgroundImage = Image.FromFile(pathfotosemploy & "blanco.jpg")
                TxtPass.ReadOnly = False
                TxtPass.Clear()
                LblEmployer.Text = String.Empty
                TxtPass.Focus()
                Exit Sub
            End If '11
        End If
    End Sub

    Private Sub TxtDetalle_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDetalle.KeyPress
        ' Detail text is upper-cased as it is typed, and Enter moves on to the amount.
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            TxtValor.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Click and focus both select the whole amount, so typing replaces the "0,00" default instead
    ''' of appending to it.
    ''' </summary>
    Private Sub TxtValor_GotFocus(sender As Object, e As EventArgs) Handles TxtValor.Click, TxtValor.GotFocus
        TxtValor.SelectionStart = 0
        TxtValor.SelectionLength = TxtValor.TextLength
    End Sub

    Private Sub TxtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtValor.KeyPress
        ' Only digits, both separators, Backspace (8) and Enter (13) pass; any other key triggers
        ' Numeros and is replaced by ChrW(0), whose code then fails the separator test below.
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), CStr(e.KeyChar), CompareMethod.Binary) = 0 Then
            Numeros()
            e.KeyChar = ChrW(0)
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            BtnAceptar.Enabled = True
            BtnAceptar.Focus()
        End If

        ' Codes 46 and 44 are the period and the comma: the text is rewritten as its trimmed
        ' digits plus a comma, so "12" becomes "12,", and Backspace and End keystrokes are queued
        ' with SendKeys.
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtValor.Text.Trim()
            longinum = Len(capnumer)
            TxtValor.Clear()
            TxtValor.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtValor_TextChanged(sender As Object, e As EventArgs) Handles TxtValor.TextChanged
        ' An emptied box is refilled with "0,00" and BtnAceptar is disabled, so the amount has to
        ' be confirmed with Enter again.
        If TxtValor.Text.Trim = String.Empty Then
            TxtValor.Text = "0,00"
            TxtValor.SelectionStart = 0
            TxtValor.SelectionLength = TxtValor.TextLength
            TxtValor.Focus()
            BtnAceptar.Enabled = False
        End If
    End Sub

    Private Sub OptTotal_Click(sender As Object, e As EventArgs) Handles OptTotal.Click
        If OptTotal.Checked Then
            TxtCuota.Text = "0"
            TxtCuota.ReadOnly = True
            TxtParcial.Text = "0,00"
            BtnAceptar.Enabled = True
            BtnAceptar.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A partial payment keeps BtnAceptar disabled until an installment count above zero is
    ''' confirmed in TxtCuota.
    ''' </summary>
    Private Sub OptParcial_Click(sender As Object, e As EventArgs) Handles OptParcial.Click
        If OptParcial.Checked Then
            TxtCuota.ReadOnly = False
            TxtCuota.Text = "0"
            TxtParcial.Text = "0,00"
            BtnAceptar.Enabled = False
            TxtCuota.Focus()
        End If
    End Sub

    Private Sub TxtCuota_GotFocus(sender As Object, e As EventArgs) Handles TxtCuota.Click, TxtCuota.GotFocus
        TxtCuota.SelectionStart = 0
        TxtCuota.SelectionLength = TxtCuota.TextLength
    End Sub

    Private Sub TxtCuota_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCuota.KeyPress
        ' Installments accept whole numbers only, as Integer.Parse below needs.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), CStr(e.KeyChar), CompareMethod.Binary) = 0 Then
            Numeros()
            e.KeyChar = ChrW(0)
            Exit Sub
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            ' Val keeps a zero count out, so the division never has a zero divisor; the partial
            ' value is amount over count, so 100,00 over 4 gives 25 before Normalizar.
            If Val(TxtCuota.Text.Trim) > 0 Then
                TxtParcial.Text = Normalizar(CStr(Decimal.Divide(Decimal.Parse(TxtValor.Text.Trim), Integer.Parse(TxtCuota.Text.Trim))))
                BtnAceptar.Enabled = True
                BtnAceptar.Focus()
            End If
        End If
    End Sub

    Private Sub TxtCuota_TextChanged(sender As Object, e As EventArgs) Handles TxtCuota.TextChanged
        ' Same rule as TxtValor: an empty count becomes "0" and disables BtnAceptar.
        If TxtCuota.Text.Trim = String.Empty Then
            TxtCuota.Text = "0"
            TxtCuota.SelectionStart = 0
            TxtCuota.SelectionLength = TxtCuota.TextLength
            BtnAceptar.Enabled = False
            TxtCuota.Focus()
        End If
    End Sub

    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        ' Both buttons are disabled during the save, and only a successful insert re-enables
        ' BtnSalir.
        BtnAceptar.Enabled = False
        BtnSalir.Enabled = False
        ' TxtUsuario is filled only by a successful key lookup, so this check requires a loaded
        ' employee.
        If TxtUsuario.Text.Trim <> String.Empty Then 'A
            Try 'B
                Wikonex() 'C
                cmdadela = Nothing
                cmdadela = New SqlCommand("sp_adelfalta", mainframe)
                cmdadela.CommandType = CommandType.StoredProcedure
                With cmdadela.Parameters
                    .AddWithValue("@adlfecha", Now())
                    .AddWithValue("@adltipo", TxtOpcion.Text.Trim) 'opt
                    .AddWithValue("@adlusr", TxtUsuario.Text.Trim)
                    .AddWithValue("@adldetal", TxtDetalle.Text.Trim)
                    ' Amounts are parsed to Decimal, turned back to text with CStr and passed
                    ' through Puntos before being sent.
                    .AddWithValue("@adltotal", Puntos(CStr(Decimal.Parse(TxtValor.Text.Trim))))
                    .AddWithValue("@adlcta", TxtCuota.Text.Trim)
                    .AddWithValue("@adlvalpar", Puntos(CStr(Decimal.Parse(TxtParcial.Text.Trim))))
                    ' New advances start as PENDIENTE, the state the lookup query filters on, so
                    ' the record shows in the grid the next time this employee is looked up.
                    .AddWithValue("@adest", "PENDIENTE")
                End With
                cmdadela.ExecuteNonQuery()
                Ingresos()
                BtnSalir.Enabled = True
                BtnSalir.Focus()
            Catch ex As Exception 'Fin B
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try 'Fin F
        Else
            Noempleado()
            Exit Sub
        End If 'FinA
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub
End Class
