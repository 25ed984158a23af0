' Windows Forms screen for creating, viewing, editing and deleting a card record in tbl_voskart,
' tied to an account from tbl_chmst and a plate from tbl_chplaka. The mode is kept as text in
' lbldurum: "y" after belirle_yeni, "d" after belirle_duzelt, and "-" after a successful save;
' kayitislemler branches on it to insert or update. Leaving cmbCH resolves the account code and
' picture path and reloads its plates. Leaving cmbplaka looks up the plate's owner into
' lblplakadan_gelkod, which the save step checks before writing. All lookups share conS, cmd2S and
' dread2S, so each one closes its reader before the next lookup can run.
Imports System.Data.SqlClient

Public Class frm_voskartyeni
    Private ingCount As Decimal
    Private plakabilgisi As String
    Private gelenkod As String
    ''' <summary>
    ''' Holds the movement count that ver_KartHRKsayi returns as text during deletion; it is checked
    ''' numerically before any delete is issued.
    ''' </summary>
    Private sayhrk As String
    ''' <summary>
    ''' Fixes the starting size and fills both fixed lists, with index 0 making "Aktif" and "E" the
    ''' defaults.
    ''' </summary>
    Private Sub frm_voskartyeni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 554
        Me.Height = 458

        cmbdurum.Items.Clear()
        cmbdurum.Items.Add("Aktif")
        cmbdurum.Items.Add("Pasif")
        cmbdurum.Items.Add("Kayıp/Çalıntı")
        cmbdurum.SelectedIndex = 0
        cmbkm.Items.Clear()
        cmbkm.Items.Add("E")
        cmbkm.Items.Add("H")
        cmbkm.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Switches to edit mode. The "d" flag routes the next save to edit_voskart. The card number is
    ''' locked so the saved record stays the one kartbilgigoster loaded by that number. Status
    ''' becomes editable here, unlike new mode.
    ''' </summary>
    Public Sub belirle_duzelt()
        btnyeni.Enabled = False
        cmm_yeni.Enabled = False
        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        cmm_sil.Enabled = False
        cmm_duzelt.Enabled = False
        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True
        GroupSet1.Enabled = True
        txtkartno.Enabled = False
        cmbdurum.Enabled = True
        btn_ekleresim.Enabled = True
        lbldurum.Text = "d"
        ' Any focus exception is swallowed so a mode switch never fails on focus alone.
        Try
            cmbCH.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shows an existing card from the caller's values. The plate list gets only the given plate.
    ''' The form is then locked, kartbilgigoster fills the rest from the database and resimgoster
    ''' loads the picture. kartbilgigoster must run first because it sets lblresimyol. Edit and
    ''' delete are re-enabled at the end because belirle_vazgec turns them off.
    ''' </summary>
    Public Sub belirle_kartdetay(ByVal chkod_ As String, ByVal chad_ As String, ByVal plaka_ As String, ByVal kartno_ As String)
        Me.Text = kartno_ & " Kart Detayı"
        lblchkod.Text = chkod_
        Try
            cmbCH.Text = chad_
        Catch ex As Exception
        End Try
        cmbplaka.Items.Clear()
        cmbplaka.Items.Add(plaka_)
        cmbplaka.SelectedIndex = 0
        txtkartno.Text = kartno_

        belirle_vazgec()
        tl_mesaj.Text = "Kart Bilgileri Gösterimde."
        kartbilgigoster()
        resimgoster()
        cmm_duzelt.Enabled = True
        cmm_sil.Enabled = True
    End Sub
    Public Sub kartbilgigoster()
        Try
            ' Matches on the card number currently in txtkartno.
            cmd2S = New SqlCommand("Select * From tbl_voskart where kartno = @kartno", conS)
            cmd2S.Parameters.AddWithValue("@kartno", txtkartno.Text)
            dread2S = cmd2S.ExecuteReader
            ' If no row matches, Read returns False and the first Item access throws, so the outer
            ' Catch shows the error and no field is updated.
            dread2S.Read()
            Dim resimyol_ As String
            Dim kmtakip_ As String
            Dim krtdurum_ As String
            txtkullanici.Text = dread2S.Item("kullanici").ToString
            txtaciklama.Text = dread2S.Item("aciklama").ToString
            txtozelkod.Text = dread2S.Item("ozelkod1").ToString
            txtsifre.Text = dread2S.Item("kulsifre").ToString
            resimyol_ = dread2S.Item("resimyol").ToString
            lblresimyol.Text = resimyol_
            txtislemlimit.Text = paraformat(dread2S.Item("kartlimit").ToString, "2", True)
            ' A missing or unreadable kmtakip falls back to "H" instead of aborting the whole
            ' load.
            Try
                kmtakip_ = dread2S.Item("kmtakip").ToString
                cmbkm.Text = kmtakip_
            Catch ex As Exception
                kmtakip_ = "H"
                cmbkm.Text = kmtakip_
            End Try
            ' A failed status read falls back to the first status, "Aktif", without aborting.
            Try
                krtdurum_ = dread2S.Item("krtdurum").ToString
                cmbdurum.Text = krtdurum_
            Catch ex As Exception
                cmbdurum.SelectedIndex = 0
            End Try
            txtbakiye.Text = paraformat(dread2S.Item("krtbakiye").ToString, "2", True)
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
            dread2S.Close()
            cmd2S.Dispose()

        End Try
    End Sub
    Public Sub ilk_yukle()
        cmb_yuklechkmst(cmbCH)
    End Sub
    ''' <summary>
    ''' Read-only state: disables saving, cancelling, editing, deleting and picture selection.
    ''' lbldurum is left as it was, but saving cannot be triggered while the save controls are
    ''' disabled.
    ''' </summary>
    Public Sub belirle_vazgec()
        btnyeni.Enabled = True
        cmm_yeni.Enabled = True
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        cmm_sil.Enabled = False
        cmm_duzelt.Enabled = False
        cmm_vazgec.Enabled = False
        btnvazgec.Enabled = False
        GroupSet1.Enabled = False
        btn_ekleresim.Enabled = False
    End Sub
    ''' <summary>
    ''' Prepares a blank new card. Required labels get Label7's colour back, undoing any red left by
    ''' failed validation. The status is forced to "Aktif" and locked, the card number is opened for
    ''' entry, and lbldurum becomes "y" so saving inserts.
    ''' </summary>
    Public Sub belirle_yeni()
        Me.Width = 580

        Label4.ForeColor = Label7.ForeColor
        Label2.ForeColor = Label7.ForeColor
        Label20.ForeColor = Label7.ForeColor
        Label8.ForeColor = Label7.ForeColor

        btn_ekleresim.Enabled = False
        Me.lblresimyol.Text = "C:\Contoso\IXVOZA\IMG\Ryok.jpg"
        ' The default picture is loaded and then the image is cleared anyway, so a new card starts
        ' with an empty picture box.
        resimgoster()
        Try
            picture1.Image = Nothing
        Catch ex As Exception
        End Try
        GroupSet1.Enabled = True
        cmbplaka.Items.Clear()
        btnyeni.Enabled = False
        cmm_yeni.Enabled = False
        btn_ekleresim.Enabled = False
        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        cmm_sil.Enabled = False
        cmm_duzelt.Enabled = False
        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True
        texttemizle()
        Me.Text = "VOS Kartı"
        tl_mesaj.Text = "İşlem Bekleniyor."
        cmbdurum.Text = "Aktif"
        cmbdurum.Enabled = False
        txtkartno.Enabled = True
        lbldurum.Text = "y"
        Try
            cmbCH.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears only these six text boxes; combos, labels and txtbakiye keep their values.
    ''' </summary>
    Public Sub texttemizle()
        txtkullanici.Text = ""
        txtaciklama.Text = ""
        txtsifre.Text = ""
        txtkartno.Text = ""
        txtozelkod.Text = ""
        txtislemlimit.Text = ""
    End Sub
    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        belirle_yeni()
    End Sub
    Private Sub cmm_yeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_yeni.Click
        belirle_yeni()
    End Sub
    Private Sub btnvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvazgec.Click
        belirle_vazgec()
    End Sub
    Private Sub cmm_vazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_vazgec.Click
        belirle_vazgec()
    End Sub
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub
    Private Sub cmbCH_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbCH.KeyPress
        ' Enter moves to the plate field; Esc closes the form.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbplaka.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub cmbplaka_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbplaka.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' In edit mode status is editable and gets focus next; in new mode it is disabled, so
            ' focus goes straight to the user field.
            If cmbdurum.Enabled = True Then
                cmbdurum.Focus()
            Else
                txtkullanici.Focus()
            End If
        End If
    End Sub
    Private Sub txtkullanici_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkullanici.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtaciklama.Focus()
        End If
    End Sub
    Private Sub txtaciklama_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtsifre.Focus()
        End If
    End Sub
    Private Sub txtsifre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsifre.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' In edit mode the card number is locked, so focus skips to the km field.
            If txtkartno.Enabled = True Then
                txtkartno.Focus()
            Else
                cmbkm.Focus()
            End If
        End If
        ' Only digits, backspace and comma are accepted; any other key, Enter included, is marked
        ' handled and not typed.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) AndAlso _
            e.KeyChar <> ","c Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub txtkartno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkartno.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbkm.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) AndAlso _
            e.KeyChar <> ","c Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub cmbkm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkm.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtozelkod.Focus()
        End If
    End Sub
    Private Sub txtozelkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtozelkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtislemlimit.Focus()
        End If
    End Sub
    Private Sub txtislemlimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtislemlimit.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) AndAlso _
            e.KeyChar <> ","c Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    Private Sub cmm_kaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub
    ''' <summary>
    ''' Save entry point for both modes. texttrim runs first, so fields holding only spaces count as
    ''' empty in the required check on account name, account code, plate, user and card number. A
    ''' failure marks the four required labels red.
    ''' </summary>
    Public Sub kayitislemler()
        texttrim(Me)
        If cmbCH.Text = "" Or lblchkod.Text = "" Or cmbplaka.Text = "" Or _
            txtkullanici.Text = "" Or txtkartno.Text = "" Then
            MsgBox("Zorunlu Alanları Doldurunuz !", MsgBoxStyle.Exclamation)
            Label4.ForeColor = Drawing.Color.Red
            Label2.ForeColor = Drawing.Color.Red
            Label20.ForeColor = Drawing.Color.Red
            Label8.ForeColor = Drawing.Color.Red
        Else
            ' Empty optional fields get stored defaults: "-" for description and special code, "0"
            ' for the password field.
            If txtaciklama.Text = "" Then txtaciklama.Text = "-"
            If txtsifre.Text = "" Then txtsifre.Text = "0"
            If txtozelkod.Text = "" Then txtozelkod.Text = "-"
            ' When rakamkontrol gives 0 in mm, the limit is stored as "0".
            mm = rakamkontrol(txtislemlimit.Text, False)
            If mm = 0 Then txtislemlimit.Text = "0"
            '' cari hesap plaka ilk kayıtı yapılsın
            If lblplakadan_gelkod.Text = "0" Then
                ans = MsgBox("Bu Plaka Kaydedilsin mi ?" & vbCrLf & cmbplaka.Text, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
                If ans = vbNo Then Exit Sub
                save_chplaka(sidolustur(), lblchkod.Text, cmbCH.Text, cmbplaka.Text, txtkullanici.Text, "-", "-", "-", "-", "0", "0", Date.Today.ToShortDateString, 0, MDI1.lb_sube.Text, MDI1.lblstrCN.Text)
                If int_chkkayit2 = 0 Then
                    MsgBox("Plaka Kayıt Başarısız !" & vbCrLf & "Hata Açıklaması İçin Log Dosyasını Okuyunuz.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            ElseIf lblplakadan_gelkod.Text <> lblchkod.Text Then
                MsgBox("Bu Plaka Başka Bir Cari Hesaba Kayıtlı !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' Disabled before the write so a second click cannot save twice; it is re-enabled only
            ' when the save fails.
            btnkaydet.Enabled = False
            If lbldurum.Text = "y" Then
                ' Insert path with a fresh id from sidolustur; the branch text is converted to a
                ' number by multiplying by 1.
                save_voskart(sidolustur(), lblchkod.Text, cmbCH.Text, cmbplaka.Text, txtkullanici.Text, txtaciklama.Text, _
                             txtsifre.Text, lblresimyol.Text, txtkartno.Text, txtislemlimit.Text, cmbkm.Text, _
                             cmbdurum.Text, txtozelkod.Text, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text)

                If int_voskayit1 = 0 Then
                    MsgBox("Kayıt Başarısız !" & vbCrLf & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation)
                    btnkaydet.Enabled = True
                Else
                    MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
                    lbldurum.Text = "-"
                    belirle_vazgec()
                    ' After success the list form is reloaded only if it is open, so it shows the
                    ' new card.
                    If frm_voskartliste.Visible = True Then
                        frm_voskartliste.listeyukle()
                    End If
                End If
            ElseIf lbldurum.Text = "d" Then
                ' Update path with no new id; success is again read from int_voskayit1.
                edit_voskart(lblchkod.Text, cmbCH.Text, cmbplaka.Text, txtkullanici.Text, txtaciklama.Text, _
                             txtsifre.Text, lblresimyol.Text, txtkartno.Text, txtislemlimit.Text, cmbkm.Text, _
                             cmbdurum.Text, txtozelkod.Text)

                If int_voskayit1 = 0 Then
                    MsgBox("Kayıt Başarısız !" & vbCrLf & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation)
                    btnkaydet.Enabled = True
                Else
                    MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
                    lbldurum.Text = "-"
                    belirle_vazgec()
                    If frm_voskartliste.Visible = True Then
                        frm_voskartliste.listeyukle()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Resolves the typed account name. Plates reload only when the code is longer than one
    ''' character, so the "0" that chbilgisial sets on failure leaves the plate list empty.
    ''' </summary>
    Private Sub cmbCH_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCH.LostFocus
        If cmbCH.Text <> "" Then
            chbilgisial()
            cmbplaka.Items.Clear()
            If Len(lblchkod.Text) > 1 Then
                cmb_yuklechplaka(cmbplaka, lblchkod.Text)
                resimgoster()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The old image is detached and disposed before loading, which frees the file Image.FromFile
    ''' kept open. Any load failure, such as a missing file, leaves the box empty.
    ''' </summary>
    Public Sub resimgoster()
        Try
            Me.picture1.SizeMode = PictureBoxSizeMode.StretchImage
            Dim eskiResim As Image = picture1.Image
            picture1.Image = Nothing
            If eskiResim IsNot Nothing Then eskiResim.Dispose()
            picture1.Image = Image.FromFile(lblresimyol.Text)
        Catch ex As Exception
            picture1.Image = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Fills the driver name and the plate's owning account code from the plate row. If no row is
    ''' found, the owner becomes "0" and the user defaults to the account name; that "0" triggers
    ''' the plate-registration prompt when saving.
    ''' </summary>
    Public Sub plakabilgisial()
        Try
            cmd2S = New SqlCommand("Select * From tbl_chplaka where ch_plaka = @ch_plaka", conS)
            cmd2S.Parameters.AddWithValue("@ch_plaka", cmbplaka.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            txtkullanici.Text = dread2S.Item("surucuad").ToString
            lblplakadan_gelkod.Text = dread2S.Item("ch_kod").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblplakadan_gelkod.Text = "0"
            txtkullanici.Text = cmbCH.Text
            dread2S.Close()
            cmd2S.Dispose()

        End Try
    End Sub
    ''' <summary>
    ''' Takes the code and picture path from the first account row with this exact name. On failure
    ''' the code is "0" and the default picture path is used.
    ''' </summary>
    Public Sub chbilgisial()
        Try
            cmd2S = New SqlCommand("Select * From tbl_chmst where ch_ad = @ch_ad", conS)
            cmd2S.Parameters.AddWithValue("@ch_ad", cmbCH.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblchkod.Text = dread2S.Item("ch_kod").ToString
            lblresimyol.Text = dread2S.Item("chresim").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblchkod.Text = "0"
            lblresimyol.Text = "C:\Contoso\IXVOZA\IMG\Ryok.jpg"
            dread2S.Close()
            cmd2S.Dispose()

        End Try
    End Sub
    Private Sub cmbplaka_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbplaka.LostFocus
        If cmbplaka.Text <> "" Then
            ' Upper-casing happens before the lookup, so the query and any later save use the
            ' upper-case plate.
            cmbplaka.Text = UCase(cmbplaka.Text)
            plakabilgisial()
        End If
    End Sub
    Private Sub cmm_duzelt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_duzelt.Click
        ' Editing is allowed only once a real card number is shown.
        If txtkartno.Text = "" Or txtkartno.Text = "0" Then
            Exit Sub
        Else
            belirle_duzelt()
        End If
    End Sub
    Private Sub cmbdurum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbdurum.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtkullanici.Focus()
        End If
    End Sub
    Private Sub btn_ekleresim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ekleresim.Click
        Dim ResimDizin, Giden As String
        ResimDizin = ""
        Giden = ""
        OpenFileDialog1.FileName = "Contoso Petworks 6 Resim Ekle"
        OpenFileDialog1.Filter = "Resim dosyaları (*.JPG)|*.JPG"
        Dim sonuc As DialogResult = OpenFileDialog1.ShowDialog()
        ' Cancelling keeps the old path; resimgoster still runs and reloads the current picture.
        If sonuc = DialogResult.OK AndAlso OpenFileDialog1.FileName <> "" Then
            Try
                lblresimyol.Text = OpenFileDialog1.FileName
            Catch ex As Exception
                lblresimyol.Text = "c:\"
            End Try
        End If
        resimgoster()
    End Sub

    Private Sub btnyeni_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles btnyeni.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Deletion needs the password from Dialog1 to equal MDI1.lblyetsifre, then a confirmation,
    ''' then a zero movement count. The dialog text is read before Dialog1 is disposed.
    ''' </summary>
    Private Sub cmm_sil_Click(sender As Object, e As EventArgs) Handles cmm_sil.Click
        If txtkartno.Text = "" Or txtkartno.Text = "0" Then
            Exit Sub
        End If
        If Dialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()
        If strnumber = MDI1.lblyetsifre.Text Then
            ans = MsgBox("VOS Kartı : " & txtkartno.Text & " Silinsin mi ? ", _
                         MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
            If ans = vbNo Then Exit Sub
            ' Counts movements linked to this card under the "VOS" type; non-numeric results are
            ' treated as 0 through rakamkontrol.
            sayhrk = ver_KartHRKsayi(txtkartno.Text, "VOS")
            mm = rakamkontrol(sayhrk, False)
            If mm = 0 Then sayhrk = "0"
            ' Any linked movement blocks deletion, for example a count of "3" gives the message
            ' and keeps the card.
            If sayhrk * 1 > 0 Then
                MsgBox("Bu VOS Kartına Bağlı, " & vbCrLf & sayhrk & " Adet Hareket mevcut.", MsgBoxStyle.Exclamation, "Silme Başarısız !")
            Else
                ' Only after a successful count check is the card deleted; the open list is
                ' refreshed and this form closes.
                delete_voskart(txtkartno.Text, cmbCH.Text)
                If frm_voskartliste.Visible = True Then
                    frm_voskartliste.listeyukle()
                End If

                Me.Close()
            End If
        Else
            MsgBox("Geçersiz Şifre")
        End If
    End Sub
End Class
