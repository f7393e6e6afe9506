' Resets the exam form to a blank entry in the single public method Nuevo, which any caller can
' use to start a new record. It works in one fixed pass over the form's controls and returns
' nothing. Text boxes are emptied, the two combo boxes lose their selection, and the option
' controls fall back to OptImgno. The calendar's today marker is moved to the current time. Three
' groups are enabled, the search button is disabled, and the patient fields are emptied. No data
' is read or saved; only control state changes.
Partial Public Class FrmExamen
    Inherits System.Windows.Forms.Form

    Public Sub Nuevo()
        ' Clear empties each box, and like setting Text it raises TextChanged when the text
        ' actually changes, so any handler on these boxes runs during the reset.
        TxtUltexr.Clear()

        RxfaodEsf.Clear()
        RxfaoiEsf.Clear()
        RxfaodCyl.Clear()
        RxfaoiCyl.Clear()
        RxfaodEje.Clear()
        RxfaoiEje.Clear()
        RxfaDp.Clear()
        RxfaAdd.Clear()

        TxtMpcx.Clear()
        TxtAntex.Clear()
        TxtSintox.Clear()

        AgdOd.Clear()
        AgdOi.Clear()
        AgdOdc.Clear()
        AgdOic.Clear()

        AutodEsf.Clear()
        AutoiEsf.Clear()
        AutodCyl.Clear()
        AutoiCyl.Clear()
        AutodEje.Clear()
        AutoiEje.Clear()

        RxaodEsf.Clear()
        RxaoiEsf.Clear()
        RxaodCyl.Clear()
        RxaoiCyl.Clear()
        RxaodEje.Clear()
        RxaoiEje.Clear()
        RxaodAv.Clear()
        RxaodAvc.Clear()
        RxaoiAv.Clear()
        RxaoiAvc.Clear()
        RxaDp.Clear()
        RxaAlt.Clear()
        RxaAdd.Clear()
        RxaObs.Clear()

        RxfodEsf.Clear()
        RxfoiEsf.Clear()
        RxfodCyl.Clear()
        RxfoiCyl.Clear()
        RxfodEje.Clear()
        RxfoiEje.Clear()
        RxfodAv.Clear()
        RxfodAvc.Clear()
        RxfoiAv.Clear()
        RxfoiAvc.Clear()
        RxfDp.Clear()
        RxfAlt.Clear()
        RxfAdd.Clear()


        RxfodValp.Clear()
        RxfodEjep.Clear()
        ' A SelectedIndex of -1 leaves the combo with no item chosen, unlike Clear on the
        ' neighbouring text boxes, which only empties text.
        CmbodBasep.SelectedIndex = -1
        RxfodBasep.Clear()
        RxfoiValp.Clear()
        RxfoiEjep.Clear()
        CmboiBasep.SelectedIndex = -1
        RxfoiBasep.Clear()

        RxpodEsf.Clear()
        RxpoiEsf.Clear()
        RxpodCyl.Clear()
        RxpoiCyl.Clear()
        RxpodEje.Clear()
        RxpoiEje.Clear()
        RxpodAv.Clear()
        RxpoiAv.Clear()
        RxpDp.Clear()
        RxpAlt.Clear()
        RxpAdd.Clear()

        RxtodEsf.Clear()
        RxtoiEsf.Clear()
        RxtodCyl.Clear()
        RxtoiCyl.Clear()
        RxtodEje.Clear()
        RxtoiEje.Clear()
        RxtodAv.Clear()
        RxtoiAv.Clear()
        RxtDp.Clear()
        RxtAlt.Clear()
        RxtAdd.Clear()

        KerodHori.Clear()
        KeroiHori.Clear()
        KerodVerti.Clear()
        KeroiVerti.Clear()
        KerodEje.Clear()
        KeroiEje.Clear()
        KerodCyl.Clear()
        KeroiCyl.Clear()

        TxtExamen.Clear()
        TxtOftal.Clear()
        TxtMotil.Clear()
        TxtPpc.Clear()
        TxtTrata.Clear()
        TxtLder.Clear()
        TxtLizq.Clear()
        TxtObser.Clear()
        ' Every option is set explicitly rather than relying on grouped mutual exclusion, so only
        ' OptImgno ends up checked even if the controls sit in different containers.
        OptImgno.Checked = True
        OptTres.Checked = False
        OptSeis.Checked = False
        OptNueve.Checked = False
        OptDoce.Checked = False
        TxtProxima.Clear()
        ' Only the today marker is set from Now; no selection on Calendario is touched here, so a
        ' previously chosen date is not reset by this method.
        Calendario.TodayDate = Now

        ' Each field in this block is cleared as a d/i pair, and the block repeats for sets 1, 2
        ' and 3 and then for the l set.
        TxtKtmpd1d.Clear()
        TxtKtmpd1i.Clear()
        TxtKtmcb1d.Clear()
        TxtKtmcb1i.Clear()
        TxtKtmdim1d.Clear()
        TxtKtmdim1i.Clear()
        TxtKtmdis1d.Clear()
        TxtKtmdis1i.Clear()
        TxtKtmsob1d.Clear()
        TxtKtmsob1i.Clear()
        TxtKtmee1d.Clear()
        TxtKtmee1i.Clear()
        TxtKtmav1d.Clear()
        TxtKtmav1i.Clear()

        TxtKtmrcb1d.Clear()
        TxtKtmrcb1i.Clear()
        TxtKtmrdi1d.Clear()
        TxtKtmrdi1i.Clear()

        TxtKtmpd2d.Clear()
        TxtKtmpd2i.Clear()
        TxtKtmcb2d.Clear()
        TxtKtmcb2i.Clear()
        TxtKtmdim2d.Clear()
        TxtKtmdim2i.Clear()
        TxtKtmdis2d.Clear()
        TxtKtmdis2i.Clear()
        TxtKtmsob2d.Clear()
        TxtKtmsob2i.Clear()
        TxtKtmee2d.Clear()
        TxtKtmee2i.Clear()
        TxtKtmav2d.Clear()
        TxtKtmav2i.Clear()

        TxtKtmrcb2d.Clear()
        TxtKtmrcb2i.Clear()
        TxtKtmrdi2d.Clear()
        TxtKtmrdi2i.Clear()

        TxtKtmpd3d.Clear()
        TxtKtmpd3i.Clear()
        TxtKtmcb3d.Clear()
        TxtKtmcb3i.Clear()
        TxtKtmdim3d.Clear()
        TxtKtmdim3i.Clear()
        TxtKtmdis3d.Clear()
        TxtKtmdis3i.Clear()
        TxtKtmsob3d.Clear()
        TxtKtmsob3i.Clear()
        TxtKtmee3d.Clear()
        TxtKtmee3i.Clear()
        TxtKtmav3d.Clear()
        TxtKtmav3i.Clear()

        TxtKtmrcb3d.Clear()
        TxtKtmrcb3i.Clear()
        TxtKtmrdi3d.Clear()
        TxtKtmrdi3i.Clear()

        TxtKtmpdld.Clear()
        TxtKtmpdli.Clear()
        TxtKtmcbld.Clear()
        TxtKtmcbli.Clear()
        TxtKtmdimld.Clear()
        TxtKtmdimli.Clear()
        TxtKtmdisld.Clear()
        TxtKtmdisli.Clear()
        TxtKtmmatd.Clear()
        TxtKtmmati.Clear()
        TxtKtmcold.Clear()
        TxtKtmcoli.Clear()
        TxtKtmotrd.Clear()
        TxtKtmotri.Clear()


        ' These groups are enabled whatever state earlier use left them in, so a new record starts
        ' with them editable.
        grpRxFi.Enabled = True
        grpRxto.Enabled = True
        grpRxpa.Enabled = True
        TxtNomcli.Clear()
        TxtApelcli.Clear()
        TxtFecnac.Clear()
        TxtEdad.Clear()
        TxtProfe.Clear()
        TxtHistoria.Clear()
        ' The search button stays disabled after a reset until other code enables it again.
        BtnBuscar.Enabled = False
        TxtPaciente.Clear()

    End Sub


End Class
