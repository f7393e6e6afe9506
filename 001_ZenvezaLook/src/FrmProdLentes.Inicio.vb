' Fills a supplier list from the database, then opens the design, subdesign, type and condition
' inputs one step at a time as choices are made. Choosing a supplier calls Actualizadesing and
' unlocks the design picker. The chosen design decides whether subdesign and type stay usable and
' which condition options appear. The design, subdesign and type text boxes turn typed letters to
' upper case, drop other keys, and send focus to their button on Enter.
Imports System.Data.SqlClient
Partial Public Class FrmProdLentes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every activation, not just the first, so the supplier query repeats whenever the
    ''' form regains focus.
    ''' </summary>
    Private Sub FrmProdLentes_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            Wikonex()

            textprovee = "SELECT prvemp FROM dbo.tbdsProvee ORDER BY prvemp"
            cmdprovee = Nothing
            cmdprovee = New SqlCommand(textprovee, mainframe)
            lectorprovee = cmdprovee.ExecuteReader
            ' Each supplier name is added as the raw value of the prvemp column, in the order the
            ' query sorts them. A name already in the list is not added again, so the chosen supplier
            ' stays selected.
            Do While lectorprovee.Read = True
                If Not CmbProve.Items.Contains(lectorprovee.Item("prvemp")) Then CmbProve.Items.Add(lectorprovee.Item("prvemp"))
            Loop
            lectorprovee.Close()
        Catch ex As Exception
            ' After the message the connection is closed here, and the Finally block then calls
            ' Wikclose again.
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub FrmProdLentes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos()
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        Buscalentenom(TxtNombre)
        Buscalentecolor(TxtColorA)
        Calculoiva()
        With TxtNombre
            .AutoCompleteCustomSource = AutocompletarL()
            ' Suggest mode shows a drop-down of matching names from the custom source without
            ' filling in the text box.
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
        End With
    End Sub

    Private Sub CmbProve_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProve.SelectedIndexChanged
        ' The Trim check skips a blank selection, so the design picker is only unlocked once a
        ' real supplier is chosen.
        If CmbProve.Text.Trim <> String.Empty Then
            Actualizadesing()
            CmbDiseno.Enabled = True
            TxtDiseno.ReadOnly = False
            CmbDiseno.Focus()
        End If
    End Sub

    Private Sub CmbDiseno_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDiseno.SelectedIndexChanged
        ' The match on "L. CONTACTO" is exact after trimming, so any other non-empty design takes
        ' this branch and gets the text options TERMINADOS and TALLADOS.
        If CmbDiseno.Text.Trim <> String.Empty And CmbDiseno.Text.Trim <> "L. CONTACTO" Then
            CmbSubdise.Enabled = True
            TxtSubdise.ReadOnly = False
            CmbTipo.Enabled = True
            TxtTipo.ReadOnly = False
            CmbCondi.Enabled = True
            ' Clearing first keeps the options from piling up each time the design changes.
            CmbCondi.Items.Clear()
            CmbCondi.Items.Add("TERMINADOS")
            CmbCondi.Items.Add("TALLADOS")
            CmbCondi.Focus()
        ElseIf CmbDiseno.Text.Trim <> String.Empty And CmbDiseno.Text.Trim = "L. CONTACTO" Then
            CmbSubdise.Enabled = False
            TxtSubdise.ReadOnly = True
            CmbTipo.Enabled = False
            TxtTipo.ReadOnly = True
            CmbCondi.Enabled = True
            CmbCondi.Items.Clear()
            ' For contact lenses the condition options are the integers 0 and 1, not text, and
            ' subdesign and type stay locked.
            CmbCondi.Items.Add(0)
            CmbCondi.Items.Add(1)
        End If
    End Sub

    Private Sub CmbSubdise_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbSubdise.SelectedIndexChanged
        If CmbSubdise.Text.Trim() <> String.Empty Then
            ' Only moves focus, since condition is the next choice.
            CmbCondi.Focus()
        End If
    End Sub

    Private Sub CmbTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTipo.SelectedIndexChanged
        If CmbTipo.Text.Trim <> String.Empty Then
            CmbCondi.Focus()
        End If
    End Sub

    Private Sub TxtDiseno_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDiseno.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' The key is upper-cased first, so typing "a" becomes "A" and is found in the allowed
        ' list, while "3" is not found and is dropped. Backspace and Enter are in the list so they
        ' still work, and the period is allowed for this box only.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = vbCr Then
            ' Marking Enter as handled keeps it out of the text box before focus moves to the
            ' button.
            e.Handled = True
            BtnDiseno.Focus()
        End If
    End Sub

    Private Sub TxtDiseno_TextChanged(sender As Object, e As EventArgs) Handles TxtDiseno.TextChanged
        If TxtDiseno.Text.Trim <> String.Empty Then
            ' The button is only usable while the box holds text other than spaces.
            BtnDiseno.Enabled = True
        Else
            BtnDiseno.Enabled = False
        End If
    End Sub

    Private Sub TxtSubdise_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSubdise.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' The same filter as the design box, except that a period is rejected.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = vbCr Then
            e.Handled = True
            BtnSubdise.Focus()
        End If
    End Sub

    Private Sub TxtSubdise_TextChanged(sender As Object, e As EventArgs) Handles TxtSubdise.TextChanged
        If TxtSubdise.Text.Trim <> String.Empty Then
            BtnSubdise.Enabled = True
        Else
            BtnSubdise.Enabled = False
        End If
    End Sub

    Private Sub TxtTipo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTipo.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = vbCr Then
            e.Handled = True
            BtnTipo.Focus()
        End If
    End Sub
End Class
