''' <summary>
''' Edits records of tbl_pchmst in one form whose mode lives in lbldurum.Text: "y" for a new card,
''' "d" for editing, and any other value for read-only viewing. belirle_yeni, belirle_duzelt and
''' belirle_vazgec set the buttons, menu items and field groups for each mode, and the New, Cancel,
''' Edit and Save controls call them. belirle_kartdetay shows a card by setting the code first, so
''' kartbilgigoster can read the row by pch_kod into the controls. kayitislemler checks the input,
''' fills placeholders for blank fields and then calls save_PCHmst or edit_PCHmst by mode,
''' refreshing frm_pchliste when it is visible. Enter moves focus through the fields in a fixed
''' chain, and Esc closes the form from cmbgrp or the New button.
''' </summary>
Public Class frm_pchyeni
    Dim ingCount As Decimal
    ''' <summary>
    ''' Holds the code that get_PCHkod_addan returns for the typed name; a length above one is read
    ''' as an existing record with that name.
    ''' </summary>
    Dim gelenkod As String
    ''' <summary>
    ''' Movement count text from ver_KartHRKsayi; it is set to "0" whenever rakamkontrol yields 0,
    ''' before the numeric comparison.
    ''' </summary>
    Dim sayhrk As String

    Private Sub frm_pchyeni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sets a fixed window size on every load, overriding whatever size the designer used.
        Me.Width = 816
        Me.Height = 488
        'yükleme işlemleri...
        cmbktip.Items.Clear()
        ' kartbilgigoster shows a stored karttipi by assigning cmbktip.Text, so stored values are
        ' expected to use these same strings; SelectedIndex 0 makes the first item the default.
        cmbktip.Items.Add("Asıl Kart")
        cmbktip.Items.Add("Ek Kart")
        cmbktip.SelectedIndex = 0
        cmbkdurum.Items.Clear()
        ' The stored kartdurum is also selected by text, and the first item is the status that
        ' belirle_yeni forces for every new card.
        cmbkdurum.Items.Add("Aktif")
        cmbkdurum.Items.Add("İptal")
        cmbkdurum.Items.Add("Kayıp-Çalıntı")
        cmbkdurum.SelectedIndex = 0

        ' Fills the group combo; belirle_kartdetay, grupbilgioku and both save calls all work with
        ' the group by its text.
        cmb_yuklePCHgrp(cmbgrp)

    End Sub

    ''' <summary>
    ''' Enters edit mode: Save and Cancel are enabled and the field groups unlocked, but txtkod
    ''' stays locked because its value is the key that kartbilgigoster reads by and edit_PCHmst
    ''' receives. The "d" flag selects the update branch in kayitislemler.
    ''' </summary>
    Sub belirle_duzelt()

        btnyeni.Enabled = False
        cmm_yeni.Enabled = False

        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        cmm_sil.Enabled = False
        cmm_duzelt.Enabled = False

        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True

        GroupSet1.Enabled = True
        GroupSet2.Enabled = True

        txtkod.Enabled = False

        lbldurum.Text = "d"
        ' Any exception from Focus is swallowed, so the mode switch always completes.
        Try
            cmbgrp.Focus()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Shows an existing card read-only. Order matters: txtkod is set before kartbilgigoster, which
    ''' queries by txtkod.Text. Edit and Delete are enabled only after belirle_vazgec, because that
    ''' call disables them.
    ''' </summary>
    Sub belirle_kartdetay(ByVal kkod_ As String, ByVal kad_ As String, ByVal grp_ As String)
        Me.Text = kad_ & " Kart Detayı"
        txtad.Text = kad_
        txtkod.Text = kkod_
        belirle_vazgec()
        tl_mesaj.Text = "Kart Bilgileri Gösterimde."

        'cari grubu belirleyelim
        Try
            ' If assigning the group text throws, a warning naming grp_ is shown and the first
            ' group is selected instead; any error from that fallback is ignored.
            cmbgrp.Text = grp_
        Catch ex As Exception
            MsgBox("Grup : " & grp_ & " Bilgisi Artık Geçersiz !", MsgBoxStyle.Exclamation)
            Try
                cmbgrp.SelectedIndex = 0
            Catch ex1 As Exception
            End Try

        End Try
        kartbilgigoster()

        cmm_duzelt.Enabled = True
        cmm_sil.Enabled = True

    End Sub

    ''' <summary>
    ''' Reads one tbl_pchmst row with a parameterised query on the shared conS connection and copies
    ''' its columns into the controls. The result of Read is not checked, so when no row matches,
    ''' the first Item access throws and the Catch shows the message. Fields are filled in order, so
    ''' a failure partway leaves the earlier fields updated and the later ones unchanged. Reader and
    ''' command are closed on both paths, because a connection allows only one open reader at a
    ''' time.
    ''' </summary>
    Sub kartbilgigoster()

        Try

            cmd2S = New SqlClient.SqlCommand("Select * From tbl_pchmst where pch_kod = @kod", conS)
            cmd2S.Parameters.AddWithValue("@kod", txtkod.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            txtplaka.Text = dread2S.Item("pcplaka").ToString
            txtprjkod.Text = dread2S.Item("prjkod").ToString
            txtaciklama.Text = dread2S.Item("aciklama").ToString
            txtozelkod.Text = dread2S.Item("ozelkod1").ToString
            ' ozelkod2 goes through a "* 1.0" numeric conversion, so text that does not convert
            ' jumps to the Catch and skips every field after it.
            txtsabityzd.Text = dread2S.Item("ozelkod2").ToString * 1.0
            dtdogum.Text = dread2S.Item("pcdtarih").ToString
            txtdyer.Text = dread2S.Item("pcdogyer").ToString
            txtadres.Text = dread2S.Item("pcadres").ToString
            txtilce.Text = dread2S.Item("pcilce").ToString
            txtil.Text = dread2S.Item("pcil").ToString
            txtvd.Text = dread2S.Item("pcvd").ToString
            txtvn.Text = dread2S.Item("pcvn").ToString
            txttel1.Text = dread2S.Item("pcevtel").ToString
            txtgsmm.Text = dread2S.Item("pcgsm").ToString
            txtemaill.Text = dread2S.Item("pcemail").ToString
            txtmeslek.Text = dread2S.Item("pcmeslek").ToString

            ' Assigning Text selects the matching item from the lists filled in Load.
            cmbktip.Text = dread2S.Item("karttipi").ToString
            cmbkdurum.Text = dread2S.Item("kartdurum").ToString
            txtkartno.Text = dread2S.Item("kartno").ToString
            txtasilkart.Text = dread2S.Item("asilkart").ToString
            ' Both amounts are passed through paraformat with "2"; only the balance field passes
            ' True as the last argument.
            txtkextra.Text = paraformat(dread2S.Item("proinc").ToString, "2", False)
            txtbakiye.Text = paraformat(dread2S.Item("pcpubakiye").ToString, "2", True)
            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            ' Err.Description carries the same message as ex here.
            MsgBox(Err.Description)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        ' Calls xmesaj with the current title, which belirle_kartdetay or belirle_yeni set, before
        ' closing.
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Idle or view mode: only New stays enabled, and both field groups are locked. lbldurum is not
    ''' reset here, so after Cancel the old flag stays until belirle_yeni or belirle_duzelt
    ''' overwrites it; Save is unreachable meanwhile because it is disabled.
    ''' </summary>
    Sub belirle_vazgec()
        btnyeni.Enabled = True
        cmm_yeni.Enabled = True

        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        cmm_sil.Enabled = False
        cmm_duzelt.Enabled = False

        cmm_vazgec.Enabled = False
        btnvazgec.Enabled = False

        GroupSet1.Enabled = False
        GroupSet2.Enabled = False

    End Sub
    Sub belirle_yeni()
        ' Restores the four required-field labels that a failed check in kayitislemler colours
        ' red.
        Label2.ForeColor = Label1.ForeColor
        Label4.ForeColor = Label1.ForeColor
        Label5.ForeColor = Label1.ForeColor
        Label20.ForeColor = Label1.ForeColor

        GroupSet1.Enabled = True
        GroupSet2.Enabled = True

        btnyeni.Enabled = False
        cmm_yeni.Enabled = False

        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        cmm_sil.Enabled = False
        cmm_duzelt.Enabled = False

        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True

        ' New cards always start with the first status, and the combo is locked so it cannot be
        ' changed.
        cmbkdurum.Text = "Aktif"
        cmbkdurum.Enabled = False

        texttemizle()
        Me.Text = "Perakende C/H Kartı"
        tl_mesaj.Text = "İşlem Bekleniyor."
        ' txtkod is unlocked so a code can be typed, or proposed by cmbgrp_LostFocus when left
        ' blank.
        txtkod.Enabled = True

        ' "y" selects the insert branch in kayitislemler and turns on the group lookup in
        ' cmbgrp_LostFocus.
        lbldurum.Text = "y"
        Try
            cmbgrp.Focus()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Clears only text boxes; the combos and dtdogum keep their values, and txtbakiye gets "0"
    ''' rather than blank.
    ''' </summary>
    Sub texttemizle()

        txtplaka.Text = ""
        txtkod.Text = ""
        txtad.Text = ""
        txtprjkod.Text = ""
        txtaciklama.Text = ""
        txtsabityzd.Text = ""
        txtozelkod.Text = ""
        txtdyer.Text = ""
        txtadres.Text = ""
        txtbakiye.Text = "0"
        txtil.Text = ""
        txtilce.Text = ""
        txtvd.Text = ""
        txtvn.Text = ""
        txttel1.Text = ""
        txtgsmm.Text = ""
        txtemaill.Text = ""
        txtmeslek.Text = ""
        txtkartno.Text = ""
        txtasilkart.Text = ""
        txtkextra.Text = ""

    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        belirle_yeni()
    End Sub

    Private Sub cmm_yeni_Click(sender As Object, e As EventArgs) Handles cmm_yeni.Click
        belirle_yeni()
    End Sub

    Private Sub btnvazgec_Click(sender As Object, e As EventArgs) Handles btnvazgec.Click
        belirle_vazgec()
    End Sub

    Private Sub cmm_vazgec_Click(sender As Object, e As EventArgs) Handles cmm_vazgec.Click
        belirle_vazgec()
    End Sub

    Private Sub cmbgrp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbgrp.KeyPress
        ' Enter moves on to the plate field; Esc closes the form outright.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtplaka.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub txtplaka_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtplaka.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' In edit mode txtkod is disabled, so Enter skips it and goes straight to txtprjkod.
            If txtkod.Enabled = True Then
                txtkod.Focus()
            Else
                txtprjkod.Focus()
            End If
        End If
    End Sub

    Private Sub txtkod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtprjkod.Focus()
        End If
    End Sub

    Private Sub txtprjkod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtprjkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtad.Focus()
        End If
    End Sub

    Private Sub txtad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtad.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtaciklama.Focus()
        End If
    End Sub

    Private Sub txtaciklama_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtozelkod.Focus()
        End If
    End Sub

    Private Sub txtozelkod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtozelkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtsabityzd.Focus()
        End If
    End Sub

    Private Sub txtsabityzd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtsabityzd.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            dtdogum.Focus()
        End If
        ' Besides Enter handling, keys pass only if they are digits, backspace or a comma. For
        ' example, typing "12,5" keeps every key while "12.5" keeps "125". Enter is also a
        ' non-digit and ends up handled either way. The same filter is repeated on txtvn, txttel1,
        ' txtgsmm, txtkartno, txtasilkart and txtkextra.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub dtdogum_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dtdogum.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtdyer.Focus()
        End If
    End Sub

    Private Sub txtdyer_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdyer.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtadres.Focus()
        End If
    End Sub

    Private Sub txtadres_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtadres.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtilce.Focus()
        End If
    End Sub

    Private Sub txtilce_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtilce.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtil.Focus()
        End If
    End Sub
    Private Sub txtil_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtil.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtvd.Focus()
        End If
    End Sub

    Private Sub txtvd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtvd.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtvn.Focus()
        End If
    End Sub

    Private Sub txtvn_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtvn.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txttel1.Focus()
        End If
        ' Same digit, backspace and comma filter as txtsabityzd.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txttel1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttel1.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtgsmm.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtgsmm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtgsmm.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtemaill.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtemaill_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtemaill.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtmeslek.Focus()
        End If
    End Sub

    Private Sub txtmeslek_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmeslek.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' After the last text field, Enter continues through the card type, the status, both
            ' card numbers and the extra amount.
            cmbktip.Focus()
        End If
    End Sub

    Private Sub cmbktip_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbktip.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbkdurum.Focus()
        End If
    End Sub

    Private Sub cmbkdurum_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbkdurum.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtkartno.Focus()
        End If
    End Sub

    Private Sub txtkartno_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtkartno.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtasilkart.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtasilkart_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtasilkart.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtkextra.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtkextra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtkextra.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Focus lands on btnkaydet, so a further Enter presses Save.
            btnkaydet.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    Private Sub cmm_kaydet_Click(sender As Object, e As EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub
    ''' <summary>
    ''' After texttrim, rejects a missing code, name or group, names shorter than three characters
    ''' and a code of "0". It then replaces blanks with placeholders such as "-", "0", "@" and
    ''' "Plakasız", so no empty text reaches save_PCHmst or edit_PCHmst.
    ''' </summary>
    Sub kayitislemler()
        texttrim(Me)
        If txtkod.Text = "" Or txtad.Text = "" Or cmbgrp.Text = "" Then
            MsgBox("Zorunlu Alanları Doldurunuz !", MsgBoxStyle.Exclamation)
            Label2.ForeColor = Color.Red
            Label4.ForeColor = Color.Red
            Label5.ForeColor = Color.Red
            Label20.ForeColor = Color.Red
            Exit Sub
        End If

        ' For example, a two-character name is rejected and a three-character one passes.
        If Len(txtad.Text) < 3 Then
            MsgBox("Geçerli Bir C/H Ünvanı Belirtiniz.. !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If txtkod.Text = "0" Then
            MsgBox("Geçersiz Kod !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If txtplaka.Text = "" Then txtplaka.Text = "Plakasız"
        If txtaciklama.Text = "" Then txtaciklama.Text = "-"
        If txtozelkod.Text = "" Then txtozelkod.Text = "-"
        If txtprjkod.Text = "" Then txtprjkod.Text = "0"

        ' Whenever rakamkontrol yields 0, the field is set to "0", so a numeric string is what
        ' gets saved.
        mm = rakamkontrol(txtsabityzd.Text, False)
        If mm = 0 Then txtsabityzd.Text = "0"

        If txtdyer.Text = "" Then txtdyer.Text = "-"
        If txtadres.Text = "" Then txtadres.Text = "-"
        If txtilce.Text = "" Then txtilce.Text = "-"
        If txtil.Text = "" Then txtil.Text = "-"
        If txtvd.Text = "" Then txtvd.Text = "-"
        If txtvn.Text = "" Then txtvn.Text = "-"
        If txttel1.Text = "" Then txttel1.Text = "0"
        If txtgsmm.Text = "" Then txtgsmm.Text = "0"
        If txtemaill.Text = "" Then txtemaill.Text = "@"
        If txtmeslek.Text = "" Then txtmeslek.Text = "-"
        If txtkartno.Text = "" Then txtkartno.Text = "0"
        If txtasilkart.Text = "" Then txtasilkart.Text = "0"

        ' Same rule for txtkextra, which both save calls receive as txtkextra.Text * 1.0.
        mm = rakamkontrol(txtkextra.Text, False)
        If mm = 0 Then txtkextra.Text = "0"

        ' Disabled so a second click cannot save twice. The duplicate-name path and a failed save
        ' turn it back on.
        btnkaydet.Enabled = False
        ' Insert branch, taken only after belirle_yeni set the flag.
        If lbldurum.Text = "y" Then
            'yeni kayıt : kayıt yapmadan önce isim var mı bir kontrol yapalım : 
            gelenkod = get_PCHkod_addan(txtad.Text)
            ' A returned code longer than one character counts as a duplicate name; a result of
            ' length 0 or 1 lets the insert go on.
            If Len(gelenkod) > 1 Then
                MsgBox("Bu İsim daha önce kaydedilmiş !", MsgBoxStyle.Exclamation)
                btnkaydet.Enabled = True
                Exit Sub
            End If

            ' The first argument is a fresh id from sidolustur. Two "0" literals fill fixed slots
            ' between the phone and GSM values. The date goes in as a culture-dependent short date
            ' string, and the group number and extra amount are converted with "* 1.0". lblgrpint
            ' was set by grupbilgioku when cmbgrp lost focus, or is "0" if that lookup failed.
            save_PCHmst(sidolustur(), cmbgrp.Text, txtkod.Text, txtad.Text, txtplaka.Text, txtaciklama.Text, txtozelkod.Text, txtsabityzd.Text, txtadres.Text, txtilce.Text, txtil.Text, txtvd.Text, txtvn.Text, txttel1.Text, "0", "0", txtgsmm.Text, txtemaill.Text, dtdogum.Value.ToShortDateString, txtdyer.Text, txtmeslek.Text, lblgrpint.Text * 1.0, cmbktip.Text, cmbkdurum.Text, txtkartno.Text, txtasilkart.Text, txtkextra.Text * 1.0, txtprjkod.Text)
            ' A zero flag after the call is read as failure, and Save is re-enabled so the user
            ' can retry.
            If int_prskayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation)
                btnkaydet.Enabled = True
                Exit Sub
            End If
            ' Only after a successful insert is the code passed to save_otokod under "PRK", the
            ' same key that cmbgrp_LostFocus uses with get_otokod to propose a code.
            save_otokod("PRK", txtkod.Text)
            MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
            ' "-" turns off both branches until a mode is chosen again; belirle_vazgec keeps Save
            ' disabled.
            lbldurum.Text = "-"
            belirle_vazgec()
            If frm_pchliste.Visible = True Then frm_pchliste.listeyukle()
            Exit Sub
        End If

        If lbldurum.Text = "d" Then
            ' In edit mode cmbgrp_LostFocus does not run grupbilgioku, so the group number is
            ' fetched here from the chosen group before the update.
            lblgrpint.Text = get_pchgrupint(cmbgrp.Text)
            edit_PCHmst(cmbgrp.Text, txtkod.Text, txtad.Text, txtplaka.Text, txtaciklama.Text, txtozelkod.Text, txtsabityzd.Text, txtadres.Text, txtilce.Text, txtil.Text, txtvd.Text, txtvn.Text, txttel1.Text, "0", "0", txtgsmm.Text, txtemaill.Text, dtdogum.Value.ToShortDateString, txtdyer.Text, txtmeslek.Text, lblgrpint.Text * 1.0, cmbktip.Text, cmbkdurum.Text, txtkartno.Text, txtasilkart.Text, txtkextra.Text * 1.0, txtprjkod.Text)
            If int_pchkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation)
                btnkaydet.Enabled = True
                Exit Sub
            End If
            MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
            lbldurum.Text = "-"
            belirle_vazgec()
            If frm_pchliste.Visible = True Then frm_pchliste.listeyukle()
            Exit Sub

        End If

    End Sub

    Private Sub cmbgrp_LostFocus(sender As Object, e As EventArgs) Handles cmbgrp.LostFocus
        ' Runs only in new mode. Each time the combo loses focus with a group chosen, district,
        ' city, group number and extra are overwritten from that group; a code is proposed only
        ' while txtkod is still blank.
        If lbldurum.Text = "y" Then
            If Not cmbgrp.Text = "" Then grupbilgioku()
            If txtkod.Text = "" Then
                txtkod.Text = get_otokod("PRK")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the tbl_pchgrp row for the group text. On any failure, such as no matching row or an
    ''' extra value that does not convert, the group number and extra fall back to "0". District and
    ''' city may already hold new values by then, since they are assigned first.
    ''' </summary>
    Sub grupbilgioku()
        Try

            cmd2S = New SqlClient.SqlCommand("Select * From tbl_pchgrp where pch_grp = @grp", conS)
            cmd2S.Parameters.AddWithValue("@grp", cmbgrp.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            txtilce.Text = dread2S.Item("ilce").ToString
            txtil.Text = dread2S.Item("il").ToString
            lblgrpint.Text = dread2S.Item("grpint").ToString
            txtkextra.Text = dread2S.Item("extra").ToString * 1.0
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblgrpint.Text = "0"
            txtkextra.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    Private Sub cmm_duzelt_Click(sender As Object, e As EventArgs) Handles cmm_duzelt.Click
        ' Refuses a blank or "0" code, the same codes kayitislemler rejects.
        If txtkod.Text = "" Or txtkod.Text = "0" Then Exit Sub
        belirle_duzelt()
    End Sub

    Private Sub txtplaka_LostFocus(sender As Object, e As EventArgs) Handles txtplaka.LostFocus
        ' Upper-cases the plate on leaving the field; an empty field is left alone so
        ' kayitislemler can still substitute its placeholder.
        If Not txtplaka.Text = "" Then
            txtplaka.Text = UCase(txtplaka.Text)
        End If
    End Sub

    Private Sub cmm_sil_Click(sender As Object, e As EventArgs) Handles cmm_sil.Click
        ' Deleting needs the password typed in Dialog1 to equal MDI1.lblyetsifre.Text, then a Yes
        ' answer. The card must also have no movements; only then does delete_pchkart run, the
        ' list refresh and the form close. Cancelling the dialog counts as an empty entry.
        If txtkod.Text = "" Or txtkod.Text = "0" Then Exit Sub
        If Dialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()
        If strnumber = MDI1.lblyetsifre.Text Then
            ans = MsgBox("Prk.Cari Kartı : " & txtad.Text & " Silinsin mi ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
            If ans = vbNo Then Exit Sub

            ' For example, a count of "3" gives 3.0 > 0 and blocks the delete with the count
            ' shown, while a result that rakamkontrol rates 0 becomes "0" and the delete goes
            ' ahead.
            sayhrk = ver_KartHRKsayi(txtkod.Text, "PCH")
            mm = rakamkontrol(sayhrk, False)
            If mm = 0 Then sayhrk = "0"
            If sayhrk * 1.0 > 0 Then
                MsgBox("Bu Prk.Cari Kartına Bağlı, " & vbNewLine & sayhrk & " Adet Hareket mevcut.", MsgBoxStyle.Exclamation, "Silme Başarısız !")
                Exit Sub
            End If

            delete_pchkart(txtkod.Text, txtad.Text)
            If frm_pchliste.Visible = True Then frm_pchliste.listeyukle()
            Me.Close()

        Else
            MsgBox("Geçersiz Şifre")
        End If

    End Sub

    Private Sub btnyeni_KeyPress(sender As Object, e As KeyPressEventArgs) Handles btnyeni.KeyPress
        ' Esc on the New button closes the form, as it does from cmbgrp.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

End Class
