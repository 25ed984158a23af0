' Shows, creates, edits and deletes an income-expense card kept in tbl_ggmst, and lists the card's
' balance for each month. belirle_kartdetay loads an existing card: it sets the code and name,
' then reads the master row in kartbilgigoster and fills the month list in donemdurumgoster, and
' both of these read txtkod.Text. belirle_yeni and belirle_duzelt open the fields for entry and
' write "y" or "d" into lbldurum. kayitislemler reads that flag to choose between save_ggkart and
' edit_ggkart, and belirle_vazgec locks the fields again. Pressing Enter moves focus through the
' fields in a fixed order, and deleting a card needs a password and a card with no movements.
Option Explicit On
Imports System.Data.SqlClient
''' <summary>
''' The hidden label lbldurum holds the form's mode: "y" for a new card, "d" for editing and "-"
''' after a successful save. The Dim ingCount field is the index of the next month row that
''' satda_ayekle adds.
''' </summary>
Public Class frm_ggkyeni
    'üst bölüm
    Dim ingCount As Integer

    'ilk açılış
    Private Sub frm_ggkyeni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form opens at its full 918 width. The new and edit modes shrink it to 578, and
        ' belirle_gosterim restores 918.
        Me.Height = 458 : Me.Width = 918
        cmbdurum.Items.Clear() : cmbdurum.Items.Add("Aktif") : cmbdurum.Items.Add("Pasif") : cmbdurum.SelectedIndex = 0
        cmbdagilim.Items.Clear() : cmbdagilim.Items.Add("Yok") : cmbdagilim.Items.Add("Seçimli") : cmbdagilim.SelectedIndex = 0
        cmbgrp.Items.Clear()
        ' The order of these items matters, because kayitislemler saves SelectedIndex + 1 as the
        ' group number, so Gelir is 1 and Araçlar is 7.
        cmbgrp.Items.Add("Gelir") : cmbgrp.Items.Add("Gider") : cmbgrp.Items.Add("Vade Farkı") : cmbgrp.Items.Add("Fatura Masraf")
        cmbgrp.Items.Add("Demirbaş") : cmbgrp.Items.Add("Açılış Kayıtları") : cmbgrp.Items.Add("Araçlar")
        cmbgrp.SelectedIndex = 0
    End Sub

    'kart bilgilerini duzeltme güncelleme moduna getir.
    Public Sub belirle_duzelt()
        Me.Width = 578 : btnyeni.Enabled = False : cmm_yeni.Enabled = False
        btnkaydet.Enabled = True : cmm_kaydet.Enabled = True : cmm_sil.Enabled = False
        cmm_duzelt.Enabled = False : cmm_vazgec.Enabled = True : btnvazgec.Enabled = True : GroupSet1.Enabled = True
        ' Code is the card's key, so it is locked while editing, and the "d" flag sends the next
        ' save to edit_ggkart.
        txtkod.Enabled = False : lbldurum.Text = "d"
        ' Focus is wrapped in Try so that a failed focus call does not stop the mode switch.
        Try : cmbgrp.Focus() : Catch ex As Exception : End Try
    End Sub

    'Kart Detaylarını Göster - Seçili olan kartı görüntüle ve taşı.
    Public Sub belirle_kartdetay(ByVal grp_ As String, ByVal kod_ As String, ByVal ad_ As String)
        ' The code has to be set before kartbilgigoster and donemdurumgoster run, because both
        ' read txtkod.Text.
        Me.Text = ad_ + " Kart Detayı" : txtad.Text = ad_ : txtkod.Text = kod_
        Try : cmbgrp.Text = grp_ : Catch ex As Exception : End Try
        ' belirle_vazgec disables Düzelt and Sil, so they are enabled again just below, after it
        ' runs.
        belirle_vazgec()
        tl_mesaj.Text = "Kart Bilgileri Gösterimde."
        kartbilgigoster()
        cmm_duzelt.Enabled = True
        cmm_sil.Enabled = True
        donemdurumgoster()
    End Sub

    Public Sub donemdurumgoster()
        Dim yy%
        ' ingCount is reset together with the list, so that it matches Items.Count when
        ' satda_ayekle adds each row.
        lvsatda.Items.Clear() : ingCount = 0
        satda_ayekle("Ocak", "01")
        satda_ayekle("Şubat", "02")
        satda_ayekle("Mart", "03")
        satda_ayekle("Nisan", "04")
        satda_ayekle("Mayıs", "05")
        satda_ayekle("Haziran", "06")
        satda_ayekle("Temmuz", "07")
        satda_ayekle("Ağustos", "08")
        satda_ayekle("Eylül", "09")
        satda_ayekle("Ekim", "10")
        satda_ayekle("Kasım", "11")
        satda_ayekle("Aralık", "12")
        ' Lets the form repaint the twelve rows, each still showing "0", before the per-month
        ' queries below run.
        System.Windows.Forms.Application.DoEvents()
        For yy = 0 To lvsatda.Items.Count - 1
            ' Column 2 holds the month number ("01" to "12"), which is passed with the card code
            ' to ver_ggkbakiye_donem. The result replaces the "0" placeholder in column 1.
            lvsatda.Items(yy).SubItems(1).Text = ver_ggkbakiye_donem(txtkod.Text, lvsatda.Items(yy).SubItems(2).Text)
        Next
    End Sub

    'dönem durum kısmına satır ekle.
    Public Sub satda_ayekle(ByVal ayy_ As String, ByVal aysira_ As String)
        ' Adds the month text with image index 1, then the balance placeholder and the month
        ' number. The SubItems calls reach the new row through ingCount, so ingCount must equal
        ' that row's index.
        lvsatda.Items.Add(ayy_, 1) : lvsatda.Items(ingCount).SubItems.Add("0") : lvsatda.Items(ingCount).SubItems.Add(aysira_)
        ingCount = ingCount + 1
    End Sub

    'Kart Bilgileri Göster
    Public Sub kartbilgigoster()

        ' The check boxes are cleared first, so only columns that read back as "True" tick them,
        ' and a failed read leaves them all unticked.
        chk_vrd.Checked = False : chk_hat.Checked = False : chkwe.Checked = False : chkyk.Checked = False
        Try
            'Gelir Gider MST Tablosu
            cmd2S = New SqlCommand("Select * From tbl_ggmst where gg_kod = @gg_kod", conS) : cmd2S.Parameters.AddWithValue("@gg_kod", txtkod.Text) : dread2S = cmd2S.ExecuteReader() : dread2S.Read()
            txtaciklama.Text = dread2S("aciklama").ToString()
            txtozelkod.Text = dread2S("ozelkod1").ToString()
            txtmuhkod.Text = dread2S("ozelkod2").ToString()
            txtprjkodd.Text = dread2S("prjkod").ToString()
            ' Multiplying by 1 turns the stored text into a number and back into text. A value
            ' that cannot be read as a number throws and lands in the Catch.
            txtkdv.Text = dread2S("kdvyzde").ToString() * 1
            txtvadefark.Text = dread2S("vadefarkyzd").ToString() * 1

            txtbfiyat.Text = paraformat(dread2S("birimfiyat").ToString(), "2", True)
            txtulimit.Text = paraformat(dread2S("uyarilimit").ToString(), "2", True)
            txtbakiye.Text = paraformat(dread2S("ggbakiye").ToString(), "2", True)

            ' gdrm is stored as the status index, so 0 selects Aktif and 1 selects Pasif, matching
            ' the order set in Load.
            cmbdurum.SelectedIndex = dread2S("gdrm").ToString() * 1
            cmbdagilim.Text = dread2S("gdrdag").ToString()

            If dread2S("maracikfazla").ToString() = "True" Then chk_vrd.Checked = True
            If dread2S("odmhtr").ToString() = "True" Then chk_hat.Checked = True
            If dread2S("webary").ToString() = "True" Then chkwe.Checked = True
            If dread2S("sahiplk").ToString() = "True" Then chkyk.Checked = True

            dread2S.Close() : cmd2S.Dispose()

        Catch ex As Exception
            ' Any failure in the read shows the error message and still closes the reader and the
            ' command.
            MsgBox(Err.Description) : dread2S.Close() : cmd2S.Dispose()
        End Try
    End Sub

    'gelir gider kartı boyutu
    Public Sub belirle_gosterim()
        Me.Width = 918
    End Sub

    'Vazgeç İşlemleri
    Public Sub belirle_vazgec()
        btnyeni.Enabled = True : cmm_yeni.Enabled = True
        btnkaydet.Enabled = False : cmm_kaydet.Enabled = False : cmm_sil.Enabled = False : cmm_duzelt.Enabled = False
        cmm_vazgec.Enabled = False : btnvazgec.Enabled = False : GroupSet1.Enabled = False
    End Sub

    'yeni işlemleri
    Public Sub belirle_yeni()
        Me.Width = 578
        Label2.ForeColor = Label15.ForeColor : Label4.ForeColor = Label15.ForeColor
        Label20.ForeColor = Label15.ForeColor
        GroupSet1.Enabled = True
        btnyeni.Enabled = False : cmm_yeni.Enabled = False : btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True : cmm_sil.Enabled = False
        cmm_duzelt.Enabled = False : cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True
        ' The fields are cleared before the code box is unlocked, so a new card starts empty. The
        ' "y" flag then marks the next save as an insert.
        texttemizle() : Me.Text = "Gelir-Gider Kartı" : tl_mesaj.Text = "İşlem Bekleniyor.." : txtkod.Enabled = True
        lbldurum.Text = "y"
        Try : cmbgrp.Focus() : Catch ex As Exception : End Try
    End Sub

    'text temizle
    Public Sub texttemizle()
        txtkod.Text = "" : txtaciklama.Text = "" : txtad.Text = "" : txtozelkod.Text = ""
        txtmuhkod.Text = "" : txtprjkodd.Text = "" : txtkdv.Text = "" : txtvadefark.Text = ""
        txtbfiyat.Text = "" : txtulimit.Text = "" : txtbakiye.Text = ""
    End Sub

    'kapat butonuna basılırsa
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    'grup seçince enter tuşuna basınca
    Private Sub cmbgrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgrp.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' In edit mode the code box is disabled, so focus skips it and goes to the name.
            If txtkod.Enabled = True Then txtkod.Focus() Else txtad.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            ' Esc in the group box closes the form without saving.
            e.Handled = True : Me.Close()
        End If
    End Sub

    'kısa kod satırına enter
    Private Sub txtkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkod.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtad.Focus()
    End Sub

    'adı
    Private Sub txtad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtaciklama.Focus()
    End Sub

    'açıklama
    Private Sub txtaciklama_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtozelkod.Focus()
    End Sub

    'özel kod
    Private Sub txtozelkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtozelkod.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtmuhkod.Focus()
    End Sub

    'muh kodu
    Private Sub txtmuhkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmuhkod.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtprjkodd.Focus()
    End Sub

    'proje kod
    Private Sub txtprjkodd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtprjkodd.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtkdv.Focus()
    End Sub

    'kdv
    Private Sub txtkdv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkdv.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtvadefark.Focus()
        ' Blocks any key that is not a digit, backspace (8) or comma (44), so these numeric boxes
        ' accept only numbers with a comma separator.
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> Chr(8) AndAlso e.KeyChar <> Chr(44) Then e.Handled = True
    End Sub

    'vade farkı yüzde
    Private Sub txtvadefark_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvadefark.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtbfiyat.Focus()
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> Chr(8) AndAlso e.KeyChar <> Chr(44) Then e.Handled = True
    End Sub

    'birim fiyat
    Private Sub txtbfiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbfiyat.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtulimit.Focus()
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> Chr(8) AndAlso e.KeyChar <> Chr(44) Then e.Handled = True
    End Sub

    'uyarı limiti
    Private Sub txtulimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtulimit.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : cmbdagilim.Focus()
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> Chr(8) AndAlso e.KeyChar <> Chr(44) Then e.Handled = True
    End Sub

    'gider dağılımı
    Private Sub cmbdagilim_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbdagilim.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : cmbdurum.Focus()
    End Sub

    'durum
    Private Sub cmbdurum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbdurum.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : btnkaydet.Focus()
    End Sub

    'yeni
    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        belirle_yeni()
    End Sub

    Private Sub cmm_yeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_yeni.Click
        belirle_yeni()
    End Sub
    'VAZGEÇ
    Private Sub btnvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvazgec.Click
        belirle_vazgec()
    End Sub

    Private Sub cmm_vazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_vazgec.Click
        belirle_vazgec()
    End Sub

    'Kaydet
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    Private Sub cmm_kaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub

    'kaydet işlemleri
    Dim xwebx%, xhatx%, xvrdx%, xsahipx%, gelenkod$, sayhrk$

    ''' <summary>
    ''' Checks the inputs, fills in defaults and then inserts or updates the card depending on
    ''' lbldurum.
    ''' </summary>
    Public Sub kayitislemler()
        ' texttrim runs on the whole form before any check reads the text boxes.
        texttrim(Me)
        If txtkod.Text = "" Or txtad.Text = "" Or cmbgrp.Text = "" Then
            MsgBox("Zorunlu Alanları Doldurunuz !", MsgBoxStyle.Exclamation)
            Label2.ForeColor = Color.Red : Label4.ForeColor = Color.Red
            Label20.ForeColor = Color.Red
            Exit Sub
        End If
        ' Code and name must each be at least two characters long. For example, the code "A" is
        ' rejected here even though it passed the empty check.
        If Len(txtad.Text) < 2 Or Len(txtkod.Text) < 2 Then
            MsgBox("Zorunlu Alanları Doldurunuz !", MsgBoxStyle.Exclamation)
            Label2.ForeColor = Color.Red : Label4.ForeColor = Color.Red
            Label20.ForeColor = Color.Red
            Exit Sub
        End If
        If txtkod.Text = "0" Then MsgBox("Geçersiz Kod !", MsgBoxStyle.Exclamation) : Exit Sub
        If txtaciklama.Text = "" Then txtaciklama.Text = "-"
        If txtozelkod.Text = "" Then txtozelkod.Text = "-"
        ' The optional fields get placeholder values so that none of them is saved empty: "-" for
        ' the text fields and "0" for the code fields.
        If txtmuhkod.Text = "" Then txtmuhkod.Text = "0"
        If txtprjkodd.Text = "" Then txtprjkodd.Text = "0"
        ' When rakamkontrol returns 0 for a numeric field, that field is replaced with "0" before
        ' saving.
        mm = rakamkontrol(txtkdv.Text, False) : If mm = 0 Then txtkdv.Text = "0"
        mm = rakamkontrol(txtvadefark.Text, False) : If mm = 0 Then txtvadefark.Text = "0"
        mm = rakamkontrol(txtbfiyat.Text, False) : If mm = 0 Then txtbfiyat.Text = "0"
        mm = rakamkontrol(txtulimit.Text, False) : If mm = 0 Then txtulimit.Text = "0"
        ' The four check boxes are turned into 0/1 flags for the save calls.
        xvrdx = 0 : xhatx = 0 : xwebx = 0 : xsahipx = 0
        If chk_vrd.Checked = True Then xvrdx = 1
        If chk_hat.Checked = True Then xhatx = 1
        If chkwe.Checked = True Then xwebx = 1
        If chkyk.Checked = True Then xsahipx = 1

        ' The save button is disabled during the save to prevent a second click. Each failure path
        ' turns it back on, and if lbldurum is neither "y" nor "d" it stays off.
        btnkaydet.Enabled = False
        'yeni kayıt
        If lbldurum.Text = "y" Then
            'buranın kodu var ise kaydetme olsun.
            gelenkod = get_GGKkod_addan(txtad.Text)
            ' A name lookup that returns more than one character counts as an existing card, so
            ' the duplicate name is refused and the code it found is shown in the title.
            If Len(gelenkod) > 1 Then
                MsgBox("Bu Kart Adı daha önce kullanılmış !", MsgBoxStyle.Exclamation, "Kısa Kod:" + gelenkod) : btnkaydet.Enabled = True : Exit Sub
            End If
            save_ggkart(cmbgrp.Text, txtkod.Text, txtad.Text, txtaciklama.Text, txtozelkod.Text, txtmuhkod.Text, txtvadefark.Text, txtkdv.Text, txtbfiyat.Text, txtulimit.Text, cmbdagilim.Text, xvrdx, xhatx, xwebx, xsahipx, cmbgrp.SelectedIndex * 1 + 1, cmbdurum.SelectedIndex, txtprjkodd.Text)
            ' int_ggkayit1 is read as the save result, and 0 means the save failed.
            If int_ggkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & Chr(13) & Chr(10) & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation) : btnkaydet.Enabled = True : Exit Sub
            Else
                MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
                lbldurum.Text = "-"
                belirle_vazgec()
                ' The list form is reloaded only if it is open, so that it shows the new card.
                If frm_ggkliste.Visible = True Then frm_ggkliste.listeyukle()
            End If
        ElseIf lbldurum.Text = "d" Then
            'düzeltme olayı
            edit_ggkart(cmbgrp.Text, txtkod.Text, txtad.Text, txtaciklama.Text, txtozelkod.Text, txtmuhkod.Text, txtvadefark.Text, txtkdv.Text, txtbfiyat.Text, txtulimit.Text, cmbdagilim.Text, xvrdx, xhatx, xwebx, xsahipx, cmbgrp.SelectedIndex * 1 + 1, cmbdurum.SelectedIndex, txtprjkodd.Text)
            If int_ggkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & Chr(13) & Chr(10) & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation) : btnkaydet.Enabled = True : Exit Sub
            Else
                MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
                lbldurum.Text = "-"
                belirle_vazgec()
                If frm_ggkliste.Visible = True Then frm_ggkliste.listeyukle()
            End If
        End If
    End Sub

    Private Sub btnyeni_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles btnyeni.KeyPress
        If e.KeyChar = Chr(27) Then e.Handled = True : Me.Close()
    End Sub

    'düzelt
    Private Sub cmm_duzelt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_duzelt.Click
        ' Düzelt does nothing unless a real card code is loaded.
        If txtkod.Text = "" Or txtkod.Text = "0" Then Exit Sub
        belirle_duzelt()
    End Sub


    'sil
    Private Sub cmm_sil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_sil.Click
        'silinmez tıklanacak birşey yok.
        If txtkod.Text = "" Or txtkod.Text = "0" Then Exit Sub
        If Dialog1.ShowDialog() = DialogResult.OK Then
            ' Cancelling the dialog leaves strnumber empty for the comparison below.
            strnumber = Dialog1.txtsifre.Text
        Else : strnumber = ""
        End If
        Dialog1.Dispose()
        ' The password typed in the dialog must match the one held on MDI1 before the delete can
        ' go ahead.
        If strnumber = MDI1.lblyetsifre.Text Then
            ans = MsgBox("GG Kartı : " + txtad.Text + " Silinsin mi ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then Exit Sub
            'sayı kontrol burada olacak
            sayhrk = ver_KartHRKsayi(txtkod.Text, "GG") : mm = rakamkontrol(sayhrk, False) : If mm = 0 Then sayhrk = "0"
            ' A card with one or more movements is never deleted, and the message shows how many
            ' there are.
            If sayhrk * 1 > 0 Then MsgBox("Bu Gelir-Gider Kartına Bağlı, " & Chr(13) & Chr(10) & sayhrk & " Adet Hareket mevcut.", MsgBoxStyle.Exclamation, "Silme Başarısız !") : Exit Sub
            'sil
            delete_ggkart(txtkod.Text, txtad.Text)

            'liste güncelle
            If frm_ggkliste.Visible = True Then frm_ggkliste.listeyukle()
            ' After a delete the form closes, because the card it showed no longer exists.
            Close()
        Else
            MsgBox("Geçersiz Şifre")
        End If
    End Sub

End Class
