Partial Public Class MDI1
    Inherits System.Windows.Forms.Form

    Private Sub cmmmarkasaparamet_Click(sender As Object, e As EventArgs) Handles cmmmarkasaparamet.Click
        frm_tanmarkasa.Show()
        frm_tanmarkasa.start()
    End Sub
    ''' <summary>
    ''' Report menus share one frm_report3. The window is shown first, and then the integer picks a
    ''' variant within that rapor_ method. Numbers belong to each method: rapor_fatura_alis uses 0
    ''' to 7 across these menus, while rapor_fatura_satis uses 0, 1, 5 and 6.
    ''' </summary>
    Private Sub cmrpakr_1lst_Click(sender As Object, e As EventArgs) Handles cmrpakr_1lst.Click
        frm_report3.Show()
        frm_report3.rapor_akstok3(0)
    End Sub
    Private Sub cmmrapem_01_Click(sender As Object, e As EventArgs) Handles cmmrapem_01.Click
        frm_report3.Show()
        frm_report3.rapor_emtstok3(0)
    End Sub
    Private Sub cmmchrapgen1_Click(sender As Object, e As EventArgs) Handles cmmchrapgen1.Click
        frm_report3.Show()
        frm_report3.rapor_musteri3(0)
    End Sub
    Private Sub cmmrapggliste1_Click(sender As Object, e As EventArgs) Handles cmmrapggliste1.Click
        frm_report3.Show()
        frm_report3.rapor_ggk3(0)
    End Sub
    Private Sub cmmrapprs1_Click(sender As Object, e As EventArgs) Handles cmmrapprs1.Click
        frm_report3.Show()
        frm_report3.rapor_prs3(0)
    End Sub
    Private Sub cmmrappch_01_Click(sender As Object, e As EventArgs) Handles cmmrappch_01.Click
        frm_report3.Show()
        frm_report3.rapor_prkcari3(0)
    End Sub
    ''' <summary>
    ''' Purchase invoice reports use rapor_fatura_alis indices 0 to 5 here, and 6 and 7 in the
    ''' cmmar_i menus further down. A new variant needs an index not already taken in this file.
    ''' </summary>
    Private Sub cmmfatal_a1_Click(sender As Object, e As EventArgs) Handles cmmfatal_a1.Click
        frm_report3.Show()
        frm_report3.rapor_fatura_alis(0)
    End Sub
    Private Sub cmmfatal_e1_Click(sender As Object, e As EventArgs) Handles cmmfatal_e1.Click
        frm_report3.Show()
        frm_report3.rapor_fatura_alis(1)
    End Sub
    Private Sub cmmfatsat_s1_Click(sender As Object, e As EventArgs) Handles cmmfatsat_s1.Click
        frm_report3.Show()
        frm_report3.rapor_fatura_satis(0)
    End Sub
    Private Sub cmmfatsat_h1_Click(sender As Object, e As EventArgs) Handles cmmfatsat_h1.Click
        frm_report3.Show()
        frm_report3.rapor_fatura_satis(1)
    End Sub
    ''' <summary>
    ''' The invoice mode is picked by checking a radio button after the form is shown, not by a
    ''' method call. Setting Checked to True raises CheckedChanged only when the button was not
    ''' already checked, so reopening with rd2 already selected does not raise it again.
    ''' </summary>
    Private Sub cmmfat_don1_Click(sender As Object, e As EventArgs) Handles cmmfat_don1.Click
        frm_zzfatr1.Show()
        frm_zzfatr1.rd2.Checked = True
    End Sub
    ''' <summary>
    ''' Same as the menu above, but it selects rd3. Any change in how frm_zzfatr1 reacts to its
    ''' radio buttons affects both menus.
    ''' </summary>
    Private Sub cmmfatsat_donsat_Click(sender As Object, e As EventArgs) Handles cmmfatsat_donsat.Click
        frm_zzfatr1.Show()
        frm_zzfatr1.rd3.Checked = True
    End Sub
    Private Sub cmrapbnk_1_Click(sender As Object, e As EventArgs) Handles cmrapbnk_1.Click
        frm_report3.Show()
        frm_report3.rapor_banka3(0)
    End Sub
    Private Sub cmmrapkasa_1_Click(sender As Object, e As EventArgs) Handles cmmrapkasa_1.Click
        frm_report3.Show()
        frm_report3.rapor_kasa3(0)
    End Sub
    Private Sub cmmrapceks_1_Click(sender As Object, e As EventArgs) Handles cmmrapceks_1.Click
        frm_report3.Show()
        frm_report3.rapor_ceksenet(0)
    End Sub
    Private Sub cmm_pv_rap1_Click(sender As Object, e As EventArgs) Handles cmm_pv_rap1.Click
        frm_report3.Show()
        frm_report3.rapor_pmpvardiya(0)
    End Sub
    Private Sub cmm_mvrd_r1_Click(sender As Object, e As EventArgs) Handles cmm_mvrd_r1.Click
        frm_report3.Show()
        frm_report3.rapor_mrkvardiya(0)
    End Sub
    Private Sub cmmrap_vpro_1_Click(sender As Object, e As EventArgs) Handles cmmrap_vpro_1.Click
        frm_report3.Show()
        frm_report3.rapor_vpro3(0)
    End Sub
    Private Sub cmmrap_vos1_Click(sender As Object, e As EventArgs) Handles cmmrap_vos1.Click
        frm_report3.Show()
        frm_report3.rapor_vos3(0)
    End Sub
    ''' <summary>
    ''' The two group lists load one after the other. DoEvents between them lets the window process
    ''' queued messages, such as repainting after the first list, before the second load starts.
    ''' </summary>
    Private Sub cmyon_analsatis1_Click(sender As Object, e As EventArgs) Handles cmyon_analsatis1.Click
        frm_yon_gunluksatanaliz.Show()
        frm_yon_gunluksatanaliz.akgrpyukle()
        Application.DoEvents()
        frm_yon_gunluksatanaliz.emtgrpyukle()
    End Sub
    Private Sub cmrpakr_2gsd_Click(sender As Object, e As EventArgs) Handles cmrpakr_2gsd.Click
        frm_report3.Show()
        frm_report3.rapor_akstok3(1)
    End Sub
    Private Sub cmrpakr_3gsatg_Click(sender As Object, e As EventArgs) Handles cmrpakr_3gsatg.Click
        frm_report3.Show()
        frm_report3.rapor_akstok3(2)
    End Sub
    Private Sub cmmrapem_02_Click(sender As Object, e As EventArgs) Handles cmmrapem_02.Click
        frm_report3.Show()
        frm_report3.rapor_emtstok3(1)
    End Sub
    Private Sub cmmrapem_03_Click(sender As Object, e As EventArgs) Handles cmmrapem_03.Click
        frm_report3.Show()
        frm_report3.rapor_emtstok3(2)
    End Sub
    Private Sub cmmrapem_04_Click(sender As Object, e As EventArgs) Handles cmmrapem_04.Click
        frm_report3.Show()
        frm_report3.rapor_emtstok3(3)
    End Sub
    Private Sub cmmchrpg2_Click(sender As Object, e As EventArgs) Handles cmmchrpg2.Click
        frm_report3.Show()
        frm_report3.rapor_musteri3(1)
    End Sub
    Private Sub cmmchrpg3_Click(sender As Object, e As EventArgs) Handles cmmchrpg3.Click
        frm_report3.Show()
        frm_report3.rapor_musteri3(2)
    End Sub
    Private Sub cmmchrpg4_Click(sender As Object, e As EventArgs) Handles cmmchrpg4.Click
        frm_zzchrp1.Show()
        frm_zzchrp1.start()
    End Sub
    Private Sub cmmrapggliste2_Click(sender As Object, e As EventArgs) Handles cmmrapggliste2.Click
        frm_report3.Show()
        frm_report3.rapor_ggk3(1)
    End Sub
    Private Sub cmmrapggliste3_Click(sender As Object, e As EventArgs) Handles cmmrapggliste3.Click
        frm_report3.Show()
        frm_report3.rapor_ggk3(2)
    End Sub
    Private Sub cmmrapprs2_Click(sender As Object, e As EventArgs) Handles cmmrapprs2.Click
        frm_report3.Show()
        frm_report3.rapor_prs3(1)
    End Sub
    Private Sub cmmrapprs3_Click(sender As Object, e As EventArgs) Handles cmmrapprs3.Click
        frm_report3.Show()
        frm_report3.rapor_prs3(2)
    End Sub
    Private Sub cmmrappch_02_Click(sender As Object, e As EventArgs) Handles cmmrappch_02.Click
        frm_report3.Show()
        frm_report3.rapor_prkcari3(1)
    End Sub
    Private Sub cmmfatal_a2_Click(sender As Object, e As EventArgs) Handles cmmfatal_a2.Click
        frm_report3.Show()
        frm_report3.rapor_fatura_alis(2)
    End Sub
    Private Sub cmmfatal_e2_Click(sender As Object, e As EventArgs) Handles cmmfatal_e2.Click
        frm_report3.Show()
        frm_report3.rapor_fatura_alis(3)
    End Sub
    Private Sub cmmfatal_h1_Click(sender As Object, e As EventArgs) Handles cmmfatal_h1.Click
        frm_report3.Show()
        frm_report3.rapor_fatura_alis(4)
    End Sub
    Private Sub cmmfatal_h2_Click(sender As Object, e As EventArgs) Handles cmmfatal_h2.Click
        frm_report3.Show()
        frm_report3.rapor_fatura_alis(5)
    End Sub
    Private Sub cmrapbnk_2_Click(sender As Object, e As EventArgs) Handles cmrapbnk_2.Click
        frm_report3.Show()
        frm_report3.rapor_banka3(1)
    End Sub
    Private Sub cmmrapkasa_2_Click(sender As Object, e As EventArgs) Handles cmmrapkasa_2.Click
        frm_report3.Show()
        frm_report3.rapor_kasa3(1)
    End Sub
    Private Sub cmmrapkasa_3_Click(sender As Object, e As EventArgs) Handles cmmrapkasa_3.Click
        frm_report3.Show()
        frm_report3.rapor_kasa3(2)
    End Sub
    ''' <summary>
    ''' Unlike most report menus, the cheque menus 2 and 3 open their own selection forms,
    ''' frm_zzceksec1 and frm_zzceksec2, rather than frm_report3.
    ''' </summary>
    Private Sub cmmrapceks_2_Click(sender As Object, e As EventArgs) Handles cmmrapceks_2.Click
        frm_zzceksec1.Show()
        frm_zzceksec1.start()
    End Sub
    Private Sub cmmrapceks_3_Click(sender As Object, e As EventArgs) Handles cmmrapceks_3.Click
        frm_zzceksec2.Show()
        frm_zzceksec2.start()
    End Sub
    Private Sub cmm_pv_rap2_Click(sender As Object, e As EventArgs) Handles cmm_pv_rap2.Click
        ' MsgBox returns 6 (MsgBoxResult.Yes) when Yes is pressed. Yes builds pump shift variant 1
        ' and No builds variant 2. The question is asked before frm_report3 is shown, so the
        ' window opens only after the choice.
        ans = MsgBox("Detaylı Rapor Hazırlansın mı ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Rapor Tercihi")
        frm_report3.Show()
        If ans = 6 Then
            frm_report3.rapor_pmpvardiya(1)
        Else
            frm_report3.rapor_pmpvardiya(2)
        End If
    End Sub
    Private Sub cmm_pv_rap3_Click(sender As Object, e As EventArgs) Handles cmm_pv_rap3.Click
        ' Same Yes/No pattern as the detailed pump shift menu above. Here Yes (6) gives variant 3
        ' and No gives variant 4.
        ans = MsgBox("Detaylı Rapor Hazırlansın mı ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Rapor Tercihi")
        frm_report3.Show()
        If ans = 6 Then
            frm_report3.rapor_pmpvardiya(3)
        Else
            frm_report3.rapor_pmpvardiya(4)
        End If
    End Sub
    Private Sub cmmrap_vpro_2_Click(sender As Object, e As EventArgs) Handles cmmrap_vpro_2.Click
        frm_report3.Show()
        frm_report3.rapor_vpro3(1)
    End Sub
    Private Sub cmmrap_vpro_3_Click(sender As Object, e As EventArgs) Handles cmmrap_vpro_3.Click
        frm_report3.Show()
        frm_report3.rapor_vpro3(2)
    End Sub
    Private Sub cmm_vprosub1_Click(sender As Object, e As EventArgs) Handles cmm_vprosub1.Click
        frm_report3.Show()
        frm_report3.rapor_vpro3(3)
    End Sub
    Private Sub cmm_vprosub2_Click(sender As Object, e As EventArgs) Handles cmm_vprosub2.Click
        frm_report3.Show()
        frm_report3.rapor_vpro3(4)
    End Sub
    Private Sub cmmrap_vos2_Click(sender As Object, e As EventArgs) Handles cmmrap_vos2.Click
        frm_report3.Show()
        frm_report3.rapor_vos3(1)
    End Sub
    ''' <summary>
    ''' Same load order as the daily sales analysis: the akgrp list, then pending messages, then the
    ''' emtgrp list.
    ''' </summary>
    Private Sub cmyon_genelkar1_Click(sender As Object, e As EventArgs) Handles cmyon_genelkar1.Click
        frm_yongenkar.Show()
        frm_yongenkar.akgrpyukle()
        Application.DoEvents()
        frm_yongenkar.emtgrpyukle()
    End Sub
    Private Sub cmrpakr_4gsatg_Click(sender As Object, e As EventArgs) Handles cmrpakr_4gsatg.Click
        frm_report3.Show()
        frm_report3.rapor_akstok3(3)
    End Sub
    Private Sub cmrpakr_5gsatg_Click(sender As Object, e As EventArgs) Handles cmrpakr_5gsatg.Click
        frm_akrkaranal.Show()
        frm_akrkaranal.start()
    End Sub
    Private Sub cmrpakr_7gsatg_Click(sender As Object, e As EventArgs) Handles cmrpakr_7gsatg.Click
        frm_report3.Show()
        frm_report3.rapor_akstok3(4)
    End Sub
    Private Sub cmmrapem_05_Click(sender As Object, e As EventArgs) Handles cmmrapem_05.Click
        frm_report3.Show()
        frm_report3.rapor_emtstok3(4)
    End Sub
    Private Sub cmmrapem_07_Click(sender As Object, e As EventArgs) Handles cmmrapem_07.Click
        frm_report3.Show()
        frm_report3.rapor_emtstok3(5)
    End Sub
    Private Sub cmmrapem_08_Click(sender As Object, e As EventArgs) Handles cmmrapem_08.Click
        frm_report3.Show()
        frm_report3.rapor_emtstok3(6)
    End Sub
    Private Sub cmmchrpg5_Click(sender As Object, e As EventArgs) Handles cmmchrpg5.Click
        frm_report3.Show()
        frm_report3.rapor_musteri3(3)
    End Sub
    Private Sub cmmchrpg6_Click(sender As Object, e As EventArgs) Handles cmmchrpg6.Click
        frm_zzchislemanal.Show()
        frm_zzchislemanal.start()
    End Sub
    Private Sub cmmchrpg7_Click(sender As Object, e As EventArgs) Handles cmmchrpg7.Click
        frm_zzchbekleyenfis.Show()
        frm_zzchbekleyenfis.listeyukle()
    End Sub
    Private Sub cmmrapggliste4_Click(sender As Object, e As EventArgs) Handles cmmrapggliste4.Click
        frm_report3.Show()
        frm_report3.rapor_ggk3(3)
    End Sub
    Private Sub cmmrapprs5_Click(sender As Object, e As EventArgs) Handles cmmrapprs5.Click
        frm_report3.Show()
        frm_report3.rapor_prs3(3)
    End Sub
    Private Sub cmmar_i1_Click(sender As Object, e As EventArgs) Handles cmmar_i1.Click
        frm_report3.Show()
        frm_report3.rapor_fatura_alis(6)
    End Sub
    Private Sub cmmar_i3_Click(sender As Object, e As EventArgs) Handles cmmar_i3.Click
        frm_report3.Show()
        frm_report3.rapor_fatura_alis(7)
    End Sub
    Private Sub cmmfatsat_s2_Click(sender As Object, e As EventArgs) Handles cmmfatsat_s2.Click
        frm_report3.Show()
        frm_report3.rapor_fatura_satis(5)
    End Sub
    Private Sub cmmfatsat_s3_Click(sender As Object, e As EventArgs) Handles cmmfatsat_s3.Click
        frm_report3.Show()
        frm_report3.rapor_fatura_satis(6)
    End Sub
    Private Sub cmmrapkasa_4_Click(sender As Object, e As EventArgs) Handles cmmrapkasa_4.Click
        frm_report3.Show()
        frm_report3.rapor_kasa3(3)
    End Sub
    Private Sub cmmrapceks_4_1_Click(sender As Object, e As EventArgs) Handles cmmrapceks_4_1.Click
        frm_report3.Show()
        frm_report3.rapor_ceksenet(1)
    End Sub
    Private Sub cmmrapceks_4_2_Click(sender As Object, e As EventArgs) Handles cmmrapceks_4_2.Click
        frm_report3.Show()
        frm_report3.rapor_ceksenet(2)
    End Sub
    Private Sub cmmrapceks_4_3_Click(sender As Object, e As EventArgs) Handles cmmrapceks_4_3.Click
        frm_report3.Show()
        frm_report3.rapor_ceksenet(3)
    End Sub
    Private Sub cmmrapceks_5_Click(sender As Object, e As EventArgs) Handles cmmrapceks_5.Click
        frm_report3.Show()
        frm_report3.rapor_ceksenet(4)
    End Sub
    Private Sub cmm_pv_rap4_Click(sender As Object, e As EventArgs) Handles cmm_pv_rap4.Click
        frm_report3.Show()
        frm_report3.rapor_pmpvardiya(5)
    End Sub
    Private Sub cmm_pv_rap5_Click(sender As Object, e As EventArgs) Handles cmm_pv_rap5.Click
        frm_report3.Show()
        frm_report3.rapor_pmpvardiya(6)
    End Sub
    Private Sub cmmrap_vpro_6_Click(sender As Object, e As EventArgs) Handles cmmrap_vpro_6.Click
        frm_report3.Show()
        frm_report3.rapor_vpro3(5)
    End Sub
    Private Sub cmmrap_vpro_7_Click(sender As Object, e As EventArgs) Handles cmmrap_vpro_7.Click
        frm_report3.Show()
        frm_report3.rapor_vpro3(6)
    End Sub
    Private Sub cmyon_netislanl_Click(sender As Object, e As EventArgs) Handles cmyon_netislanl.Click
        frm_netisletme.Show()
        frm_netisletme.start()
    End Sub
    Private Sub cmyon_islsermat_Click(sender As Object, e As EventArgs) Handles cmyon_islsermat.Click
        frm_yonnistakip.Show()
    End Sub
    Private Sub cmrpakr_8gsatg_Click(sender As Object, e As EventArgs) Handles cmrpakr_8gsatg.Click
        frm_report3.Show()
        frm_report3.rapor_akstok3(5)
    End Sub
    Private Sub cmmrapem_09_Click(sender As Object, e As EventArgs) Handles cmmrapem_09.Click
        frm_report3.Show()
        frm_report3.rapor_emtstok3(7)
    End Sub
    Private Sub cmyon_dnfiranal1_Click(sender As Object, e As EventArgs) Handles cmyon_dnfiranal1.Click
        frm_yonianal.Show()
    End Sub
    Private Sub cmyon_aykarlik_Click(sender As Object, e As EventArgs) Handles cmyon_aykarlik.Click
        frm_yonkaranal2.Show()
    End Sub
    Private Sub cmhakkinda_Click(sender As Object, e As EventArgs) Handles cmhakkinda.Click
        MsgBox("Örnek Bilişim" + vbNewLine + "2005-2017 Her Hakkı Saklıdır." + vbNewLine + "0000 000 00 00 - 000 00 00" + vbNewLine + "www.ornekbilisim.example", MsgBoxStyle.Information, "Örnek PTW-6")
    End Sub
    ''' <summary>
    ''' The three branch labels in the status bar, lb_subead, lb_belt and lb_sube, all open
    ''' frm_subedeg with the company label's text. Keep the three handlers identical so that
    ''' clicking anywhere on the indicator behaves the same way.
    ''' </summary>
    Private Sub lb_subead_Click(sender As Object, e As EventArgs) Handles lb_subead.Click
        frm_subedeg.Show()
        frm_subedeg.start(Labelfirmakul.Text)
    End Sub
    ''' <summary>
    ''' Resets the tick count before enabling the timer. If a flash is already running, enabling an
    ''' enabled timer changes nothing, but the count restarts, so the blink runs a full ten ticks
    ''' from this call.
    ''' </summary>
    Public Sub sube_isiklandir()
        isik1 = 0
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Each tick flips the colour state. Odd ticks paint the branch labels red and blue, and even
    ''' ticks return them to the system Control colour. A run therefore blinks five times: coloured
    ''' on ticks 1, 3, 5, 7 and 9, plain on 2, 4, 6, 8 and 10.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        isik1 = isik1 + 1
        ' White text is set on every tick, so it stays readable on both the red/blue and the
        ' Control background until the final tick restores black.
        lb_sube.ForeColor = Color.White
        lb_belt.ForeColor = Color.White
        lb_subead.ForeColor = Color.White
        isikMod = isik1 Mod 2
        If isikMod = 0 Then
            lb_sube.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Control)
            lb_belt.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Control)
            lb_subead.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Control)
        Else
            lb_sube.BackColor = Color.Red
            lb_belt.BackColor = Color.Red
            lb_subead.BackColor = Color.Blue
        End If
        ' On tick 10 the back colours are already Control because 10 is even. This block is still
        ' needed because it is the only place the fore colour goes back to black and the timer
        ' stops. Without it the labels keep blinking.
        If isik1 > 9 Then
            lb_sube.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Control)
            lb_belt.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Control)
            lb_subead.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Control)
            lb_sube.ForeColor = Color.Black
            lb_belt.ForeColor = Color.Black
            lb_subead.ForeColor = Color.Black
            Timer1.Enabled = False
        End If
    End Sub
    Private Sub lb_belt_Click(sender As Object, e As EventArgs) Handles lb_belt.Click
        frm_subedeg.Show()
        frm_subedeg.start(Labelfirmakul.Text)
    End Sub
    Private Sub lb_sube_Click(sender As Object, e As EventArgs) Handles lb_sube.Click
        frm_subedeg.Show()
        frm_subedeg.start(Labelfirmakul.Text)
    End Sub
    ''' <summary>
    ''' Runs frm_netisletme's start() only for its effect and then closes the window. DoEvents lets
    ''' pending messages, such as the form's first paint, run between start() and Close. Nothing
    ''' from the form is kept once it closes.
    ''' </summary>
    Private Sub cmmnisyenile_Click(sender As Object, e As EventArgs) Handles cmmnisyenile.Click
        frm_netisletme.Show()
        frm_netisletme.start()
        Application.DoEvents()
        frm_netisletme.Close()
    End Sub
    Private Sub cmmgerbilgi_Click(sender As Object, e As EventArgs) Handles cmmgerbilgi.Click
        frm_geribildirim.Show()
    End Sub
    Private Sub cmatimobtrn_Click(sender As Object, e As EventArgs) Handles cmatimobtrn.Click
        frm_atimobil.Show()
    End Sub
    Private Sub cmmsqlscript_Click(sender As Object, e As EventArgs) Handles cmmsqlscript.Click
        frm_sql.Show()
    End Sub
    Private Sub cmmsmsgon_Click(sender As Object, e As EventArgs)
        frm_smsyeni.Show()
        frm_smsyeni.tekmesaj("")
    End Sub
    Private Sub cmmvdetayvsatanal4_Click(sender As Object, e As EventArgs)
        frm_report3.Show()
        frm_report3.rapor_pmpvardiya(13)
    End Sub
End Class
