''' <summary>
''' Main MDI window of the application. At load it sets its title, size, icon and date, checks a
''' database flag for a pending update, and then opens FrmOrdenRetaler as a child. Most menu items
''' and toolbar buttons open one child form through its Visual Basic default instance, with this
''' window as MDI parent, so opening a form again shows the same instance rather than a new one. A
''' few handlers first set the shared opcpresu value, or adjust controls on FrmOrdenPresu, before
''' showing the form. A timer writes the clock into the status bar, and each change to that text
''' decides whether ToolStripButton1 is enabled.
''' </summary>
Public Class MdiPrincipal
    ''' <summary>
    ''' Holds the xupdate value read in Actualizacion. Only 1 leads to the install prompt; any other
    ''' value skips it.
    ''' </summary>
    Dim updatas As Integer
    ''' <summary>
    ''' Answer to the update prompt. Only Yes acts; No and anything else let startup continue
    ''' unchanged.
    ''' </summary>
    Dim resmens As MsgBoxResult

    Private Sub MdiPrincipal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The title is built by joining the two strings from Titulos and Titulodos, with no
        ' separator added between them.
        Me.Text = Titulos() & Titulodos()
        Me.Height = Altura()
        Me.Width = Anchura()
        Me.Icon = My.Resources.logo
        ' Runs before FrmOrdenRetaler is shown, so the update prompt and any error message appear
        ' first. Loading continues afterwards, whatever the user answers.
        Actualizacion()
        ' Set only once, at load. ToLongDateString follows the current culture, and the label
        ' keeps the start date even if the program stays open past midnight.
        ToolStripStatusLabel1.Text = Date.Today.ToLongDateString
        ' The collection alert of credit orders opens with the main window and closes itself when
        ' no payment is due.
        FrmOrdenRetaler.MdiParent = Me
        FrmOrdenRetaler.Show()
    End Sub
    Private Sub Actualizacion()
        Try
            ' The command below runs on mainframe, so Wikonex must leave that connection open.
            ' ExecuteReader fails on a closed connection, and that error lands in Catch.
            Call Wikonex()
            ' Reset first so a value from an earlier call cannot trigger the prompt if this read
            ' does not complete.
            updatas = 0
            textauxiliar = String.Empty
            textauxiliar = "SELECT xupdate FROM dbo.TbdsCadenas"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader()
            ' The result of Read is not checked. With an empty table, Item throws; a NULL xupdate
            ' fails the implicit Integer conversion. Both cases end in Catch, which shows the
            ' message, and no prompt appears.
            lectorauxiliar.Read()
            updatas = lectorauxiliar.Item("xupdate")
            ' Closed before ActualizarSystema runs, because an open reader blocks other commands
            ' on the same connection unless multiple active result sets are enabled.
            lectorauxiliar.Close()
            If updatas = 1 Then
                resmens = MsgBox("¿HAY UNA ACTUALIZACION DISPONIBLE, DESEA INSTALAR AHORA?", vbYesNo + vbInformation, "Actualización Pendiente")
                If resmens = MsgBoxResult.Yes Then
                    ' ActualizarSystema runs before the updater process starts. Process.Start
                    ' returns without waiting for the updater, so this form goes on loading while
                    ' the updater runs.
                    Call ActualizarSystema()
                    Dim updateprogram As New Process()
                    With updateprogram
                        .StartInfo.FileName = "C:\Program Files\Andrómeda DevSystems\UpdateSystems\UpdateProgram.exe"
                        ' The "runas" verb asks Windows for elevation and takes effect only when
                        ' UseShellExecute is True. If the user declines the elevation prompt,
                        ' Start throws, and Catch reports the error.
                        .StartInfo.UseShellExecute = True
                        .StartInfo.Verb = "runas"
                    End With
                    updateprogram.Start()
                ElseIf resmens = MsgBoxResult.No Then
                End If
            End If
        Catch ex As Exception
            ' Any failure in the steps above is shown as plain message text, and Wikclose runs
            ' here as well as in Finally.
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            ' IsDBNull is True only for DBNull.Value. For a connection object this test passes, so
            ' Wikclose runs on every path, including right after the call in Catch.
            If IsDBNull(mainframe) = False Then
                Call Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Each plain handler like this one sets MdiParent on the default instance and shows it. If the
    ''' user closed that form, accessing the name creates a fresh instance; otherwise the open one
    ''' is shown again.
    ''' </summary>
    Private Sub MnuExamnew_Click(sender As Object, e As EventArgs) Handles MnuExamnew.Click
        FrmExamen.MdiParent = Me
        FrmExamen.Show()
    End Sub

    Private Sub MnuOrdenTraba_Click(sender As Object, e As EventArgs) Handles MnuOrdenTraba.Click
        ' Opened here without touching opcpresu, so the form sees whatever value the last toolbar
        ' button left. ToolStripButton2 opens this same instance with 0.
        FrmOrdenTrabajo.MdiParent = Me
        FrmOrdenTrabajo.Show()
    End Sub

    Private Sub MnuEmploy_Click(sender As Object, e As EventArgs) Handles MnuEmploy.Click
        FrmEmpleados.MdiParent = Me
        FrmEmpleados.Show()
    End Sub

    Private Sub MnuEmprise_Click(sender As Object, e As EventArgs) Handles MnuEmprise.Click
        FrmEmpresa.MdiParent = Me
        FrmEmpresa.Show()
    End Sub

    Private Sub MnuArmazon_Click(sender As Object, e As EventArgs) Handles MnuArmazon.Click
        FrmProdArmazon.MdiParent = Me
        FrmProdArmazon.Show()
    End Sub

    Private Sub SbmProveenew_Click(sender As Object, e As EventArgs) Handles sbmProveenew.Click
        FrmProveedor.MdiParent = Me
        FrmProveedor.Show()
    End Sub

    Private Sub SbmProveelist_Click(sender As Object, e As EventArgs) Handles sbmProveelist.Click
        SrptProveedor.MdiParent = Me
        SrptProveedor.Show()
    End Sub

    Private Sub MnuLcontacto_Click(sender As Object, e As EventArgs) Handles MnuLcontacto.Click
        FrmProdLentecon.MdiParent = Me
        FrmProdLentecon.Show()
    End Sub

    Private Sub MnuLlectura_Click(sender As Object, e As EventArgs) Handles MnuLlectura.Click
        FrmProdLentelec.MdiParent = Me
        FrmProdLentelec.Show()
    End Sub

    Private Sub MnuRepuesto_Click(sender As Object, e As EventArgs) Handles MnuRepuesto.Click
        FrmProdRepuestos.MdiParent = Me
        FrmProdRepuestos.Show()
    End Sub

    Private Sub MnuServicios_Click(sender As Object, e As EventArgs) Handles MnuServicios.Click
        FrmProdServicios.MdiParent = Me
        FrmProdServicios.Show()
    End Sub

    Private Sub MnuVarios_Click(sender As Object, e As EventArgs) Handles mnuVarios.Click
        FrmProdVarios.MdiParent = Me
        FrmProdVarios.Show()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles Mnureppaci.Click
        SrptPacientes.MdiParent = Me
        SrptPacientes.Show()
    End Sub

    Private Sub Mnureperson_Click(sender As Object, e As EventArgs) Handles Mnureperson.Click
        SrptEmpleados.MdiParent = Me
        SrptEmpleados.Show()
    End Sub

    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        ' Exit closes every open form. The FormClosing that follows on this window carries
        ' ApplicationExitCall.
        Application.Exit()
    End Sub

    Private Sub MnuStok_Click(sender As Object, e As EventArgs) Handles mnuStok.Click
        SrptInventarios.MdiParent = Me
        SrptInventarios.Show()
    End Sub

    Private Sub MnuOrdenCaja_Click(sender As Object, e As EventArgs) Handles MnuOrdenCaja.Click
        FrmOrdenCcaja.MdiParent = Me
        FrmOrdenCcaja.Show()
    End Sub

    Private Sub MdiPrincipal_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the main window ends the whole application, not just this form. When the close
        ' already comes from Application.Exit, calling it again would close this form once more.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
    End Sub

    Private Sub NewToolStripButton_Click(sender As Object, e As EventArgs) Handles NewToolStripButton.Click
        FrmPacientes.MdiParent = Me
        FrmPacientes.Show()
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click

        ' Set before Show so the value is already in place when the work-order form opens.
        ' ToolStripButton9 sets 1 for the quote form.
        opcpresu = 0
        FrmOrdenTrabajo.MdiParent = Me
        FrmOrdenTrabajo.Show()

    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        ' Same default instance as MnuOrdenCaja, so the menu item and this button lead to one
        ' shared window.
        FrmOrdenCcaja.MdiParent = Me
        FrmOrdenCcaja.Show()
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        ' Same default instance as MnuExamnew. An exam already open in that window is shown again,
        ' not replaced.
        FrmExamen.MdiParent = Me
        FrmExamen.Show()
    End Sub

    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click
        FrmTurnos.MdiParent = Me
        FrmTurnos.Show()
    End Sub

    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        FrmGastos.MdiParent = Me
        FrmGastos.Show()
    End Sub

    Private Sub MnurptOdt_Click(sender As Object, e As EventArgs) Handles MnurptOdt.Click
        FrmOrdenConsul.MdiParent = Me
        FrmOrdenConsul.Show()
    End Sub

    Private Sub ToolStripButton9_Click(sender As Object, e As EventArgs) Handles ToolStripButton9.Click

        ' Must be 1 before FrmOrdenPresu is shown, mirroring the 0 set by ToolStripButton2.
        opcpresu = 1

        ' These settings go to the default instance. The two buttons therefore stay disabled and
        ' the two lens text boxes stay hidden for as long as that instance lives, including later
        ' openings from here.
        With FrmOrdenPresu
            .MdiParent = Me
            .BtnRecDer.Enabled = False
            .BtnRecIz.Enabled = False
            .TxtLender.Visible = False
            .TxtLenIzq.Visible = False
            .TxtUsrp.Text = "PRESUPUESTO"
            .Show()
        End With
    End Sub

    Private Sub ToolStripButton1_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' ToolStripButton1 is switched on and off by the status clock handler below, so this form
        ' opens only while that rule allows.
        FrmCierrePrin.MdiParent = Me
        FrmCierrePrin.Show()
    End Sub

    Private Sub MnuOrdenAnula_Click(sender As Object, e As EventArgs) Handles MnuOrdenAnula.Click
        FrmOrdenAnular.MdiParent = Me
        FrmOrdenAnular.Show()
    End Sub

    Private Sub ToolStripButton5_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        ' ToolStripMenuItem7 opens the same SrptMedidas instance, so both entry points share one
        ' window.
        SrptMedidas.MdiParent = Me
        SrptMedidas.Show()
    End Sub

    Private Sub ToolStripMenuItem1_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        SrptCierre.MdiParent = Me
        SrptCierre.Show()
    End Sub

    Private Sub ToolStripButton10_Click(sender As Object, e As EventArgs) Handles ToolStripButton10.Click
        ' ToolStripMenuItem8 opens this same FrmPedirLunas instance.
        FrmPedirLunas.MdiParent = Me
        FrmPedirLunas.Show()
    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        FrmAtencion.MdiParent = Me
        FrmAtencion.Show()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        SrptAdelantos.MdiParent = Me
        SrptAdelantos.Show()
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        FrmAdelantos.MdiParent = Me
        FrmAdelantos.Show()
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        ' ToolStripButton14 opens the same FrmFactura instance, so an invoice started from one
        ' entry point is visible from the other.
        FrmFactura.MdiParent = Me
        FrmFactura.Show()
    End Sub

    Private Sub MnuBuyemploy_Click(sender As Object, e As EventArgs) Handles MnuBuyemploy.Click
        FrmCompraPerso.MdiParent = Me
        FrmCompraPerso.Show()
    End Sub

    Private Sub MnuRecpaci_Click(sender As Object, e As EventArgs) Handles MnuRecpaci.Click
        FrmConsultas.MdiParent = Me
        FrmConsultas.Show()
    End Sub

    Private Sub MnuLenbode_Click(sender As Object, e As EventArgs) Handles MnuLenbode.Click
        FrmProdLenBode.MdiParent = Me
        FrmProdLenBode.Show()
    End Sub

    Private Sub MnuAgenda_Click(sender As Object, e As EventArgs) Handles MnuAgenda.Click
        FrmAgenda.MdiParent = Me
        FrmAgenda.Show()
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        SrptSolicitaLentes.MdiParent = Me
        SrptSolicitaLentes.Show()
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        SrptMedidas.MdiParent = Me
        SrptMedidas.Show()
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        FrmPedirLunas.MdiParent = Me
        FrmPedirLunas.Show()
    End Sub

    Private Sub TmrJob_Tick(sender As Object, e As EventArgs) Handles tmrJob.Tick
        ' TimeString gives the current time as 24-hour "HH:mm:ss" text. Assigning it raises
        ' TextChanged on the label, which re-evaluates ToolStripButton1 on every tick.
        ToolStripStatusLabel3.Text = TimeString
    End Sub

    Private Sub ToolStripStatusLabel3_TextChanged(sender As Object, e As EventArgs) Handles ToolStripStatusLabel3.TextChanged
        ' Both parts compare text, which matches clock order because of the fixed "HH:mm:ss"
        ' width. When label 2 is not empty, the button is enabled only after 18:00:00; "18:30:05"
        ' enables it and "09:15:00" does not. When label 2 is empty, every time except exactly
        ' "18:00:00" enables it. And/Or evaluate all operands.
        If (ToolStripStatusLabel3.Text.Trim > "18:00:00" And ToolStripStatusLabel2.Text <> String.Empty) Or (ToolStripStatusLabel3.Text.Trim <> "18:00:00" And ToolStripStatusLabel2.Text = String.Empty) Then
            ToolStripButton1.Enabled = True
        Else
            ToolStripButton1.Enabled = False
        End If
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        SrptListaOdt.MdiParent = Me
        SrptListaOdt.Show()
    End Sub

    Private Sub SbmProvepagar_Click(sender As Object, e As EventArgs) Handles sbmProvepagar.Click
        FrmProveFactus.MdiParent = Me
        FrmProveFactus.Show()
    End Sub

    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        rptiProveFactus.MdiParent = Me
        rptiProveFactus.Show()
    End Sub

    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        SrptSoliLenteElens.MdiParent = Me
        SrptSoliLenteElens.Show()
    End Sub

    Private Sub ToolStripButton12_Click(sender As Object, e As EventArgs) Handles ToolStripButton12.Click
        FrmOrdenBarra.MdiParent = Me
        FrmOrdenBarra.Show()
    End Sub

    Private Sub ToolStripMenuItem15_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click
        FrmExaUnificar.MdiParent = Me
        FrmExaUnificar.Show()
    End Sub

    Private Sub ToolStripButton13_Click(sender As Object, e As EventArgs) Handles ToolStripButton13.Click
        FrmOrdenLabor.MdiParent = Me
        FrmOrdenLabor.Show()
    End Sub

    Private Sub ToolStripMenuItem16_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click
        FrmProdLentes.MdiParent = Me
        FrmProdLentes.Show()
    End Sub

    Private Sub ToolStripMenuItem17_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem17.Click
        FrmProdLenMody.MdiParent = Me
        FrmProdLenMody.Show()
    End Sub

    Private Sub ToolStripMenuItem18_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem18.Click
        ' Plain opener. The credit-order window here is a different form from FrmOrdenRetaler,
        ' which opens at load.
        FrmOrdenRetCred.MdiParent = Me
        FrmOrdenRetCred.Show()
    End Sub

    Private Sub ToolStripMenuItem19_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem19.Click
        SrptRetiros.MdiParent = Me
        SrptRetiros.Show()
    End Sub

    Private Sub ReiniciarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReiniciarToolStripMenuItem.Click
        ' The restart goes wholly through Reiniciarsystem; this window does no cleanup of its own
        ' first.
        Call Reiniciarsystem()
    End Sub

    Private Sub ToolStripMenuItem20_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem20.Click
        FrmRoles.MdiParent = Me
        FrmRoles.Show()
    End Sub

    Private Sub ToolStripButton11_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton11.Click
        FrmOrdenTerapia.MdiParent = Me
        FrmOrdenTerapia.Show()
    End Sub

    Private Sub AcercaDeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AcercaDeToolStripMenuItem.Click
        FrmAcerca.MdiParent = Me
        FrmAcerca.Show()
    End Sub

    Private Sub ToolStripMenuItem21_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem21.Click
        FrmFirmasySellos.MdiParent = Me
        FrmFirmasySellos.Show()
    End Sub

    Private Sub ToolStripMenuItem22_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem22.Click
        FrmProdArmDesto.MdiParent = Me
        FrmProdArmDesto.Show()
    End Sub

    Private Sub ToolStripMenuItem23_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem23.Click
        FrmProdPrec.MdiParent = Me
        FrmProdPrec.Show()
    End Sub

    Private Sub ToolStripMenuItem24_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem24.Click
        FrmPerMensajes.MdiParent = Me
        FrmPerMensajes.Show()
    End Sub

    Private Sub ToolStripButton14_Click(sender As Object, e As EventArgs) Handles ToolStripButton14.Click
        ' Shares its instance with ToolStripMenuItem5.
        FrmFactura.MdiParent = Me
        FrmFactura.Show()
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        FrmCambioCerti.MdiParent = Me
        FrmCambioCerti.Show()
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        FrmReimprime.MdiParent = Me
        FrmReimprime.Show()
    End Sub

    Private Sub ToolStripMenuItem25_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem25.Click
        FrmReimpricmp.MdiParent = Me
        FrmReimpricmp.Show()
    End Sub

    Private Sub ToolStripMenuItem26_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem26.Click
        SrptFacturas.MdiParent = Me
        SrptFacturas.Show()
    End Sub

    Private Sub ToolStripMenuItem4_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        srptFactufechas.MdiParent = Me
        srptFactufechas.Show()
    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        FrmGarantia.MdiParent = Me
        FrmGarantia.Show()
    End Sub

    Private Sub ToolStripMenuItem28_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem28.Click
        FrmEmpConvenio.MdiParent = Me
        FrmEmpConvenio.Show()
    End Sub

    Private Sub ToolStripMenuItem29_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem29.Click
        FrmEmpConvLista.MdiParent = Me
        FrmEmpConvLista.Show()
    End Sub

    Private Sub ToolStripMenuItem30_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem30.Click
        FrmNCredito.MdiParent = Me
        FrmNCredito.Show()
    End Sub

    Private Sub ToolStripMenuItem31_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem31.Click
        FrmLenAnulados.MdiParent = Me
        FrmLenAnulados.Show()
    End Sub

    Private Sub ToolStripMenuItem32_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem32.Click
        FrmKardex.MdiParent = Me
        FrmKardex.Show()
    End Sub

    Private Sub ToolStripMenuItem33_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem33.Click
        FrmProduCambio.MdiParent = Me
        FrmProduCambio.Show()
    End Sub

    Private Sub ToolStripMenuItem34_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem34.Click
        FrmFacturaProve.MdiParent = Me
        FrmFacturaProve.Show()
    End Sub

    Private Sub ToolStripMenuItem35_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem35.Click
        ' Like the other report openers, it reuses one default instance, so filters left on that
        ' window remain when it is opened again.
        srptKardexin.MdiParent = Me
        srptKardexin.Show()
    End Sub
End Class
