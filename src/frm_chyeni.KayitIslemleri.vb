' Runs the account card form's save, delete, plate, note and balance actions. Key handlers limit
' numeric boxes and move focus on Enter. Leaving the group or class combo fills defaults from
' tbl_chgrp or tbl_chsnf, but only while lbldurum is "y" (new record). kayitislemler checks the
' fields, fills placeholders and calls save_chmst for "y" or edit_chmst for "d", then reads
' int_chkkayit1 to report the result. The readers share cmd2S, dread2S and conS, so only one of
' them can have a reader open at a time; plakasecilimi reports the list selection through mm.
Partial Public Class frm_chyeni
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter moves focus to the save button. Any other key gets through only if it is a digit,
    ''' backspace (Chr(8)) or a comma; the rest are swallowed by setting Handled.
    ''' </summary>
    Private Sub txtvade_fat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvade_fat.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
        If Char.IsDigit(e.KeyChar) = False Then  'yazılan tuş rakam değilse
            If e.KeyChar <> Chr(8) Then ' geri silme tuşu değilse
                If e.KeyChar <> "," Then
                    e.Handled = True ' virgül dışındaki noktalama ve harf tuşları engelleniyor
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter jumps to the day-count box; no other key is filtered here.
    ''' </summary>
    Private Sub cmb_vad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_vad.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtvade_gun.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Same key rules as txtvade_fat: Enter goes to save, and only digits, backspace and comma are
    ''' accepted.
    ''' </summary>
    Private Sub txtvade_gun_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvade_gun.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
        If Char.IsDigit(e.KeyChar) = False Then  'yazılan tuş rakam değilse
            If e.KeyChar <> Chr(8) Then ' geri silme tuşu değilse
                If e.KeyChar <> "," Then
                    e.Handled = True ' virgül dışındaki noktalama ve harf tuşları engelleniyor
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty group exits before the class list is cleared, so the old classes stay listed. Group
    ''' defaults and an automatic code are applied only in new-record mode, and an existing code is
    ''' kept.
    ''' </summary>
    Private Sub cmbgrp_LostFocus(sender As Object, e As System.EventArgs) Handles cmbgrp.LostFocus
        If cmbgrp.Text = "" Then Exit Sub
        'cmbgrup daki seçime göre sınıfları oku
        cmbsnf.Items.Clear()
        cmb_yuklechksnf(cmbsnf, cmbgrp.Text)
        If lbldurum.Text = "y" Then
            grupbilgioku()
            If txtkod.Text = "" Then txtkod.Text = get_otokod("CHK")
        End If
    End Sub
    ''' <summary>
    ''' Fills district, city and the class number from the first row that matches the group and
    ''' class names.
    ''' </summary>
    Public Sub snfbilgioku()
        'seçili grup ve sınıfın bilgilerini oku
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_chsnf where ch_grp = @grp and ch_snf = @snf", conS)
            cmd2S.Parameters.AddWithValue("@grp", cmbgrp.Text)
            cmd2S.Parameters.AddWithValue("@snf", cmbsnf.Text)
            dread2S = cmd2S.ExecuteReader
            ' The result of Read is ignored; with no matching row, Item throws, and the Catch then
            ' puts in "-" and "0" instead.
            dread2S.Read()
            'snf detay kısmı
            txtilce.Text = dread2S.Item("ilce").ToString
            txtill.Text = dread2S.Item("il").ToString
            ' lblsnfint is later multiplied by 1 in the save call, so the Catch sets "0" to keep
            ' it numeric.
            lblsnfint.Text = dread2S.Item("snfint").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            txtilce.Text = "-"
            txtill.Text = "-"
            lblsnfint.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Loads the group's default due days, discounts and limits into the boxes; lblgrpint gets the
    ''' group number that is saved with the card.
    ''' </summary>
    Public Sub grupbilgioku()
        'seçili grubun bilgilerini oku
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_chgrp where ch_grp = @grp", conS)
            cmd2S.Parameters.AddWithValue("@grp", cmbgrp.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            'grup detay kısmı
            txtvade_vfis.Text = dread2S.Item("vfisvade").ToString * 1
            txtvade_fat.Text = dread2S.Item("ftravade").ToString * 1

            txtisk_vfis.Text = paraformat(dread2S.Item("vfisiskyz").ToString * 1, 2)
            txtisk_fat.Text = paraformat(dread2S.Item("ftraiskyz").ToString * 1, 2)

            txtlmt_vgenel.Text = paraformat(dread2S.Item("vfislimit").ToString * 1, 2, True)
            txtlmt_dgenel.Text = paraformat(dread2S.Item("chlimit").ToString * 1, 2, True)
            txtlmt_vislem.Text = paraformat(dread2S.Item("tkvfslmt").ToString * 1, 2, True)
            txtlmt_dislem.Text = paraformat(dread2S.Item("tkchmlmt").ToString * 1, 2, True)

            lblgrpint.Text = dread2S.Item("grpint").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            ' Any failure resets every field, including ones this Try already filled: 21 due days
            ' for both, 0 for the discounts, limits and group number.
            txtvade_vfis.Text = "21"
            txtvade_fat.Text = "21"

            txtisk_vfis.Text = "0"
            txtisk_fat.Text = "0"

            txtlmt_vgenel.Text = "0"
            txtlmt_dgenel.Text = "0"
            txtlmt_vislem.Text = "0"
            txtlmt_dislem.Text = "0"

            lblgrpint.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Class details are read only when both combos have text and the form is in new-record mode.
    ''' </summary>
    Private Sub cmbsnf_LostFocus(sender As Object, e As System.EventArgs) Handles cmbsnf.LostFocus
        If cmbgrp.Text <> "" And cmbsnf.Text <> "" Then
            If lbldurum.Text = "y" Then
                snfbilgioku()
            End If
        End If
    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    Private Sub cmm_kaydet_Click(sender As Object, e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub
    ''' <summary>
    ''' Shared by the save button and the menu item.
    ''' </summary>
    Public Sub kayitislemler()
        texttrim(Me)

        ' There are four required fields (code, name, group and class); their labels turn red so
        ' the user can see what is missing.
        If txtkod.Text = "" Or txtad.Text = "" Or cmbgrp.Text = "" Or cmbsnf.Text = "" Then
            MsgBox("Zorunlu Alanları Doldurunuz !", MsgBoxStyle.Exclamation)
            Label4.ForeColor = Color.Red
            Label21.ForeColor = Color.Red
            Label2.ForeColor = Color.Red
            Label20.ForeColor = Color.Red
            Exit Sub
        End If

        ' Rejects the code "0" and codes of one character, e.g. "A" fails and "A1" passes.
        If txtkod.Text = "0" Then
            MsgBox("Geçersiz Kod !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Len(txtkod.Text) < 2 Then
            MsgBox("Geçersiz Kod !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Empty optional fields get placeholder text, so no empty string is passed to save_chmst
        ' or edit_chmst.
        If txtotokod.Text = "" Then txtotokod.Text = "-"
        If txtyetkili.Text = "" Then txtyetkili.Text = "-"
        If txtozelkod.Text = "" Then txtozelkod.Text = "0"
        If txtmuhkod.Text = "" Then txtmuhkod.Text = "0"
        If txtuetakip.Text = "" Then txtuetakip.Text = "-"
        If txtprjkod.Text = "" Then txtprjkod.Text = "0"
        If txttel1.Text = "" Then txttel1.Text = "0"
        If txttel2.Text = "" Then txttel2.Text = "0"
        If txtfax.Text = "" Then txtfax.Text = "0"

        If txtgsm.Text = "" Then txtgsm.Text = "0"
        If txtmail.Text = "" Then txtmail.Text = "@"
        If txtweb.Text = "" Then txtweb.Text = "http://www"

        If txtadres.Text = "" Then txtadres.Text = "Belirtilmedi."
        If txtilce.Text = "" Then txtilce.Text = "-"
        If txtill.Text = "" Then txtill.Text = "-"

        If txtvd.Text = "" Then txtvd.Text = "-"
        If txtvn.Text = "" Then txtvn.Text = "0"
        If txttc.Text = "" Then txttc.Text = "0"

        ' Whenever rakamkontrol returns 0 for a limit, discount or due text, that text is replaced
        ' by "0" before saving.
        mm = rakamkontrol(txtlmt_vgenel.Text)
        If mm = 0 Then txtlmt_vgenel.Text = "0"
        mm = rakamkontrol(txtlmt_dgenel.Text)
        If mm = 0 Then txtlmt_dgenel.Text = "0"
        mm = rakamkontrol(txtlmt_vislem.Text)
        If mm = 0 Then txtlmt_vislem.Text = "0"
        mm = rakamkontrol(txtlmt_dislem.Text)
        If mm = 0 Then txtlmt_dislem.Text = "0"

        mm = rakamkontrol(txtisk_vfis.Text)
        If mm = 0 Then txtisk_vfis.Text = "0"
        mm = rakamkontrol(txtisk_fat.Text)
        If mm = 0 Then txtisk_fat.Text = "0"

        mm = rakamkontrol(txtvade_vfis.Text)
        If mm = 0 Then txtvade_vfis.Text = "0"
        mm = rakamkontrol(txtvade_fat.Text)
        If mm = 0 Then txtvade_fat.Text = "0"
        mm = rakamkontrol(txtvade_gun.Text)
        If mm = 0 Then txtvade_gun.Text = "0"

        ' Each flag is reset on every call, so a checkbox that was cleared since the last save is
        ' stored as 0.
        xsatici = 0 : xsms = 0 : xsahplk = 0 : xveresiye = 0 : xwebary = 0

        If chk_satici.Checked = True Then xsatici = 1
        If chk_sms.Checked = True Then xsms = 1
        If chk_yonkilit.Checked = True Then xsahplk = 1
        If chk_veresiye.Checked = True Then xveresiye = 1
        If chkwe.Checked = True Then xwebary = 1

        ' Disabled against a second click; it is turned back on only on the failure paths, and a
        ' successful save hands over to belirle_vazgec.
        btnkaydet.Enabled = False

        ' Due type: standard gives "1"/"0", "Ayın Son Günü" gives "3"/"0", and any other special
        ' choice gives "2" with the typed day count. If neither radio button is checked, the
        ' previous values stay.
        If rdstd.Checked = True Then
            avadetur = "1" : avadegun = "0"
        ElseIf rdozl.Checked = True Then
            If cmb_vad.Text = "Ayın Son Günü" Then
                avadetur = "3" : avadegun = "0" 'ayın son günü vadesi 3
            Else
                avadetur = "2" : avadegun = txtvade_gun.Text 'gün sayısı vade_gun textinden
            End If
        End If

        ' New mode refuses a name that is already used: a code longer than one character from
        ' get_chkod_addan means a match. If lbldurum is neither "y" nor "d", nothing is saved and
        ' the save button stays disabled.
        If lbldurum.Text = "y" Then
            gelenkod = get_chkod_addan(txtad.Text)
            If Len(gelenkod) > 1 Then
                MsgBox("Bu C/H Adı daha önce kullanılmış !", MsgBoxStyle.Exclamation)
                btnkaydet.Enabled = True
            Else
                ' A new card gets the default picture path under the startup folder; an edit
                ' passes lblresimyol instead.
                save_chmst(cmbgrp.Text, cmbsnf.Text, txtkod.Text, txtotokod.Text, txtad.Text, txtozelkod.Text, txtmuhkod.Text, txtvade_vfis.Text, txtvade_fat.Text, txtisk_vfis.Text, txtisk_fat.Text, txtlmt_vgenel.Text, txtlmt_dgenel.Text, txtuetakip.Text, txtlmt_vislem.Text, txtlmt_dislem.Text, "0", avadetur, avadegun, xsatici, xveresiye, xsms, xwebary, xsahplk, lblgrpint.Text * 1, lblsnfint.Text * 1, txtadres.Text, txtilce.Text, txtill.Text, txttel1.Text, txttel2.Text, txtfax.Text, txtweb.Text, txtmail.Text, txtyetkili.Text, txtgsm.Text, txtvd.Text, txtvn.Text, txttc.Text, Application.StartupPath & "\ATI\IMG\Ryok.Jpg", txtprjkod.Text)
                ' int_chkkayit1 is read right after the save; 0 means failure.
                If int_chkkayit1 = 0 Then
                    MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation)
                    btnkaydet.Enabled = True
                Else
                    MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
                    lbldurum.Text = "-"
                    ' The "CHK" code is stored only after a successful insert, the same key that
                    ' get_otokod reads when a group is chosen.
                    save_otokod("CHK", txtkod.Text)
                    belirle_vazgec()
                    ' The open list form is reloaded so the new or changed card shows up.
                    If frm_chliste.Visible = True Then
                        frm_chliste.listeyukle()
                    End If
                End If

            End If
        ElseIf lbldurum.Text = "d" Then
            ' Edit mode skips the duplicate-name check.
            edit_chmst(cmbgrp.Text, cmbsnf.Text, txtkod.Text, txtotokod.Text, txtad.Text, txtozelkod.Text, txtmuhkod.Text, txtvade_vfis.Text, txtvade_fat.Text, txtisk_vfis.Text, txtisk_fat.Text, txtlmt_vgenel.Text, txtlmt_dgenel.Text, txtuetakip.Text, txtlmt_vislem.Text, txtlmt_dislem.Text, "0", avadetur, avadegun, xsatici, xveresiye, xsms, xwebary, xsahplk, lblgrpint.Text * 1, lblsnfint.Text * 1, txtadres.Text, txtilce.Text, txtill.Text, txttel1.Text, txttel2.Text, txtfax.Text, txtweb.Text, txtmail.Text, txtyetkili.Text, txtgsm.Text, txtvd.Text, txtvn.Text, txttc.Text, lblresimyol.Text, txtprjkod.Text)
            If int_chkkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation)
                btnkaydet.Enabled = True
            Else
                MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
                lbldurum.Text = "-"
                belirle_vazgec()
                If frm_chliste.Visible = True Then
                    frm_chliste.listeyukle()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the plate editor for the selected row; SubItems(2) is passed as the plate and the
    ''' row's Text as the last argument.
    ''' </summary>
    Private Sub cmmplkadetay_Click(sender As Object, e As System.EventArgs) Handles cmmplkadetay.Click
        If lvplaka.Items.Count = 0 Then Exit Sub
        mm = 0
        plakasecilimi()
        If mm = 0 Then
            xmesaj(Me.Text, "Plaka Seçiniz !")
        Else
            frm_tanplaka.Show()
            frm_tanplaka.belirle_pplaka(txtkod.Text, txtad.Text, lvplaka.SelectedItems(0).SubItems(2).Text, lvplaka.SelectedItems(0).Text)
        End If
    End Sub
    ''' <summary>
    ''' With nothing selected, SelectedItems(0) throws, and mm becomes 0; callers set mm to 0 first
    ''' and test it afterwards.
    ''' </summary>
    Public Sub plakasecilimi()
        Try
            kk = lvplaka.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub cmmsecsil_Click(sender As Object, e As System.EventArgs) Handles cmmsecsil.Click
        If lvplaka.Items.Count = 0 Then Exit Sub
        mm = 0
        plakasecilimi()
        If mm = 0 Then
            xmesaj(Me.Text, "Plaka Seçiniz !")
        Else
            ' Asks before deleting; the row's Text and plate go to delete_chplaka, and plakagoster
            ' then reloads the list.
            ans = MsgBox("Plaka : " & lvplaka.SelectedItems(0).SubItems(2).Text & " Silinsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            ' No keeps the plate.
            If ans = vbNo Then Exit Sub
            delete_chplaka(lvplaka.SelectedItems(0).Text, lvplaka.SelectedItems(0).SubItems(2).Text, True)
            plakagoster()
        End If
    End Sub

    ''' <summary>
    ''' The plate form is shown before it is given the account code and name and set up for a new
    ''' entry.
    ''' </summary>
    Private Sub btnyeniplaka_Click(sender As Object, e As System.EventArgs) Handles btnyeniplaka.Click
        frm_tanplaka.Show()
        frm_tanplaka.belirle_yeni(txtkod.Text, txtad.Text)
        frm_tanplaka.xyenix()
    End Sub


    ''' <summary>
    ''' Tab index 1 shows the plate count in the status text.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 1 Then
            tl_mesaj.Text = lvplaka.Items.Count & " Plaka Listelendi."
        End If
    End Sub

    Private Sub lvplaka_DoubleClick(sender As Object, e As System.EventArgs) Handles lvplaka.DoubleClick
        If lvplaka.Items.Count = 0 Then Exit Sub
        mm = 0
        plakasecilimi()
        If mm = 0 Then
            xmesaj(Me.Text, "Plaka Seçiniz !")
        Else
            frm_tanplaka.Show()
            frm_tanplaka.belirle_pplaka(txtkod.Text, txtad.Text, lvplaka.SelectedItems(0).SubItems(2).Text, lvplaka.SelectedItems(0).Text)
        End If

    End Sub

    ''' <summary>
    ''' Lists one row per transaction type from tbl_chhrk with debit minus credit, e.g. sums of 500
    ''' and 200 show as 300.
    ''' </summary>
    Private Sub btnanal_Click(sender As Object, e As System.EventArgs) Handles btnanal.Click
        lvanal.Items.Clear()
        ingCount = 0

        Try
            cmd2S = New SqlClient.SqlCommand("Select sum(borc) as botoplam, sum(alacak) as alatoplam,islemtur From tbl_chhrk WHERE ch_kod = @kod group by islemtur", conS)
            cmd2S.Parameters.AddWithValue("@kod", txtkod.Text)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                lvanal.Items.Add(dread2S.Item("islemtur").ToString, 1)
                glborc = dread2S.Item("botoplam").ToString
                glalacak = dread2S.Item("alatoplam").ToString
                ' Whenever rakamkontrol returns 0 for a sum, that sum is treated as "0" so the
                ' subtraction still works.
                mm = rakamkontrol(glborc) : If mm = 0 Then glborc = "0"
                mm = rakamkontrol(glalacak) : If mm = 0 Then glalacak = "0"
                ' ingCount matches the index of the item just added, because the list was cleared
                ' and each row adds one item.
                lvanal.Items(Convert.ToInt32(ingCount)).SubItems.Add(paraformat(glborc * 1 - glalacak * 1, 2, True))
                ingCount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            tl_mesaj.Text = "İşlem Grupları Okunamadı: " & ex.Message
            dread2S.Close()
            cmd2S.Dispose()
            Exit Sub
        End Try

        tl_mesaj.Text = lvanal.Items.Count & " İşlem Grubu Listelendi.."
    End Sub

    ''' <summary>
    ''' A note must have at least 3 characters after trimming; the button is disabled while
    ''' save_chnot runs, and DoEvents handles pending input before it is enabled again.
    ''' </summary>
    Private Sub btnyeninot_Click(sender As Object, e As System.EventArgs) Handles btnyeninot.Click
        txtchnot.Text = Trim(txtchnot.Text)
        If Len(txtchnot.Text) < 3 Then
            MsgBox("Geçerli Bir Not Giriniz..!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        btnyeninot.Enabled = False
        save_chnot(txtkod.Text, txtchnot.Text, True)
        Application.DoEvents()
        btnyeninot.Enabled = True
    End Sub

    ''' <summary>
    ''' Escape on the new button closes the form.
    ''' </summary>
    Private Sub btnyeni_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles btnyeni.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub cmm_duzelt_Click(sender As Object, e As System.EventArgs) Handles cmm_duzelt.Click
        belirle_duzelt()
    End Sub

    ''' <summary>
    ''' The FileName set before the dialog is only its starting text. resimgoster runs even after
    ''' Cancel and then shows the unchanged path.
    ''' </summary>
    Private Sub btn_ekleresim_Click(sender As Object, e As EventArgs) Handles btn_ekleresim.Click
        Dim strp As String = ""
        Dim gelenklasor As String = ""

        OpenFileDialog1.FileName = "Petworks 6 Resim Ekle"
        OpenFileDialog1.Filter = "Resim dosyaları (*.JPG)|*.JPG"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK AndAlso OpenFileDialog1.FileName <> "" Then
            Try
                lblresimyol.Text = OpenFileDialog1.FileName
            Catch ex As Exception
                lblresimyol.Text = "c:\"
            End Try
        End If

        resimgoster()

    End Sub

    ''' <summary>
    ''' Deleting needs the password from MDI1.lblyetsifre and a Yes answer. It is refused while any
    ''' movements exist; plates and VOS cards are removed before the master record.
    ''' </summary>
    Private Sub cmm_sil_Click(sender As Object, e As System.EventArgs) Handles cmm_sil.Click
        If txtkod.Text = "" Or txtkod.Text = "0" Then Exit Sub
        If Dialog1.ShowDialog = DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()

        If strnumber = MDI1.lblyetsifre.Text Then
            ans = MsgBox("C/H Kartı : " & txtad.Text & " Silinsin mi ? " & vbNewLine & "Karta Bağlı Plakalar ve VOS Kartlarıda Silinecek.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then Exit Sub
            sayhrk = ver_KartHRKsayi(txtkod.Text, "CH")
            ' If rakamkontrol returns 0 for the count, it becomes "0", so that case lets the
            ' delete go ahead.
            mm = rakamkontrol(sayhrk) : If mm = 0 Then sayhrk = "0"
            If sayhrk * 1 > 0 Then
                MsgBox("Bu Cari Kartına Bağlı, " & vbNewLine & sayhrk & " Adet Hareket mevcut.", MsgBoxStyle.Exclamation, "Silme Başarısız !")
                Exit Sub
            End If
            delete_chplakaGEN(txtkod.Text)
            delete_chvoskartGEN(txtkod.Text)

            delete_chmst(txtkod.Text, txtad.Text)

            If frm_chliste.Visible = True Then
                frm_chliste.listeyukle()
            End If
            Me.Close()
        Else
            MsgBox("Geçersiz Şifre")
        End If
    End Sub

    Private Sub cmbgrp_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbgrp.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Both cancel controls share xacilset1.
    ''' </summary>
    Private Sub btnvazgec_Click(sender As Object, e As System.EventArgs) Handles btnvazgec.Click
        xacilset1()
    End Sub

    Private Sub cmm_vazgec_Click(sender As Object, e As System.EventArgs) Handles cmm_vazgec.Click
        xacilset1()
    End Sub

    Private Sub cmbsnf_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbsnf.SelectedIndexChanged

    End Sub
End Class
