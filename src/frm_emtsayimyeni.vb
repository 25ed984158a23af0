' Windows form that creates a goods count, hands each group to the counting form, settles the
' final difference and can reverse a finished count. It uses the shared connections and the shared
' variables mm and kk. In new mode (lblgosterge "0") the user ticks groups, and kayitislemler
' writes a master row, then one row per ticked group, then one detail row per stock item of each
' group. After belirle_sayimdetay loads an existing count, lblgosterge is "1". Double-clicking a
' group then opens frm_emtsayimdevam, and btnkaydet runs the acceptance. The acceptance books the
' total difference against an expense card (Button3) or splits it over checked staff (Button4),
' then posts per-item movements; cmsayimgeri removes those postings and sets the count back to
' "Devam".
Imports System.Data.SqlClient
Public Class frm_emtsayimyeni
    ''' <summary>
    ''' Row index used by every list-filling method: the row just added via Items.Add is addressed
    ''' as Items(ingCount) to append its sub-items, so it must be reset to 0 after each Clear.
    ''' </summary>
    Private ingCount As Decimal
    Private a11s As String
    Private aaack As String
    Private kisibasiacikfazla As String

    ''' <summary>
    ''' Startup puts the form in the idle state, fills depots 1 to 6 and the staff list, and stacks
    ''' the two settlement panels at the same position so only one shows at a time.
    ''' </summary>
    Private Sub frm_emtsayimyeni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Height = 574
        xaciliset()
        btndevam.Visible = False
        cmsayimgeri.Enabled = False
        cmbdepo.Items.Clear()
        cmbdepo.Items.Add("1")
        cmbdepo.Items.Add("2")
        cmbdepo.Items.Add("3")
        cmbdepo.Items.Add("4")
        cmbdepo.Items.Add("5")
        cmbdepo.Items.Add("6")
        GroupAFPers.Top = GroupAFGelir.Top
        cmb_ggyukle_gider(cmbgg)
        personlistele()
        Try
            ' The branch number picks the depot: branch "3" gives index 2, which is item "3". A
            ' non-numeric branch or one above 6 throws and falls back to the first depot.
            cmbdepo.SelectedIndex = MDI1.lb_sube.Text * 1 - 1
        Catch ex As Exception
            cmbdepo.SelectedIndex = 0
        End Try
        cmbdurum.Items.Clear()
        cmbdurum.Items.Add("Devam")
        cmbdurum.Items.Add("Bitti")
        cmbdurum.SelectedIndex = 0
        GroupSet3.Height = 76
        cmbaftur.Items.Clear()
        cmbaftur.Items.Add("Gider")
        cmbaftur.Items.Add("Personel")
        cmbaftur.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Opens an existing count for counting or acceptance; the date string fills both the date and
    ''' the time pickers.
    ''' </summary>
    Public Sub belirle_sayimdetay(ByVal sayimno_ As String, ByVal tarih_ As String, ByVal aciklama_ As String, ByVal ackmiktar_ As String, ByVal ack_tutar_ As String, ByVal durum_ As String, ByVal aftur_ As String, ByVal depo_ As String)
        txtsayimno.Text = sayimno_
        dttarih.Value = tarih_
        dtsaat.Value = tarih_
        txtaciklama.Text = aciklama_
        lblacik_miktar.Text = ackmiktar_
        lblacik_tutar.Text = ack_tutar_
        cmbdurum.Text = durum_
        cmbaftur.Text = aftur_
        cmbdepo.Text = depo_
        cmm_yeni.Enabled = False
        btnyeni.Enabled = False
        lvgrp.Enabled = True
        ' Switching lblgosterge to "1" makes btnkaydet run kabulislemler and btnyeni open group
        ' counting instead of starting a new count.
        lblgosterge.Text = "1"
        btnyeni.Text = "Grup Sayımı"
        btnyeni.Enabled = True
        btnkaydet.Enabled = True
        ' A finished count can only be reversed, so saving and new-count entry are hidden and only
        ' cmsayimgeri is enabled.
        If durum_ = "Bitti" Then
            btnkaydet.Visible = False
            cmsayimgeri.Enabled = True
            btnyeni.Visible = False
            cmm_yeni.Visible = False
            tl_mesaj.Text = "Grup Sayım Detayı İçin Gruba Çift Tıklayınız.."
        Else
            cmsayimgeri.Enabled = False
        End If
        btnkaydet.Text = "Sayım Kabul"
        ' In this mode groups are chosen by selection, not by tick boxes; grupsecilimi reads
        ' SelectedItems.
        lvgrp.CheckBoxes = False
        grupdoldursayim()
    End Sub
    ''' <summary>
    ''' Lists the active staff of the current branch by name. Column 1 holds the staff code that
    ''' Button4 passes to xprshrk for each checked person.
    ''' </summary>
    Public Sub personlistele()
        lvpl.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlCommand("Select * From tbl_prsmst WHERE sbid =" & Trim(Str(MDI1.lb_sube.Text * 1)) & " and durum ='Aktif'  order by prs_ad", conS)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                lvpl.Items.Add(CStr(dread2S("prs_ad").ToString), 0)
                lvpl.Items(CInt(ingCount)).SubItems.Add(dread2S("prs_kod").ToString)
                ingCount = ingCount + 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the groups saved for this count. Column 3 holds the group status, which
    ''' kabulislemler compares with "Tamamlandı".
    ''' </summary>
    Public Sub grupdoldursayim()
        lvgrp.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlCommand("Select * From tbl_emtsymgrp WHERE sayimno = @sayimno order by grupad", conS)
            cmd2S.Parameters.AddWithValue("@sayimno", txtsayimno.Text)

            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                lvgrp.Items.Add(CStr(dread2S("grupad").ToString), 0)
                ' Quantity difference and amount difference both go through paraformat with "2";
                ' only the amount call passes True.
                lvgrp.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("adetfark").ToString, "2", False))
                lvgrp.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("ytlfark").ToString, "2", True))
                lvgrp.Items(CInt(ingCount)).SubItems.Add(dread2S("gdrum").ToString)
                ingCount = ingCount + 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Lists every group of the branch as candidates for a new count, with zero differences and the
    ''' status "Beklemede".
    ''' </summary>
    Public Sub grupdoldur()
        lvgrp.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlCommand("Select * From tbl_emtgrp WHERE sbid =" & MDI1.lb_sube.Text * 1 & " order by emt_grp", conS)

            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                lvgrp.Items.Add(CStr(dread2S("emt_grp").ToString), 0)
                lvgrp.Items(CInt(ingCount)).SubItems.Add("0")
                lvgrp.Items(CInt(ingCount)).SubItems.Add("0")
                lvgrp.Items(CInt(ingCount)).SubItems.Add("Beklemede")
                ingCount = ingCount + 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Resets the totals and builds a new count number. The generated id keeps only its last 14
    ''' characters; a 20-character id gives "SM" plus 14 characters, so 16 in total.
    ''' </summary>
    Public Sub yenidegerler()
        lblacik_miktar.Text = "0"
        lblacik_tutar.Text = "0"
        txtaciklama.Text = ""
        a11s = sidolustur()
        If Len(a11s) > 14 Then a11s = Microsoft.VisualBasic.Right(a11s, 14)
        txtsayimno.Text = "SM" & a11s
    End Sub
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Idle state: only the new-count commands are active; lbldurum "-" marks that no entry is in
    ''' progress.
    ''' </summary>
    Public Sub xaciliset()
        GroupSet1.Enabled = False
        btnyeni.Enabled = True
        cmm_yeni.Enabled = True
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        btnvazgec.Enabled = False
        cmm_vazgec.Enabled = False
        lvgrp.Enabled = False
        lbldurum.Text = "-"
    End Sub
    ''' <summary>
    ''' Entry state for a new count. The status is forced to "Devam" and locked, and lbldurum
    ''' becomes "y".
    ''' </summary>
    Public Sub xyeniset()
        cmbdurum.SelectedIndex = 0
        cmbdurum.Enabled = False
        lvgrp.Enabled = True
        GroupSet1.Enabled = True
        btnyeni.Enabled = False
        cmm_yeni.Enabled = False
        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        btnvazgec.Enabled = True
        cmm_vazgec.Enabled = True
        lbldurum.Text = "y"
        ' The number shown is the one built in this call, even when the caller already called
        ' yenidegerler.
        yenidegerler()
        Try
            dttarih.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter walks the fields in order: date, description, depot, save button. Escape on the date
    ''' closes the form.
    ''' </summary>
    Private Sub dttarih_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dttarih.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtaciklama.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub dttarih_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dttarih.ValueChanged
    End Sub
    Private Sub txtaciklama_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbdepo.Focus()
        End If
    End Sub
    Private Sub cmbdepo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbdepo.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
    End Sub
    ''' <summary>
    ''' One button, two meanings: it saves a new count in mode "0" and accepts a loaded count
    ''' otherwise.
    ''' </summary>
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        If lblgosterge.Text = "0" Then
            kayitislemler()
        Else
            kabulislemler()
        End If
    End Sub
    ''' <summary>
    ''' Acceptance refuses while any group row is not "Tamamlandı". It then loads the item
    ''' differences and enlarges GroupSet3 to show the settlement choice.
    ''' </summary>
    Public Sub kabulislemler()
        If lvgrp.Items.Count = 0 Then Exit Sub
        mm = 0
        For kk As Integer = 0 To lvgrp.Items.Count - 1
            If lvgrp.Items(kk).SubItems(3).Text <> "Tamamlandı" Then
                mm = mm + 1
            End If
        Next
        If mm * 1 > 0 Then
            MsgBox("Tüm Grupların Sayımı Tamamlanmamış !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        GroupSet3.Enabled = True
        btnkaydet.Enabled = False
        sayimdetaydoldur()
        btndevam.Visible = True
        btnyeni.Enabled = False
        lvgrp.Enabled = False
        GroupSet3.Height = 335
        ' Both settlement panels stay hidden until btndevam shows the one picked in cmbaftur.
        GroupAFGelir.Visible = False
        GroupAFPers.Visible = False
        cmbaftur.Focus()
    End Sub
    ''' <summary>
    ''' Loads the detail rows sorted by group and code. Column 3 is the difference and column 4 the
    ''' unit price; sayimdetaykaydet and the reversal read them from here.
    ''' </summary>
    Public Sub sayimdetaydoldur()
        lvs.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlCommand("Select * From tbl_emtsymdet WHERE sayimno = @sayimno order by grupad,kod", conS)
            cmd2S.Parameters.AddWithValue("@sayimno", txtsayimno.Text)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                lvs.Items.Add(CStr(dread2S("kod").ToString))
                lvs.Items(CInt(ingCount)).SubItems.Add(dread2S("barkod").ToString)
                lvs.Items(CInt(ingCount)).SubItems.Add(dread2S("stokad").ToString)
                ' The `* 1` conversions throw on non-numeric text. The catch then empties the list,
                ' so the settlement, which reads columns 3 and 4 of it, finds no rows and stops.
                lvs.Items(CInt(ingCount)).SubItems.Add(dread2S("fark").ToString * 1)
                lvs.Items(CInt(ingCount)).SubItems.Add(dread2S("bfiyat").ToString * 1)
                lvs.Items(CInt(ingCount)).SubItems.Add(dread2S("toplam").ToString * 1)
                ingCount = ingCount + 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lvs.Items.Clear()
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Saves a new count in this order: master, then group rows, then item rows. A failed master
    ''' save, reported through int_sym1kayit = 0, re-enables saving and writes nothing else.
    ''' </summary>
    Public Sub kayitislemler()
        If lvgrp.Items.Count = 0 Then Exit Sub
        aaack = ""
        mm = 0
        For kk As Integer = 0 To lvgrp.Items.Count - 1
            If lvgrp.Items(kk).Checked = True Then
                ' Builds a path of ticked group names, for example "/A/B" for groups A and B. It
                ' becomes the default description "Emtia Sayımı /A/B".
                aaack = aaack & "/" & lvgrp.Items(kk).Text
                mm = mm + 1
            End If
        Next
        If mm = 0 Then
            MsgBox("Sayılacak Grup Seçimi Yapınız !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        txtaciklama.Text = Trim(txtaciklama.Text)
        If txtaciklama.Text = "" Then txtaciklama.Text = "Emtia Sayımı " & aaack
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        ' The timestamp joins the first 10 characters of the date's string form with the first 5
        ' of the time of day, for example "14:05".
        islemtarih = dttarih.Value.Date.ToString.Substring(0, 10) & " " & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)
        save_esayim_master(txtsayimno.Text, islemtarih, txtaciklama.Text, cmbdurum.Text, mm * 1, cmbdepo.Text)
        If int_sym1kayit = 0 Then
            MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Ayrıntısı İçin Log Dosyalarını İnceleyiniz..", MsgBoxStyle.Exclamation)
            btnkaydet.Enabled = True
            cmm_kaydet.Enabled = True
            Exit Sub
        End If
        ' The progress bar counts all group rows, ticked or not; Value follows the loop index and
        ' is set to Maximum at the end.
        prbar.Maximum = lvgrp.Items.Count
        ' Every group row is written before any item row.
        For kk As Integer = 0 To lvgrp.Items.Count - 1
            If lvgrp.Items(kk).Checked = True Then
                save_esayim_grup(txtsayimno.Text, lvgrp.Items(kk).Text, MDI1.lb_sube.Text)
            End If
        Next
        Application.DoEvents()
        For kk As Integer = 0 To lvgrp.Items.Count - 1
            prbar.Value = kk
            If lvgrp.Items(kk).Checked = True Then
                sayimgrp_det_kaydet(lvgrp.Items(kk).Text)
            End If
        Next
        prbar.Value = prbar.Maximum
        xaciliset()
        MsgBox("Kayıt Başarılı !")
        If frm_emtsayimliste.Visible = True Then frm_emtsayimliste.listeyukle()
    End Sub
    ''' <summary>
    ''' Copies each stock item of one group, ordered by code, into the count's details through
    ''' save_esayim_detay. It passes code, name, barcode, vitrinmiktar and satisfiyat1 for each
    ''' item. The query runs on conR rather than conS.
    ''' </summary>
    Public Sub sayimgrp_det_kaydet(ByVal grup_ As String)
        Try
            cmd2S = New SqlCommand("Select * From tbl_emtstk WHERE emt_grp = @grup order by stk_kod", conR)
            cmd2S.Parameters.AddWithValue("@grup", grup_)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                save_esayim_detay(txtsayimno.Text, grup_, dread2S("stk_kod").ToString, dread2S("stk_ad").ToString, dread2S("barkod").ToString, dread2S("vitrinmiktar").ToString, dread2S("satisfiyat1").ToString)
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    Private Sub cmm_kaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub
    ''' <summary>
    ''' Mode "0" starts a new count; mode "1" opens counting for the selected group.
    ''' </summary>
    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        If lblgosterge.Text = "0" Then
            yenidegerler()
            xyeniset()
        Else
            grupsayimislemleri()
        End If
    End Sub
    ''' <summary>
    ''' Needs a selected group. Opens frm_emtsayimdevam and passes it the count number, depot, group
    ''' name, short date and status.
    ''' </summary>
    Public Sub grupsayimislemleri()
        mm = 0
        grupsecilimi()

        If mm = 0 Then
            MsgBox("Grup Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        frm_emtsayimdevam.Show()
        frm_emtsayimdevam.belirle(txtsayimno.Text, cmbdepo.Text, lvgrp.SelectedItems(0).Text, dttarih.Value.ToShortDateString, cmbdurum.Text)
    End Sub
    ''' <summary>
    ''' Reading SelectedItems(0) throws when nothing is selected, so mm comes back as 1 for a
    ''' selection and 0 for none.
    ''' </summary>
    Public Sub grupsecilimi()
        Try
            kk = lvgrp.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub cmm_yeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_yeni.Click
        yenidegerler()
        xyeniset()
    End Sub
    Private Sub cmm_vazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_vazgec.Click
        xaciliset()
    End Sub
    Private Sub btnvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvazgec.Click
        xaciliset()
    End Sub
    ''' <summary>
    ''' Double-click counting only works on a loaded count (mode "1").
    ''' </summary>
    Private Sub lvgrp_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvgrp.DoubleClick
        If lblgosterge.Text <> "1" Then Exit Sub
        grupsayimislemleri()
    End Sub

    Private Sub cmbaftur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbaftur.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btndevam.Focus()
        End If
    End Sub

    Private Sub cmbaftur_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbaftur.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Index 0 shows the expense-card panel and index 1 the staff panel; the button then hides
    ''' itself until the panel is reset.
    ''' </summary>
    Private Sub btndevam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndevam.Click
        If cmbaftur.SelectedIndex = 0 Then
            GroupAFGelir.Visible = True

            GroupAFPers.Visible = False
            cmbgg.Focus()
        ElseIf cmbaftur.SelectedIndex = 1 Then
            GroupAFGelir.Visible = False
            GroupAFPers.Visible = True
            lvpl.Focus()
        End If
        btndevam.Visible = False
    End Sub
    ''' <summary>
    ''' Collapses the settlement area back to 76 and re-enables the group list, undoing the layout
    ''' set by kabulislemler; Button1 does the same.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        GroupSet3.Height = 76
        GroupAFGelir.Visible = False
        GroupAFPers.Visible = False
        btndevam.Visible = False
        lvgrp.Enabled = True
        GroupSet3.Enabled = False
        btnkaydet.Enabled = True
        btnyeni.Enabled = True
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        GroupSet3.Height = 76
        GroupAFGelir.Visible = False
        GroupAFPers.Visible = False
        btndevam.Visible = False
        lvgrp.Enabled = True
        GroupSet3.Enabled = False
        btnkaydet.Enabled = True
        btnyeni.Enabled = True
    End Sub
    ''' <summary>
    ''' Settlement against an expense card. It needs a card name and loaded detail rows, and it
    ''' disables itself to prevent a second run.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If cmbgg.Text = "" Then
            MsgBox("Gider Kartı Seçiniz.. !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lvs.Items.Count = 0 Then
            MsgBox("Sayım Detayları Yüklenemedi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If frm_emtsayimdevam.Visible = True Then frm_emtsayimdevam.Close()
        Button3.Enabled = False
        Application.DoEvents()
        ' The count is marked "Bitti" with settlement type "Gider" before anything is posted.
        push_emt_sayim_AK("Bitti", "Gider", txtsayimno.Text)
        lblafgiderkod.Text = get_GGKkod_addan(cmbgg.Text)
        ' A card code of "0" means the name was not found, so no amount is booked; the item
        ' movements below still run.
        If lblafgiderkod.Text <> "0" Then
            ' A positive total is booked as "Sayım Açığı" in the first amount slot. A negative
            ' total is booked as "Sayım Fazlası", negated into the second slot; for example -40
            ' books 40. A zero total books nothing.
            If lblacik_tutar.Text * 1 > 0 Then
                xgelgithrk(lblafgiderkod.Text, Now.ToString, belgenoolustur, "Sayım Açığı", lblacik_tutar.Text, "0", "Sayım", "0", "Sayım", txtsayimno.Text, sidolustur, "1", 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
            ElseIf lblacik_tutar.Text * 1 < 0 Then
                xgelgithrk(lblafgiderkod.Text, Now.ToString, belgenoolustur, "Sayım Fazlası", "0", lblacik_tutar.Text * -1, "Sayım", "0", "Sayım", txtsayimno.Text, sidolustur, "1", 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
            End If
        Else
            MsgBox("Gider Kartı Bilgisi Okunamadı !", MsgBoxStyle.Exclamation)
        End If
        sayimdetaykaydet()
        MsgBox("Sayım Kaydedildi !", MsgBoxStyle.Information)
        If frm_emtsayimliste.Visible = True Then frm_emtsayimliste.listeyukle()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Posts one movement per detail row into the depot of cmbdepo, with the row's unit price in
    ''' three price slots.
    ''' </summary>
    Public Sub sayimdetaykaydet()
        prbar.Maximum = lvs.Items.Count
        Application.DoEvents()
        For kk As Integer = 0 To lvs.Items.Count - 1
            prbar.Value = kk
            ' A positive difference is posted as "Sayım Açığı" in the second quantity slot. A
            ' negative one is posted as "Sayım Fazlası", negated into the first slot; for example
            ' -2 posts 2. Rows with zero difference are skipped.
            If lvs.Items(kk).SubItems(3).Text * 1 > 0 Then
                xemthrk(lvs.Items(kk).Text, Now.ToString, belgenoolustur, "Sayım Açığı", "0", lvs.Items(kk).SubItems(3).Text * 1, "Sayım", lvs.Items(kk).SubItems(4).Text, "0", "0", lvs.Items(kk).SubItems(4).Text, lvs.Items(kk).SubItems(4).Text, "0", "Sayım", txtsayimno.Text, sidolustur, "0", "0", 0, cmbdepo.Text * 1, True)
            ElseIf lvs.Items(kk).SubItems(3).Text * 1 < 0 Then
                xemthrk(lvs.Items(kk).Text, Now.ToString, belgenoolustur, "Sayım Fazlası", lvs.Items(kk).SubItems(3).Text * -1, "0", "Sayım", lvs.Items(kk).SubItems(4).Text, "0", "0", lvs.Items(kk).SubItems(4).Text, lvs.Items(kk).SubItems(4).Text, "0", "Sayım", txtsayimno.Text, sidolustur, "0", "0", 0, cmbdepo.Text * 1, True)
            End If
        Next
        prbar.Value = prbar.Maximum
    End Sub
    ''' <summary>
    ''' Settlement split across staff. mm is first the result of rakamkontrol, which resets a
    ''' rejected total to "0", and then the number of checked staff.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If lvpl.Items.Count = 0 Then
            MsgBox("Personel Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        mm = rakamkontrol(lblacik_tutar.Text, False)
        If mm = 0 Then lblacik_tutar.Text = "0"
        mm = 0
        For kk As Integer = 0 To lvpl.Items.Count - 1
            If lvpl.Items(kk).Checked = True Then
                mm = mm + 1
            End If
        Next
        If mm = 0 Then
            MsgBox("Personel Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lvs.Items.Count = 0 Then
            MsgBox("Sayım Detayları Yüklenemedi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If frm_emtsayimdevam.Visible = True Then frm_emtsayimdevam.Close()
        Button4.Enabled = False
        Application.DoEvents()

        push_emt_sayim_AK("Bitti", "Personel", txtsayimno.Text)

        ' A zero total posts nothing to staff, but the count is still marked "Bitti" and the item
        ' movements are still posted.
        If lblacik_tutar.Text * 1 = 0 Then
        Else
            ' The per-person share is the total divided by the checked count, then reformatted
            ' through paraformat. For example, 100 over 3 staff gives 33.333…, and each entry's
            ' description is "1/3".
            kisibasiacikfazla = (lblacik_tutar.Text * 1) / mm
            kisibasiacikfazla = paraformat(kisibasiacikfazla, "2", True)
            If lblacik_tutar.Text * 1 > 0 Then
                For kk As Integer = 0 To lvpl.Items.Count - 1
                    If lvpl.Items(kk).Checked = True Then
                        xprshrk(lvpl.Items(kk).SubItems(1).Text, Now.ToString, belgenoolustur, "Sayım Açığı 1/" & mm, kisibasiacikfazla * 1, "0", "Sayım", "0", "Sayım", txtsayimno.Text, sidolustur, "1", MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)
                    End If
                Next
            ElseIf lblacik_tutar.Text * 1 < 0 Then
                For kk As Integer = 0 To lvpl.Items.Count - 1
                    If lvpl.Items(kk).Checked = True Then
                        ' For a surplus the share is negative, so it is negated into the second
                        ' amount slot; -90 over 2 staff gives 45 each.
                        xprshrk(lvpl.Items(kk).SubItems(1).Text, Now.ToString, belgenoolustur, "Sayım Fazlası 1/" & mm, "0", kisibasiacikfazla * -1, "Sayım", "0", "Sayım", txtsayimno.Text, sidolustur, "1", MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)
                    End If
                Next
            End If
        End If


        sayimdetaykaydet()
        If frm_emtsayimliste.Visible = True Then frm_emtsayimliste.listeyukle()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reverses a finished count after confirmation. It reloads the detail rows first, because the
    ''' per-item push_emtkart calls loop over lvs.
    ''' </summary>
    Private Sub cmsayimgeri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsayimgeri.Click
        ans = MsgBox("Sayım Geri Alınıyor...", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then Exit Sub
        If frm_emtsayimdevam.Visible = True Then frm_emtsayimdevam.Close()
        cmsayimgeri.Enabled = False
        sayimdetaydoldur()
        Application.DoEvents()
        tl_mesaj.Text = "Geri Alınıyor.. Lütfen Bekleyiniz !"
        ' Entries tied to the count number are removed before each item's push_emtkart call with
        ' "*" and the count's depot.
        delete_emthrk_karsikod(txtsayimno.Text)
        prbar.Maximum = lvs.Items.Count
        For kk As Integer = 0 To lvs.Items.Count - 1
            push_emtkart(lvs.Items(kk).Text, "*", cmbdepo.Text * 1)
            prbar.Value = kk
        Next
        Application.DoEvents()
        delete_ggislemkarsikod(txtsayimno.Text, "*")

        ' The count goes back to "Devam" with type "Gider" whichever settlement was used, and the
        ' staff entries are removed after it.
        push_emt_sayim_AK("Devam", "Gider", txtsayimno.Text)

        delete_prshrkkarsikod(txtsayimno.Text, "*")
        MsgBox("Sayım Geri Alındı !")
        If frm_emtsayimliste.Visible = True Then frm_emtsayimliste.listeyukle()
        Me.Close()
    End Sub
    Private Sub txtsayimno_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsayimno.TextChanged
    End Sub
    Private Sub txtaciklama_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtaciklama.TextChanged
    End Sub
End Class
