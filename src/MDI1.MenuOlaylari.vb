Partial Public Class MDI1
    Inherits System.Windows.Forms.Form

    Private Sub cmmmarkasaparamet_Click(sender As Object, e As EventArgs) Handles cmmmarkasaparamet.Click
        ' frm_tanmarkasa is the form's default instance here, so Show and start act on the same
        ' window while it is open. Most handlers in this file follow this order: Show first, then
        ' the form's own entry method, so the entry method runs on a window that already exists.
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
        ' rapor_akstok3 takes 0 to 5 from this file, and the indices do not follow the menu
        ' numbers. cmrpakr_5gsatg opens frm_akrkaranal instead, so cmrpakr_7gsatg passes 4 and
        ' cmrpakr_8gsatg passes 5. Check the other calls before reusing an index.
        frm_report3.rapor_akstok3(0)
    End Sub
    Private Sub cmmrapem_01_Click(sender As Object, e As EventArgs) Handles cmmrapem_01.Click
        frm_report3.Show()
        ' rapor_emtstok3 takes 0 to 7 from this file. cmmrapem_01 to _05 pass 0 to 4. There is no
        ' _06 handler here, so _07, _08 and _09 pass 5, 6 and 7, one below their menu number.
        frm_report3.rapor_emtstok3(0)
    End Sub
    Private Sub cmmchrapgen1_Click(sender As Object, e As EventArgs) Handles cmmchrapgen1.Click
        frm_report3.Show()
        ' rapor_musteri3 takes 0 to 3. cmmchrpg4 opens frm_zzchrp1 rather than a report variant,
        ' so cmmchrpg5 passes 3, while cmmchrpg6 and cmmchrpg7 open forms of their own.
        frm_report3.rapor_musteri3(0)
    End Sub
    Private Sub cmmrapggliste1_Click(sender As Object, e As EventArgs) Handles cmmrapggliste1.Click
        frm_report3.Show()
        ' rapor_ggk3 takes 0 to 3, one per cmmrapggliste menu: liste1 passes 0 and liste4 passes
        ' 3.
        frm_report3.rapor_ggk3(0)
    End Sub
    Private Sub cmmrapprs1_Click(sender As Object, e As EventArgs) Handles cmmrapprs1.Click
        frm_report3.Show()
        ' rapor_prs3 takes 0 to 3. There is no cmmrapprs4 handler here, so cmmrapprs5 passes 3.
        frm_report3.rapor_prs3(0)
    End Sub
    Private Sub cmmrappch_01_Click(sender As Object, e As EventArgs) Handles cmmrappch_01.Click
        frm_report3.Show()
        ' rapor_prkcari3 is called only with 0 and 1 from this file; cmmrappch_02 passes 1.
        frm_report3.rapor_prkcari3(0)
    End Sub
    ''' <summary>
    ''' Purchase invoice reports use rapor_fatura_alis indices 0 to 5 here, and 6 and 7 in the
    ''' cmmar_i menus further down. A new variant needs an index not already taken in this file.
    ''' </summary>
    Private Sub cmmfatal_a1_Click(sender As Object, e As EventArgs) Handles cmmfatal_a1.Click
        frm_report3.Show()
        ' The mapping in this group is a1 to 0, e1 to 1, a2 to 2, e2 to 3, h1 to 4 and h2 to 5.
        ' cmmar_i1 and cmmar_i3 continue with 6 and 7.
        frm_report3.rapor_fatura_alis(0)
    End Sub
    Private Sub cmmfatal_e1_Click(sender As Object, e As EventArgs) Handles cmmfatal_e1.Click
        frm_report3.Show()
        frm_report3.rapor_fatura_alis(1)
    End Sub
    Private Sub cmmfatsat_s1_Click(sender As Object, e As EventArgs) Handles cmmfatsat_s1.Click
        frm_report3.Show()
        ' rapor_fatura_satis gets 0 and 1 from s1 and h1, and 5 and 6 from s2 and s3. Indices 2 to
        ' 4 are not passed from this file.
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
        ' Show comes before the radio button is touched, so frm_zzfatr1 is loaded and visible when
        ' its reaction to the checked button runs.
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
        ' rapor_banka3 takes 0 here and 1 from cmrapbnk_2.
        frm_report3.rapor_banka3(0)
    End Sub
    Private Sub cmmrapkasa_1_Click(sender As Object, e As EventArgs) Handles cmmrapkasa_1.Click
        frm_report3.Show()
        ' rapor_kasa3 takes 0 to 3 across cmmrapkasa_1 to _4, with each menu passing its number
        ' minus one.
        frm_report3.rapor_kasa3(0)
    End Sub
    Private Sub cmmrapceks_1_Click(sender As Object, e As EventArgs) Handles cmmrapceks_1.Click
        frm_report3.Show()
        ' rapor_ceksenet takes 0 to 4 from this file. Menus 2 and 3 open selection forms, so the
        ' indices continue at cmmrapceks_4_1, 4_2 and 4_3 with 1, 2 and 3, and cmmrapceks_5 passes
        ' 4.
        frm_report3.rapor_ceksenet(0)
    End Sub
    Private Sub cmm_pv_rap1_Click(sender As Object, e As EventArgs) Handles cmm_pv_rap1.Click
        frm_report3.Show()
        ' rapor_pmpvardiya is called from this file with 0, with 1 to 4 from the two Yes/No menus,
        ' with 5 and 6, and with 13. Indices 7 to 12 are not passed here.
        frm_report3.rapor_pmpvardiya(0)
    End Sub
    Private Sub cmm_mvrd_r1_Click(sender As Object, e As EventArgs) Handles cmm_mvrd_r1.Click
        frm_report3.Show()
        ' rapor_mrkvardiya is called only with 0 from this file.
        frm_report3.rapor_mrkvardiya(0)
    End Sub
    Private Sub cmmrap_vpro_1_Click(sender As Object, e As EventArgs) Handles cmmrap_vpro_1.Click
        frm_report3.Show()
        ' rapor_vpro3 takes 0 to 6. vpro_1 to _3 pass 0 to 2, the two sub menus pass 3 and 4, and
        ' vpro_6 and vpro_7 pass 5 and 6.
        frm_report3.rapor_vpro3(0)
    End Sub
    Private Sub cmmrap_vos1_Click(sender As Object, e As EventArgs) Handles cmmrap_vos1.Click
        frm_report3.Show()
        ' rapor_vos3 takes 0 here and 1 from cmmrap_vos2.
        frm_report3.rapor_vos3(0)
    End Sub
    ''' <summary>
    ''' The two group lists load one after the other. DoEvents between them lets the window process
    ''' queued messages, such as repainting after the first list, before the second load starts.
    ''' </summary>
    Private Sub cmyon_analsatis1_Click(sender As Object, e As EventArgs) Handles cmyon_analsatis1.Click
        frm_yon_gunluksatanaliz.Show()
        frm_yon_gunluksatanaliz.akgrpyukle()
        ' DoEvents processes input messages as well as paint messages. A click on another menu
        ' during this call can therefore run its handler before emtgrpyukle starts.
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
        ' frm_zzchrp1 takes the place of a fourth customer report variant. Its start() is called
        ' after Show, like the other forms that have their own entry method.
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
        ' Yes builds pump shift variant 1
        ' and No builds variant 2. The question is asked before frm_report3 is shown, so the
        ' window opens only after the choice.
        ans = MsgBox("Detaylı Rapor Hazırlansın mı ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Rapor Tercihi")
        frm_report3.Show()
        ' The box offers only Yes and No, so any answer other than Yes here is No, and that builds
        ' variant 2.
        If ans = vbYes Then
            frm_report3.rapor_pmpvardiya(1)
        Else
            frm_report3.rapor_pmpvardiya(2)
        End If
    End Sub
    Private Sub cmm_pv_rap3_Click(sender As Object, e As EventArgs) Handles cmm_pv_rap3.Click
        ' Same Yes/No pattern as the detailed pump shift menu above. Here Yes gives variant 3
        ' and No gives variant 4.
        ans = MsgBox("Detaylı Rapor Hazırlansın mı ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Rapor Tercihi")
        frm_report3.Show()
        ' Yes gives variant 3 and No gives 4. This menu uses the pair 3 and 4 while the detailed
        ' menu uses 1 and 2, so the two menus never build the same variant.
        If ans = vbYes Then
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
        ' emtgrpyukle runs last here as well, after DoEvents. A change to the load order should be
        ' made in both analysis menus.
        frm_yongenkar.emtgrpyukle()
    End Sub
    Private Sub cmrpakr_4gsatg_Click(sender As Object, e As EventArgs) Handles cmrpakr_4gsatg.Click
        frm_report3.Show()
        frm_report3.rapor_akstok3(3)
    End Sub
    Private Sub cmrpakr_5gsatg_Click(sender As Object, e As EventArgs) Handles cmrpakr_5gsatg.Click
        ' This analysis menu opens frm_akrkaranal instead of frm_report3. That is why the
        ' rapor_akstok3 indices skip a menu number after 3.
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
        ' cmmchrpg6 and cmmchrpg7 open dedicated forms. frm_zzchbekleyenfis is entered with
        ' listeyukle rather than start.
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
        ' cmmnisyenile_Click shows, starts and closes this same frm_netisletme; from this menu the
        ' window stays open.
        frm_netisletme.start()
    End Sub
    Private Sub cmyon_islsermat_Click(sender As Object, e As EventArgs) Handles cmyon_islsermat.Click
        ' Only Show is called, and no entry method of frm_yonnistakip runs from here. The same
        ' holds for frm_yonianal and frm_yonkaranal2 below.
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
        ' The about text is a fixed string joined with +, which concatenates here because every
        ' operand is a String. vbNewLine puts each part on its own line.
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
        ' isik1 counts ticks since the last sube_isiklandir call. Because it starts at 0, the
        ' first tick makes it 1, which is a coloured tick.
        isik1 = isik1 + 1
        ' White text is set on every tick, so it stays readable on both the red/blue and the
        ' Control background until the final tick restores black.
        lb_sube.ForeColor = Color.White
        lb_belt.ForeColor = Color.White
        lb_subead.ForeColor = Color.White
        ' Mod 2 gives 1 on odd ticks and 0 on even ones. Tick 3 gives 1 and paints red and blue;
        ' tick 4 gives 0 and restores Control.
        isikMod = isik1 Mod 2
        If isikMod = 0 Then
            lb_sube.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Control)
            lb_belt.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Control)
            lb_subead.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Control)
        Else
            lb_sube.BackColor = Color.Red
            lb_belt.BackColor = Color.Red
            ' lb_subead is painted blue while lb_sube and lb_belt are red, so the branch name
            ' stands apart from the other two labels during the coloured ticks.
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
            ' Disabling the timer ends the run. isik1 stays at 10 until sube_isiklandir sets it
            ' back to 0 for the next flash.
            Timer1.Enabled = False
        End If
    End Sub
    Private Sub lb_belt_Click(sender As Object, e As EventArgs) Handles lb_belt.Click
        frm_subedeg.Show()
        ' This is the same call as lb_subead_Click. start receives the company label's text, not
        ' the text of the clicked branch label.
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
    Private Sub cmmsmsgon_Click(sender As Object, e As EventArgs) Handles cmmsmsgon.Click
        frm_smsyeni.Show()
        ' Both SMS menus, this one and cmmpchsms_Click, open frm_smsyeni with the same tekmesaj
        ' call. A change to how that window is opened should be made in both.
        frm_smsyeni.tekmesaj("")
    End Sub
    Private Sub cmmvdetayvsatanal4_Click(sender As Object, e As EventArgs) Handles cmmvdetayvsatanal4.Click
        frm_report3.Show()
        ' 13 is the highest rapor_pmpvardiya index passed from this file.
        frm_report3.rapor_pmpvardiya(13)
    End Sub
    ' Stok
    Private Sub cmstok_akLST_Click(sender As Object, e As EventArgs) Handles cmstok_akLST.Click
        frm_akrliste.Show()
        ' Menus in this block pair each form with one entry method after Show: listeyukle for the
        ' liste forms, belirle_yeni for the yeni forms, and xyeniset, set_yeni or ilk for the
        ' rest. Each is called once per click.
        frm_akrliste.listeyukle()
    End Sub
    Private Sub cmstok_akYeni_Click(sender As Object, e As EventArgs) Handles cmstok_akYeni.Click
        frm_akryeni.Show()
        frm_akryeni.belirle_yeni()
    End Sub
    Private Sub cmmsttransfer_Click(sender As Object, e As EventArgs) Handles cmmsttransfer.Click
        frm_akrstoktrans.Show()
        ' frm_akrstoktrans and frm_emtdepotran use xyeniset, the same entry method as the invoice,
        ' account and bank transaction forms further down.
        frm_akrstoktrans.xyeniset()
    End Sub
    Private Sub cmstok_emLST_Click(sender As Object, e As EventArgs) Handles cmstok_emLST.Click
        frm_emtliste.Show()
        frm_emtliste.listeyukle()
    End Sub
    Private Sub cmstok_emYeni_Click(sender As Object, e As EventArgs) Handles cmstok_emYeni.Click
        frm_emtyeni.Show()
        frm_emtyeni.belirle_yeni()
    End Sub
    Private Sub cmmemtsay_Click(sender As Object, e As EventArgs) Handles cmmemtsay.Click
        frm_emtsayimliste.Show()
        frm_emtsayimliste.listeyukle()
    End Sub
    Private Sub cmmendptrnliste_Click(sender As Object, e As EventArgs) Handles cmmendptrnliste.Click
        frm_emtdepotrlist.Show()
        frm_emtdepotrlist.listeyukle()
    End Sub
    Private Sub cmmyenideptrans_Click(sender As Object, e As EventArgs) Handles cmmyenideptrans.Click
        frm_emtdepotran.Show()
        frm_emtdepotran.xyeniset()
    End Sub
    Private Sub cmmbarkfideg_Click(sender As Object, e As EventArgs) Handles cmmbarkfideg.Click
        frm_emtbarkFiyat.Show()
        frm_emtbarkFiyat.xyeniset()
    End Sub
    Private Sub cmmstokharfis_Click(sender As Object, e As EventArgs) Handles cmmstokharfis.Click
        frm_stokhrkfis.Show()
        ' frm_stokhrkfis is entered with set_yeni, not xyeniset. cmmstokharfis is the item
        ' yasakmenu disables for both AKRHFIS and EMTHFIS, and a disabled menu item does not raise
        ' Click when the user chooses it.
        frm_stokhrkfis.set_yeni()
    End Sub
    Private Sub cmmstokfiyatdeg_Click(sender As Object, e As EventArgs) Handles cmmstokfiyatdeg.Click
        frm_stokfidegis.Show()
        frm_stokfidegis.ilk()
    End Sub
    Private Sub cmstoktan_akgrp_Click(sender As Object, e As EventArgs) Handles cmstoktan_akgrp.Click
        frm_tanaktgrp.Show()
        frm_tanaktgrp.listeyukle()
    End Sub
    Private Sub cmstoktan_emgrp_Click(sender As Object, e As EventArgs) Handles cmstoktan_emgrp.Click
        frm_tanemtgrp.Show()
        frm_tanemtgrp.listeyukle()
    End Sub
    ' Cari
    Private Sub cmms_liste_Click(sender As Object, e As EventArgs) Handles cmms_liste.Click
        frm_chliste.Show()
        frm_chliste.listeyukle()
    End Sub
    Private Sub cmms_yeni_Click(sender As Object, e As EventArgs) Handles cmms_yeni.Click
        frm_chyeni.Show()
        frm_chyeni.belirle_yeni()
    End Sub
    Private Sub cmms_u_fyfiyat_Click(sender As Object, e As EventArgs) Handles cmms_u_fyfiyat.Click
        frm_chyenifiyat.Show()
        ' frm_chyenifiyat opens with ilkyukleme and frm_chfisfat with fisfatmasteryukle. These
        ' names differ from the list and card pattern, so search by form name when changing an
        ' entry method.
        frm_chyenifiyat.ilkyukleme()
    End Sub
    Private Sub cmms_u_ffatura_Click(sender As Object, e As EventArgs) Handles cmms_u_ffatura.Click
        frm_chfisfat.Show()
        frm_chfisfat.fisfatmasteryukle()
    End Sub
    Private Sub cmms_u_vadef_Click(sender As Object, e As EventArgs) Handles cmms_u_vadef.Click
        frm_chvadefarki.Show()
        frm_chvadefarki.belirle_yeni()
    End Sub
    Private Sub cmc_ggliste_Click(sender As Object, e As EventArgs) Handles cmc_ggliste.Click
        frm_ggkliste.Show()
        frm_ggkliste.listeyukle()
    End Sub
    Private Sub cmm_ggkyeni_Click(sender As Object, e As EventArgs) Handles cmm_ggkyeni.Click
        frm_ggkyeni.Show()
        frm_ggkyeni.belirle_yeni()
    End Sub
    Private Sub cmc_pliste_Click(sender As Object, e As EventArgs) Handles cmc_pliste.Click
        frm_prsliste.Show()
        frm_prsliste.listeyukle()
    End Sub
    Private Sub cmc_yenipers_Click(sender As Object, e As EventArgs) Handles cmc_yenipers.Click
        frm_prsyeni.Show()
        frm_prsyeni.belirle_yeni()
    End Sub
    Private Sub cmmpermaasak_Click(sender As Object, e As EventArgs) Handles cmmpermaasak.Click
        ' frm_prsmaas is only shown; no entry method is called from this menu.
        frm_prsmaas.Show()
    End Sub
    Private Sub cmc_prkchls_Click(sender As Object, e As EventArgs) Handles cmc_prkchls.Click
        frm_pchliste.Show()
        frm_pchliste.listeyukle()
    End Sub
    Private Sub cmms_i_mahsup_Click(sender As Object, e As EventArgs) Handles cmms_i_mahsup.Click
        frm_chmahsup.Show()
        frm_chmahsup.xyeniset()
    End Sub
    Private Sub cmms_i_cokmahsup_Click(sender As Object, e As EventArgs) Handles cmms_i_cokmahsup.Click
        frm_chcokmahsup.Show()
        frm_chcokmahsup.xyeniset()
    End Sub
    Private Sub cmms_i_hrkfis_Click(sender As Object, e As EventArgs) Handles cmms_i_hrkfis.Click
        frm_chborcfisi.Show()
        frm_chborcfisi.xyeniset()
    End Sub
    Private Sub cmch_tanmsgrp_Click(sender As Object, e As EventArgs) Handles cmch_tanmsgrp.Click
        frm_tanchgrp.Show()
        frm_tanchgrp.listeyukle()
    End Sub
    Private Sub cmch_tanmssnf_Click(sender As Object, e As EventArgs) Handles cmch_tanmssnf.Click
        frm_tanchsnf.Show()
        frm_tanchsnf.listeyukle()
    End Sub
    Private Sub cmch_tanpchgrp_Click(sender As Object, e As EventArgs) Handles cmch_tanpchgrp.Click
        frm_tanpchgrp.Show()
        frm_tanpchgrp.listeyukle()
    End Sub
    Private Sub cmch_tanprsgrp_Click(sender As Object, e As EventArgs) Handles cmch_tanprsgrp.Click
        frm_tanprsgrp.Show()
        frm_tanprsgrp.listeyukle()
    End Sub
    ' Fatura - İrsaliye
    Private Sub cmf_af_alis_Click(sender As Object, e As EventArgs) Handles cmf_af_alis.Click
        frm_fatalliste.Show()
        ' Invoice lists use listeyukle and new invoices use xyeniset. Purchase entry has three
        ' separate forms, frm_fatal_akr, frm_fatal_emt and frm_fatHizmet, each with its own menu.
        frm_fatalliste.listeyukle()
    End Sub
    Private Sub cmmfat_akyeni_Click(sender As Object, e As EventArgs) Handles cmmfat_akyeni.Click
        frm_fatal_akr.Show()
        frm_fatal_akr.xyeniset()
    End Sub
    Private Sub cmmfat_emtyeni_Click(sender As Object, e As EventArgs) Handles cmmfat_emtyeni.Click
        frm_fatal_emt.Show()
        frm_fatal_emt.xyeniset()
    End Sub
    Private Sub cmmfat_hizmyeni_Click(sender As Object, e As EventArgs) Handles cmmfat_hizmyeni.Click
        frm_fatHizmet.Show()
        frm_fatHizmet.xyeniset()
    End Sub
    Private Sub cmf_sf_lsi_Click(sender As Object, e As EventArgs) Handles cmf_sf_lsi.Click
        frm_fatsatliste.Show()
        frm_fatsatliste.listeyukle()
    End Sub
    Private Sub cmmyenisatfat_Click(sender As Object, e As EventArgs) Handles cmmyenisatfat.Click
        frm_fatsat_std.Show()
        frm_fatsat_std.xyeniset()
    End Sub
    Private Sub cmf_ir_ilis_Click(sender As Object, e As EventArgs) Handles cmf_ir_ilis.Click
        frm_irsalliste.Show()
        frm_irsalliste.listeyukle()
    End Sub
    Private Sub cmmirsal_yenialiss1_Click(sender As Object, e As EventArgs) Handles cmmirsal_yenialiss1.Click
        frm_irsalyeni.Show()
        ' ilkyuklemeler runs before xyeniset on each open. Keep this order if the form gets
        ' another entry point; cm_csyeni_Click uses the same two-step order for frm_cksntyeni.
        frm_irsalyeni.ilkyuklemeler()
        frm_irsalyeni.xyeniset()
    End Sub
    Private Sub cmmfatkontrol_Click(sender As Object, e As EventArgs) Handles cmmfatkontrol.Click
        ' frm_chfisfat_kontrol is only shown here, with no entry method.
        frm_chfisfat_kontrol.Show()
    End Sub
    ' Banka, Kasa, Çek-Senet
    Private Sub cmmb_hliste_Click(sender As Object, e As EventArgs) Handles cmmb_hliste.Click
        frm_bnkliste.Show()
        frm_bnkliste.listeyukle()
    End Sub
    Private Sub cmmb_hyeni_Click(sender As Object, e As EventArgs) Handles cmmb_hyeni.Click
        frm_bnkyeni.Show()
        frm_bnkyeni.belirle_yeni()
    End Sub
    Private Sub cmmb_h_haval_Click(sender As Object, e As EventArgs) Handles cmmb_h_haval.Click
        ' yasakmenu disables cmmb_h_haval for both BNKISHV and BNKVRMN, so either code keeps the
        ' user from reaching this handler through the menu.
        frm_bnkislem.Show()
        frm_bnkislem.xyeniset()
    End Sub
    Private Sub cmmb_h_kkt_Click(sender As Object, e As EventArgs) Handles cmmb_h_kkt.Click
        frm_bnkkktislem.Show()
        frm_bnkkktislem.xyeniset()
    End Sub
    Private Sub cmbnk_tangrp_Click(sender As Object, e As EventArgs) Handles cmbnk_tangrp.Click
        frm_tanbnkgrp.Show()
        frm_tanbnkgrp.listeyukle()
    End Sub
    Private Sub cmk_kasam_Click(sender As Object, e As EventArgs) Handles cmk_kasam.Click
        ' yasakmenu disables cmk_kasam for the KSAMRKK code.
        frm_kasa.Show()
        frm_kasa.listeyukle()
    End Sub
    Private Sub cmks_tkasa_Click(sender As Object, e As EventArgs) Handles cmks_tkasa.Click
        frm_tankasa.Show()
        frm_tankasa.listeyukle()
    End Sub
    Private Sub cmcs_cslis_Click(sender As Object, e As EventArgs) Handles cmcs_cslis.Click
        frm_cksntliste.Show()
        frm_cksntliste.listeyukle()
    End Sub
    Private Sub cm_csyeni_Click(sender As Object, e As EventArgs) Handles cm_csyeni.Click
        frm_cksntyeni.Show()
        frm_cksntyeni.ilkyuklemeler()
        frm_cksntyeni.belirle_yeni()
    End Sub
    ' Vardiya
    Private Sub cmv_pv_plis_Click(sender As Object, e As EventArgs) Handles cmv_pv_plis.Click
        frm_povardliste.Show()
        frm_povardliste.listeyukle()
    End Sub
    Private Sub cmm_pvrd_yeni_Click(sender As Object, e As EventArgs) Handles cmm_pvrd_yeni.Click
        ' frm_povaryeni gets no entry method, while the market shift form's new entry below calls
        ' yeni().
        frm_povaryeni.Show()
    End Sub
    ''' <summary>
    ''' Opens the branch's open pump shift (pvdurum "Açık") the way the shift list's detail does.
    ''' With none or several open, the shift list opens so that one can be picked there.
    ''' </summary>
    Private Sub cmv_pv_islem_Click(sender As Object, e As EventArgs) Handles cmv_pv_islem.Click
        ' gelen_vrdid, gelen_ada and mm are shared fields that cmv_mv_islem_Click also writes, so
        ' they are cleared first. If mm kept 1 from an earlier call, a single open shift here
        ' would count as 2 and send the user to the list.
        gelen_vrdid = "" : gelen_ada = "" : mm = 0
        Try
            ' TOP 2 is enough to tell no shift, one shift and several apart; with three open
            ' shifts the loop still stops at mm = 2. left(pvdurum,1) = 'A' matches any status
            ' beginning with A, and the newest shift by actarih is read first.
            cmd5 = New SqlClient.SqlCommand("Select top 2 pvrid, pvrada From tbl_pvrdada where left(pvdurum,1) = 'A' and sbid = @sbid order by actarih desc", conS)
            ' The label text is multiplied by 1 to get a number, and CInt turns it into the
            ' integer sbid, so "3" becomes 3. Text that is not numeric throws, and the Catch turns
            ' that into mm = 0, which opens the shift list.
            cmd5.Parameters.AddWithValue("@sbid", CInt(lb_sube.Text * 1))
            dread5 = cmd5.ExecuteReader
            Do While dread5.Read
                mm = mm + 1
                ' With two rows these fields end up holding the second, older row. The mm test
                ' below sends that case to the list, so only a single row's values reach belirle.
                gelen_vrdid = dread5("pvrid").ToString
                gelen_ada = dread5("pvrada").ToString
            Loop
            dread5.Close()
            cmd5.Dispose()
        Catch ex As Exception
            ' mm is set to 0 so that a read which failed after one row does not open that row as
            ' if it were the only open shift.
            mm = 0
            xmesaj("SEL tbl_pvrdada", Err.Description, False)
            ' The close is wrapped because dread5 is a shared field that may be Nothing when
            ' ExecuteReader itself failed. Any error raised by Close is ignored.
            Try : dread5.Close() : Catch ex2 As Exception : End Try
        End Try
        ' mm is 0 when no shift is open or the read failed, and 2 when several are open. Both
        ' cases open frm_povardliste instead.
        If mm <> 1 Then
            xmesaj(Me.Text, "Açık Vardiya Seçiniz..", False)
            frm_povardliste.Show()
            frm_povardliste.listeyukle()
            Exit Sub
        End If
        frm_povardislem.Show()
        ' belirle receives the shift id and the pvrada value of the single open row.
        frm_povardislem.belirle(gelen_vrdid, gelen_ada)
    End Sub
    Private Sub cmv_mv_lis_Click(sender As Object, e As EventArgs) Handles cmv_mv_lis.Click
        frm_mavardliste.Show()
        frm_mavardliste.listeyukle()
    End Sub
    Private Sub cmm_m_vrdyeni_Click(sender As Object, e As EventArgs) Handles cmm_m_vrdyeni.Click
        frm_mavaryeni.Show()
        frm_mavaryeni.yeni()
    End Sub
    ''' <summary>
    ''' Opens the branch's open market shift (durum "Açık") as the market shift list's detail does,
    ''' passing shift number, cashier and till. With none or several open, the list opens.
    ''' </summary>
    Private Sub cmv_mv_islem_Click(sender As Object, e As EventArgs) Handles cmv_mv_islem.Click
        ' Same clearing as the pump shift handler, here also for gelen_vkasiyer and gelen_vkasa,
        ' which this handler fills.
        gelen_vrdid = "" : gelen_vkasiyer = "" : gelen_vkasa = "" : mm = 0
        Try
            ' This query follows the pump shift one: TOP 2 from tbl_mrkkasa where the status
            ' begins with A, newest first by actrh. It reads mvrno, prsad and mvrkasa.
            cmd5 = New SqlClient.SqlCommand("Select top 2 mvrno, prsad, mvrkasa From tbl_mrkkasa where left(durum,1) = 'A' and sbid = @sbid order by actrh desc", conS)
            cmd5.Parameters.AddWithValue("@sbid", CInt(lb_sube.Text * 1))
            dread5 = cmd5.ExecuteReader
            Do While dread5.Read
                mm = mm + 1
                gelen_vrdid = dread5("mvrno").ToString
                gelen_vkasiyer = dread5("prsad").ToString
                gelen_vkasa = dread5("mvrkasa").ToString
            Loop
            dread5.Close()
            cmd5.Dispose()
        Catch ex As Exception
            ' As in the pump shift handler, any failure makes mm 0, so the market shift list
            ' opens.
            mm = 0
            xmesaj("SEL tbl_mrkkasa", Err.Description, False)
            Try : dread5.Close() : Catch ex2 As Exception : End Try
        End Try
        If mm <> 1 Then
            xmesaj(Me.Text, "Açık Vardiya Seçiniz..", False)
            frm_mavardliste.Show()
            frm_mavardliste.listeyukle()
            Exit Sub
        End If
        frm_mavardislem.Show()
        ' belirle takes three values here (shift number, cashier and till), against two for the
        ' pump shift form.
        frm_mavardislem.belirle(gelen_vrdid, gelen_vkasiyer, gelen_vkasa)
    End Sub
    Private Sub cmmyagbosalt_Click(sender As Object, e As EventArgs) Handles cmmyagbosalt.Click
        frm_akryagbosalt.Show()
        frm_akryagbosalt.start()
    End Sub
    Private Sub cmvrd_tanada_Click(sender As Object, e As EventArgs) Handles cmvrd_tanada.Click
        frm_tanvrdada.Show()
        frm_tanvrdada.listeyukle()
    End Sub
    Private Sub cmvrd_tansayac_Click(sender As Object, e As EventArgs) Handles cmvrd_tansayac.Click
        frm_tansayac.Show()
        frm_tansayac.listeyukle()
    End Sub
    ' Kartlı Sistem
    Private Sub cmksis_yenvprois_Click(sender As Object, e As EventArgs) Handles cmksis_yenvprois.Click
        frm_vproislem.Show()
        ' frm_vproislem and frm_vprohavuz are entered with a belirle that takes no arguments,
        ' unlike the shift forms' belirle.
        frm_vproislem.belirle()
    End Sub
    Private Sub cmksis_vprohavu_Click(sender As Object, e As EventArgs) Handles cmksis_vprohavu.Click
        frm_vprohavuz.Show()
        frm_vprohavuz.belirle()
    End Sub
    Private Sub cmvos_krtliste_Click(sender As Object, e As EventArgs) Handles cmvos_krtliste.Click
        frm_voskartliste.Show()
        frm_voskartliste.listeyukle()
    End Sub
    Private Sub cmmvosyenikart_Click(sender As Object, e As EventArgs) Handles cmmvosyenikart.Click
        frm_voskartyeni.Show()
        frm_voskartyeni.ilk_yukle()
        ' ilk_yukle runs before belirle_yeni, the same two-step order that frm_irsalyeni and
        ' frm_cksntyeni use.
        frm_voskartyeni.belirle_yeni()
    End Sub
    Private Sub cmvos_yeniis_Click(sender As Object, e As EventArgs) Handles cmvos_yeniis.Click
        frm_vosislem.Show()
        frm_vosislem.belirle()
    End Sub
    ''' <summary>
    ''' Opened from the menu the pool has no shift to post into; only a "VRD" caller moves slips.
    ''' </summary>
    Private Sub cmvos_havuz_Click(sender As Object, e As EventArgs) Handles cmvos_havuz.Click
        frm_voshavuz.Show()
        frm_voshavuz.belirle("MDI", "0", "0")
    End Sub
    Private Sub cmksis_tankampliste_Click(sender As Object, e As EventArgs) Handles cmksis_tankampliste.Click
        frm_kampanLst.Show()
        frm_kampanLst.listeyukle()
    End Sub
    Private Sub cmksis_tanvosterm_Click(sender As Object, e As EventArgs) Handles cmksis_tanvosterm.Click
        frm_tanvosterm.Show()
        frm_tanvosterm.listeyukle()
    End Sub
    ' Diğer - Tanımlar
    Private Sub cmgtan_doviz_Click(sender As Object, e As EventArgs) Handles cmgtan_doviz.Click
        frm_tandoviz.Show()
        frm_tandoviz.listeyukle()
    End Sub
    Private Sub cmgtan_kullanici_Click(sender As Object, e As EventArgs) Handles cmgtan_kullanici.Click
        frm_tankullanici.Show()
        frm_tankullanici.listeyukle()
    End Sub
    Private Sub cmgtan_kulgrp_Click(sender As Object, e As EventArgs) Handles cmgtan_kulgrp.Click
        frm_tankulgrup.Show()
        ' frm_tankulgrup edits the group prohibitions that yasaklariuygula reads; the menus are
        ' disabled from them when the login calls yasaklariuygula.
        frm_tankulgrup.listeyukle()
    End Sub
    Private Sub cmgtan_sms_Click(sender As Object, e As EventArgs) Handles cmgtan_sms.Click
        frm_tansms.Show()
        ' frm_tansms edits the tbl_smsset row that smsbilgial reads into the SMS labels.
        frm_tansms.belirleilk()
    End Sub
    Private Sub cmgtan_mail_Click(sender As Object, e As EventArgs) Handles cmgtan_mail.Click
        frm_tanmail.Show()
        frm_tanmail.belirleilk()
    End Sub
    Private Sub cmmotoparamet_Click(sender As Object, e As EventArgs) Handles cmmotoparamet.Click
        frm_tanotomas.Show()
        frm_tanotomas.start()
    End Sub
#Region "Ajanda"
    ''' <summary>
    ''' The agenda keeps one note per user, day and month in TBL_USEMSG; the login shows today's
    ''' note. lb_kullanici holds the user name the login reads it with.
    ''' </summary>
    Sub ajandayukle()
        ' The note is keyed by day and month only, with no year. A note saved for a date therefore
        ' shows again on that day and month in any year.
        txtjannot.Text = ver_ogunkumesaj(lb_kullanici.Text, DateTimePicker1.Value.Day, DateTimePicker1.Value.Month)
    End Sub
    Private Sub btnj_kaydet_Click(sender As Object, e As EventArgs) Handles btnj_kaydet.Click
        ' save_usemsg gets the same user, day and month that ajandayukle reads with, so the saved
        ' note is the one shown for the picked date. The confirmation appears only when
        ' int_kullanici1 is 1; otherwise saving is silent.
        save_usemsg(lb_kullanici.Text, DateTimePicker1.Value.Day, DateTimePicker1.Value.Month, txtjannot.Text)
        If int_kullanici1 = 1 Then xmesaj("Ajanda", "Not Kaydedildi..", False)
    End Sub
    Private Sub btnj_yenile_Click(sender As Object, e As EventArgs) Handles btnj_yenile.Click
        ' Refresh reloads from the table, replacing any unsaved text in the note box.
        ajandayukle()
    End Sub
    Private Sub btnj_sil_Click(sender As Object, e As EventArgs) Handles btnj_sil.Click
        ans = MsgBox("Bu Günün Notu Silinsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        ' Only No returns. The YesNo box has no other answer, so Yes goes on to the delete.
        If ans = vbNo Then Exit Sub
        Try
            ' The delete matches the same three keys that loading and saving use. It runs on conR,
            ' while the other queries in this file use conS.
            cmd5 = New SqlClient.SqlCommand("DELETE FROM TBL_USEMSG where userid = @userid and mday = @mday and mmonth = @mmonth", conR)
            cmd5.Parameters.AddWithValue("@userid", lb_kullanici.Text)
            cmd5.Parameters.AddWithValue("@mday", DateTimePicker1.Value.Day)
            cmd5.Parameters.AddWithValue("@mmonth", DateTimePicker1.Value.Month)
            cmd5.ExecuteNonQuery()
            cmd5.Dispose()
            ' The box is cleared only after ExecuteNonQuery returns. On an error the note stays on
            ' screen and the message names the table.
            txtjannot.Text = ""
        Catch ex As Exception
            xmesaj("DEL TBL_USEMSG", Err.Description, False)
        End Try
    End Sub
    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        ' ajandayukle replaces txtjannot.Text, so unsaved edits are lost when the date changes.
        ' Picking another day and coming back shows the stored note.
        ajandayukle()
    End Sub
    ''' <summary>
    ''' Folds the agenda panel to its title and button strips (lblpandurum "0") and opens it to its
    ''' designer height again (lblpandurum "1").
    ''' </summary>
    Sub panelkapa()
        ' The folded height is the sum of the two strips. With Panel2 at 30 and Panel3 at 40 the
        ' panel shrinks to 70, which keeps the title and buttons visible.
        PanelMesaj.Height = Panel2.Height + Panel3.Height
        lblpandurum.Text = "0"
    End Sub
    Private Sub btnpanKapa_Click(sender As Object, e As EventArgs) Handles btnpanKapa.Click
        panelkapa()
    End Sub
    Private Sub btnpanAc_Click(sender As Object, e As EventArgs) Handles btnpanAc.Click
        ' 373 is the open height. If the panel's designer height changes, this number has to
        ' change with it.
        PanelMesaj.Height = 373
        lblpandurum.Text = "1"
    End Sub
    Private Sub txtjannot_GotFocus(sender As Object, e As EventArgs) Handles txtjannot.GotFocus
        ' The note box is tinted while it has focus and returns to a light grey on LostFocus.
        txtjannot.BackColor = Color.LightYellow
    End Sub
    Private Sub txtjannot_LostFocus(sender As Object, e As EventArgs) Handles txtjannot.LostFocus
        txtjannot.BackColor = Color.FromArgb(224, 224, 224)
    End Sub
    Private Sub txtjannot_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtjannot.KeyPress
        ' A note is stored with at most 249 characters (save_usemsg cuts the rest).
        If Len(txtjannot.Text) > 248 And e.KeyChar <> ControlChars.Back And txtjannot.SelectionLength = 0 Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Runs once, five seconds after the login enabled it: for a user without the agenda right
    ''' (Labeljanda) or with no note for today the agenda folds, leaving the quick-launch bar.
    ''' </summary>
    Private Sub TimerStart_Tick(sender As Object, e As EventArgs) Handles TimerStart.Tick
        ' The timer is disabled before anything else, so the tick runs only once per enabling.
        TimerStart.Enabled = False
        ' Or evaluates both sides. A Labeljanda other than "1" folds the panel whatever the note
        ' says. With "1", a note of only spaces still folds it, because Trim makes it empty.
        If Labeljanda.Text <> "1" Or Trim(txtjannot.Text) = "" Then panelkapa()
    End Sub
#End Region
    ''' <summary>
    ''' Switching user closes the open windows and this one and shows the login again, which opens
    ''' the main window for the new user.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ans = MsgBox("Kullanıcı Değiştirilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        ' Only Yes goes on; No leaves every window as it is.
        If ans = vbNo Then Exit Sub
        ' ToList copies OpenForms first. Closing a form removes it from that collection, and
        ' changing a collection while For Each runs over it raises an exception.
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If frm IsNot Me Then frm.Close()
        Next
        ' The login's Load opens the master database again.
        conAC.Close()
        frm_login.Show()
        Me.Close()
    End Sub
    Private Sub YeniPrkMüşteriKartıToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YeniPrkMüşteriKartıToolStripMenuItem.Click
        frm_pchyeni.Show()
        ' frm_pchyeni is opened for a new card with belirle_yeni, as the other card forms are.
        frm_pchyeni.belirle_yeni()
    End Sub
    Private Sub cmmpchsms_Click(sender As Object, e As EventArgs) Handles cmmpchsms.Click
        frm_smsyeni.Show()
        ' Same call as cmmsmsgon_Click; keep the two in step.
        frm_smsyeni.tekmesaj("")
    End Sub
End Class
