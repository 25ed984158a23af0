Imports System.Data.SqlClient

Public Class frm_tankullanici
    ''' <summary>
    ''' Counter used by listeyukle as the index of the lv1 row just added, so its sub-items can be
    ''' appended; it is reset to 0 before each reload and converted with CInt for indexing.
    ''' </summary>
    Dim ingCount As Decimal
    ''' <summary>
    ''' Counter used by hizmenuekle as the index of the lvm item just added; it only matches the
    ''' real item index if lvm is cleared whenever this is reset, as hizlibutondoldur does.
    ''' </summary>
    Dim ingButont As Decimal

    Dim gel_a_sifre As String 'gelen açılış şifresi
    Dim gel_y_sifre As String 'gelen yetki şifresi
    Dim islsayisi As String 'giriş işlem varmı?

    Dim git_a_sifre As String 'gidecek açılış şifresi
    Dim git_y_sifre As String 'gidecek yetki şifresi


    ''' <summary>
    ''' The nine izin_ flags hold 0 or 1 each, and their order matches the rows of lvyetki (indexes
    ''' 0 to 8) built by yetkidoldur1; lv1_Click fills them from the list and kayitislemler rebuilds
    ''' them from the check boxes.
    ''' </summary>
    Dim izin_yenikayit As Integer ' yeni kayıt
    Dim izin_silme As Integer 'silme
    Dim izin_duzeltme As Integer 'düzeltme
    Dim izin_gcmiseyonelik As Integer 'geçmiş tarihli işlem
    Dim izin_janda As Integer 'firma ajandası
    Dim izin_liste As Integer 'liste ayarları
    Dim izin_yedek As Integer 'yedek alabilsin mi?
    Dim izin_pos As Integer 'pos slip
    Dim izin_vrdiptal As Integer ' virman iptal hakkı


    ''' <summary>
    ''' Rebuilds the quick-menu choices from scratch, resetting the index counter first because
    ''' hizmenuekle addresses each new item through it. The third argument is the image index and
    ''' does not follow list order: "Stok Hareket Fişi" uses 4 while the next entry uses 2.
    ''' </summary>
    Public Sub hizlibutondoldur()
        lvm.Items.Clear()

        ingButont = 0

        hizmenuekle("Akaryakıt Stoklar", "cmstok_akLST", 0)
        hizmenuekle("Stok Hareket Fişi", "cmstok_HrkFis", 4)
        hizmenuekle("Akaryakıt Fiyat Değişikliği", "cm_akfidegisikli", 2)
        hizmenuekle("Emtia Stoklar", "cmstok_emLST", 3)
        hizmenuekle("Emtia Fiyat Değişikliği", "cm_emfidegli", 5)
        hizmenuekle("Emtia Depo Transferi", "cm_emsdtrans", 6)
        hizmenuekle("Müşteri-Satıcılar", "cmms_liste", 7)
        hizmenuekle("C/H Fişlerden Fatura", "cmms_u_ffatura", 8)
        hizmenuekle("Gelir-Giderler", "cmc_ggliste", 9)
        hizmenuekle("Personeller", "cmc_pliste", 10)
        hizmenuekle("Perakende C/H Listesi", "cmc_prkchls", 11)
        hizmenuekle("Mahsup Fişi", "cmms_i_mahsup", 12)
        hizmenuekle("Çoklu Mahsup Fişi", "cmms_i_cokmahsup", 13)
        hizmenuekle("C/H Hareket Fişi", "cmms_i_hrkfis", 14)
        hizmenuekle("Alış Faturaları", "cmf_af_alis", 15)
        hizmenuekle("Satış Faturaları", "cmf_sf_lsi", 16)
        hizmenuekle("İrsaliyeler", "cmf_ir_ilis", 17)
        hizmenuekle("Banka Hesapları", "cmmb_hliste", 18)
        hizmenuekle("Havale/EFT", "cmmb_h_haval", 19)
        hizmenuekle("Virman", "cmmb_h_virman", 20)
        hizmenuekle("Kredi Kartlı Tahsilat", "cmmb_h_kkt", 21)
        hizmenuekle("Nakit Kasa", "cmk_kasam", 22)
        hizmenuekle("Çek-Senet Listesi", "cmcs_cslis", 23)
        hizmenuekle("Pompacı Vardiyaları", "cmv_pv_plis", 24)
        hizmenuekle("Pompacı Vardiyası İşlem", "cmv_pv_islem", 25)
        hizmenuekle("Market Vardiyaları", "cmv_mv_lis", 26)
        hizmenuekle("Market Vardiyası İşlem", "cmv_mv_islem", 27)
        hizmenuekle("VPRO İşlem Havuzu", "cmksis_vprohavu", 28)
        hizmenuekle("Yeni VPRO İşlem", "cmksis_yenvprois", 29)
        hizmenuekle("VOS İşlem Havuzu", "cmvos_havuz", 30)
        hizmenuekle("Yeni VOS İşlemi", "cmvos_yeniis", 31)
        hizmenuekle("VOS Kartları", "cmvos_krtliste", 32)

    End Sub

    ''' <summary>
    ''' Adds one quick-menu item with a leading space in its text, the command name as sub-item 1
    ''' and the image index as text in sub-item 2. menukayit later reads sub-item 2 back as a number
    ''' to build the stored value, so the two must stay in step. The leading space is part of the
    ''' text that menukayit saves and menusec compares, so stored names include it.
    ''' </summary>
    Public Sub hizmenuekle(ByVal ack_ As String, ByVal deger_ As String, ByVal resim_ As Integer)
        lvm.Items.Add(" " & ack_, resim_)
        lvm.Items.Item(CInt(ingButont)).SubItems.Add(deger_)
        lvm.Items.Item(CInt(ingButont)).SubItems.Add(Trim(resim_))
        ingButont = ingButont + 1
    End Sub

    ''' <summary>
    ''' Appends the nine permission rows without clearing, so it should run only once. Their
    ''' positions are fixed: lv1_Click and kayitislemler address them as items 0 to 8 in this exact
    ''' order.
    ''' </summary>
    Public Sub yetkidoldur1()
        lvyetki.Items.Add("Yeni Kayıt", 0)
        lvyetki.Items.Add("Kayıt Sil", 0)
        lvyetki.Items.Add("Kayıt Düzelt", 0)
        lvyetki.Items.Add("Geçmiş Tarihli İşlem", 0)
        lvyetki.Items.Add("Firma Ajandası", 0)
        lvyetki.Items.Add("Liste Ayarları", 0)
        lvyetki.Items.Add("Açılışta Yedek", 0)
        lvyetki.Items.Add("Pos Slip Aktarımı", 0)
        lvyetki.Items.Add("Vardiya Hesap İptali", 0)
    End Sub

    ''' <summary>
    ''' The permission rows are built before any user can be clicked. GroupMenu is moved onto
    ''' GroupSet1's position so the two panels swap in the same place when quick-menu editing
    ''' starts.
    ''' </summary>
    Private Sub frm_tankullanici_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Width = 400
        Me.Height = 542

        yetkidoldur1()
        Mod_combo.cmb_kulgrpdoldur(cmbkulgrp)
        set_acilis()

        GroupMenu.Left = GroupSet1.Left
        GroupMenu.Top = GroupSet1.Top

        hizlibutondoldur()
    End Sub

    ''' <summary>
    ''' Clears only the name and the two passwords; the group combo keeps its text, and the
    ''' permission checks are cleared separately by set_yeni(True).
    ''' </summary>
    Public Sub texttemizle()
        txtad.Text = ""
        txtsifreA.Text = ""
        txtsifreY.Text = ""

    End Sub

    ''' <summary>
    ''' Fills lv1 with all users sorted by group and then name. Sub-item positions 1 to 13 are read
    ''' back by index in lv1_Click (group, name, the two encrypted passwords, then nine permission
    ''' columns), so adding or reordering a column here shifts every read there.
    ''' </summary>
    Public Sub listeyukle()
        lv1.Items.Clear()
        ingCount = 0
        Try


            cmd2S = New SqlCommand("Select * From tbl_kullanici order by kul_grp,kul_ad", conS)
            ' The shared reader must be closed before another command runs on conS, since
            ' SqlClient without MARS allows one open reader per connection; kulmenu_listele reuses
            ' the same command and reader variables.
            dread2S = cmd2S.ExecuteReader

            Do While dread2S.Read
                lv1.Items.Add(dread2S.Item("kul_id").ToString, 0)

                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S.Item("kul_grp").ToString) '1
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S.Item("kul_ad").ToString) '2
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S.Item("girissfr").ToString) '3
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S.Item("sildzsfr").ToString) '4
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S.Item("vtanl").ToString) '5

                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S.Item("uyrposslip").ToString) '6
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S.Item("uyrpermas").ToString) '7

                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S.Item("gcms").ToString) '8

                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S.Item("kulsim").ToString) '9
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S.Item("lst").ToString) '10
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S.Item("ydklm").ToString) '11

                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S.Item("uyrkulfat05").ToString) '12
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S.Item("uyrcekvad").ToString) '13


                ingCount = ingCount + 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()

            ' On failure the catch closes the reader and shows the error; rows added before the
            ' exception stay in lv1.
            tl_mesaj.Text = lv1.Items.Count & " Grup "


        Catch ex As Exception
            If dread2S IsNot Nothing Then dread2S.Close()
            If cmd2S IsNot Nothing Then cmd2S.Dispose()
            MsgBox("Kullanıcı Listesi Yüklenemedi !" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, "Hata")

        End Try
    End Sub


    ''' <summary>
    ''' Resting state: the field panel is shown but locked, the menu panel is hidden and only New is
    ''' enabled. Edit, quick menu and delete stay off until lv1_Click loads a row. lbldurum "-"
    ''' matches no branch in kayitislemler.
    ''' </summary>
    Sub set_acilis()

        GroupSet1.Visible = True
        GroupSet1.Enabled = False

        GroupMenu.Visible = False

        btnyeni.Enabled = True
        cmmyen.Enabled = True
        btnkaydet.Enabled = False
        cmmkaydet.Enabled = False
        btnvazgec.Enabled = False
        cmmvazgec.Enabled = False
        cmmduzelt.Enabled = False
        cmmhizlibas.Enabled = False
        cmmsil.Enabled = False


        lbldurum.Text = "-"
        lv1.Enabled = True

        ' Any exception from focusing is ignored so the state change still completes.
        Try
            lv1.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Editing state shared by New, Edit and quick-menu editing. Passing True clears every
    ''' permission check for a fresh record, while Edit and the menu pass False to keep the checks
    ''' loaded by lv1_Click. lv1 is locked so a click cannot overwrite the fields mid-edit. Callers
    ''' that need mode "d" or "m" set lbldurum after this call, replacing the "y" set here.
    ''' </summary>
    Sub set_yeni(ByVal yetkicheck_uncheck As Boolean)

        GroupSet1.Enabled = True

        btnyeni.Enabled = False
        cmmyen.Enabled = False
        btnkaydet.Enabled = True
        cmmkaydet.Enabled = True
        btnvazgec.Enabled = True
        cmmvazgec.Enabled = True
        cmmduzelt.Enabled = False
        cmmhizlibas.Enabled = False
        cmmsil.Enabled = False


        lbldurum.Text = "y"

        lv1.Enabled = False

        If yetkicheck_uncheck = True Then
            For s As Integer = 0 To lvyetki.Items.Count - 1 Step 1
                lvyetki.Items(s).Checked = False
            Next
        End If
        Try
            cmbkulgrp.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnkapat_Click(sender As System.Object, e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the selected user into the editor. secilimi sets mm to 1 only when a selected item
    ''' exists, so a click on empty space leaves the fields unchanged. All checks are cleared first
    ''' because the code below only ever sets checks to True.
    ''' </summary>
    Private Sub lv1_Click(sender As System.Object, e As System.EventArgs) Handles lv1.Click

        If lv1.Items.Count = 0 Then Exit Sub

        mm = 0
        secilimi()

        If mm = 0 Then Exit Sub

        For s As Integer = 0 To lvyetki.Items.Count - 1 Step 1
            lvyetki.Items(s).Checked = False
        Next

        Try
            ' Any exception while setting the group is reported as a deleted or invalid group, and
            ' the rest of the row still loads.
            cmbkulgrp.Text = lv1.SelectedItems(0).SubItems(1).Text
        Catch ex As Exception
            MsgBox(lv1.SelectedItems(0).SubItems(1).Text & " Grubu Silinmiş veya Geçersiz !", MsgBoxStyle.Exclamation)

        End Try

        txtad.Text = lv1.SelectedItems(0).SubItems(2).Text


        ' The stored passwords are decrypted with the same key strings kayitislemler uses to
        ' encrypt them, so changing one side alone makes every stored password fail here. Both an
        ' empty result and an exception ask for a new password and leave loading to continue.
        gel_a_sifre = lv1.SelectedItems(0).SubItems(3).Text
        gel_y_sifre = lv1.SelectedItems(0).SubItems(4).Text

        Try
            txtsifreA.Text = AES_Decrypt(gel_a_sifre, "A1d3")
            If txtsifreA.Text = "" Then
                MsgBox("Giriş Şifresi Geçersiz veya Hatalı !" & vbNewLine & "Yeni Bir Giriş Şifresi Belirleyiniz..", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            MsgBox("Giriş Şifresi Geçersiz veya Hatalı !" & vbNewLine & "Yeni Bir Giriş Şifresi Belirleyiniz..", MsgBoxStyle.Exclamation)

        End Try

        Try
            txtsifreY.Text = AES_Decrypt(gel_y_sifre, "c6R4")
            If txtsifreY.Text = "" Then
                MsgBox("Yetki Şifresi Geçersiz veya Hatalı !" & vbNewLine & "Yeni Bir Yetki Şifresi Belirleyiniz..", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            MsgBox("Yetki Şifresi Geçersiz veya Hatalı !" & vbNewLine & "Yeni Bir Yetki Şifresi Belirleyiniz..", MsgBoxStyle.Exclamation)

        End Try

        ' Each "* 1" turns the column text into a number; only a value of 1 checks the matching
        ' lvyetki row below. Sub-items 5 to 13 map in order to new record, delete, edit,
        ' past-dated, agenda, list, backup, POS and shift-cancel rights.
        izin_yenikayit = lv1.SelectedItems(0).SubItems(5).Text * 1
        izin_silme = lv1.SelectedItems(0).SubItems(6).Text * 1
        izin_duzeltme = lv1.SelectedItems(0).SubItems(7).Text * 1
        izin_gcmiseyonelik = lv1.SelectedItems(0).SubItems(8).Text * 1
        izin_janda = lv1.SelectedItems(0).SubItems(9).Text * 1
        izin_liste = lv1.SelectedItems(0).SubItems(10).Text * 1
        izin_yedek = lv1.SelectedItems(0).SubItems(11).Text * 1
        izin_pos = lv1.SelectedItems(0).SubItems(12).Text * 1
        izin_vrdiptal = lv1.SelectedItems(0).SubItems(13).Text * 1


        If izin_yenikayit = 1 Then lvyetki.Items(0).Checked = True
        If izin_silme = 1 Then lvyetki.Items(1).Checked = True
        If izin_duzeltme = 1 Then lvyetki.Items(2).Checked = True
        If izin_gcmiseyonelik = 1 Then lvyetki.Items(3).Checked = True
        If izin_janda = 1 Then lvyetki.Items(4).Checked = True
        If izin_liste = 1 Then lvyetki.Items(5).Checked = True
        If izin_yedek = 1 Then lvyetki.Items(6).Checked = True
        If izin_pos = 1 Then lvyetki.Items(7).Checked = True
        If izin_vrdiptal = 1 Then lvyetki.Items(8).Checked = True

        ' The quick-menu button is enabled only when kulmenu_listele finished without an
        ' exception, because menuyuklendi is set to True only at the end of its Try block.
        kulmenu_listele()

        cmmduzelt.Enabled = True
        cmmhizlibas.Enabled = menuyuklendi
        cmmsil.Enabled = True

    End Sub
#Region "Hızlı Menü"
    ''' <summary>
    ''' Shared loop index for menusec and kulmenu_listele; kulmenu_listele's own loop ends before it
    ''' calls menusec, so the two uses do not overlap.
    ''' </summary>
    Dim nm As Integer
    ''' <summary>
    ''' Checks every lvm item whose text matches exactly, including the leading space added by
    ''' hizmenuekle. It never unchecks, so callers clear the checks first.
    ''' </summary>
    Public Sub menusec(ByVal menuad_ As String)
        If lvm.Items.Count = 0 Then Exit Sub
        For nm = 0 To lvm.Items.Count - 1 Step 1
            If lvm.Items(nm).Text = menuad_ Then
                lvm.Items(nm).Checked = True
            End If
        Next
    End Sub
    Dim aadegermenu As String
    Dim aamenuad As String
    Dim menuyuklendi As Boolean

    ''' <summary>
    ''' Clears all quick-menu checks and then checks those stored for the user. The kulid column is
    ''' matched against the user name in txtad, the same value menukayit passes when it writes rows.
    ''' </summary>
    Public Sub kulmenu_listele()
        menuyuklendi = False

        For nm = 0 To lvm.Items.Count - 1 Step 1
            lvm.Items(nm).Checked = False
        Next


        Try
            cmd2S = New SqlCommand("Select * From tbl_kulhmen where kulid = @kulid", conS)
            cmd2S.Parameters.AddWithValue("@kulid", txtad.Text)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                aamenuad = dread2S.Item("hmpadi").ToString
                menusec(aamenuad)
            Loop
            dread2S.Close()
            cmd2S.Dispose()
            menuyuklendi = True


        Catch ex As Exception
            If dread2S IsNot Nothing Then dread2S.Close()
            If cmd2S IsNot Nothing Then cmd2S.Dispose()
            MsgBox("Hızlı Menü Yüklenemedi !" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, "Hata")

        End Try
    End Sub
#End Region


    ''' <summary>
    ''' SelectedItems(0) throws when nothing is selected; the catch turns that into mm = 0, and on
    ''' success kk gets the row's first column.
    ''' </summary>
    Public Sub secilimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0

        End Try
    End Sub

    ''' <summary>
    ''' Escape in the user list closes the form.
    ''' </summary>
    Private Sub lv1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub btnvazgec_Click(sender As System.Object, e As System.EventArgs) Handles btnvazgec.Click
        set_acilis()
    End Sub

    Private Sub cmmvazgec_Click(sender As System.Object, e As System.EventArgs) Handles cmmvazgec.Click
        set_acilis()
    End Sub

    ''' <summary>
    ''' The name is enabled only for a new record; Edit and quick-menu editing lock it.
    ''' set_yeni(True) also clears the permission checks.
    ''' </summary>
    Private Sub btnyeni_Click(sender As System.Object, e As System.EventArgs) Handles btnyeni.Click
        texttemizle()

        txtad.Enabled = True

        set_yeni(True)
    End Sub

    Private Sub cmmyen_Click(sender As System.Object, e As System.EventArgs) Handles cmmyen.Click
        texttemizle()
        txtad.Enabled = True
        set_yeni(True)
    End Sub
    ''' <summary>
    ''' Enter moves on to the name when it is editable, otherwise straight to the entry password;
    ''' Escape closes the form without saving.
    ''' </summary>
    Private Sub cmbkulgrp_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkulgrp.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            If txtad.Enabled = True Then
                txtad.Focus()
            Else
                txtsifreA.Focus()

            End If

        ElseIf e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If


    End Sub

    ''' <summary>
    ''' Enter moves focus along the chain name, entry password, authority password, save button.
    ''' </summary>
    Private Sub txtad_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            txtsifreA.Focus()

        End If
    End Sub

    Private Sub txtsifreA_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtsifreA.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            txtsifreY.Focus()

        End If
    End Sub

    Private Sub txtsifreY_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtsifreY.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            btnkaydet.Focus()

        End If
    End Sub



    Private Sub cmbkulgrp_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbkulgrp.SelectedIndexChanged

    End Sub

    Private Sub btnkaydet_Click(sender As System.Object, e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    Private Sub cmmkaydet_Click(sender As System.Object, e As System.EventArgs) Handles cmmkaydet.Click
        kayitislemler()
    End Sub

    ''' <summary>
    ''' An empty name means no row has been loaded. The name is locked so edit_kultanim receives the
    ''' loaded user's name.
    ''' </summary>
    Private Sub cmmduzelt_Click(sender As System.Object, e As System.EventArgs) Handles cmmduzelt.Click

        If lv1.Items.Count = 0 Then Exit Sub

        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        set_yeni(False)
        lbldurum.Text = "d"
        txtad.Enabled = False

        Try
            cmbkulgrp.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletion is refused while ver_kulkayitsayi_islem reports any transaction for the user; its
    ''' result is compared numerically, so "0" allows deletion and "3" blocks it.
    ''' </summary>
    Private Sub cmmsil_Click(sender As System.Object, e As System.EventArgs) Handles cmmsil.Click

        If lv1.Items.Count = 0 Then Exit Sub

        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ans = MsgBox("Kayıt : " & txtad.Text & " Silinsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then Exit Sub

        islsayisi = ver_kulkayitsayi_islem(txtad.Text)
        If islsayisi * 1 > 0 Then
            MsgBox(txtad.Text & " Kullanıcısına Ait En Az " & islsayisi & " Adet İşlem Var.", MsgBoxStyle.Critical, "Silme Başarısız !")
        Else
            delete_kultanim(txtad.Text)
            xmesaj(Me.Text, "Silme Komutu İşlendi !", False)
            listeyukle()
            set_acilis()
        End If
    End Sub
    ''' <summary>
    ''' Shared save path for New ("y"), Edit ("d") and quick menu ("m"). Validation runs in every
    ''' mode, so a user whose passwords failed to decrypt cannot save a quick menu until valid
    ''' passwords are entered.
    ''' </summary>
    Sub kayitislemler()


        texttrim(Me)


        If txtad.Text = "" Or txtsifreA.Text = "" Or txtsifreY.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Passwords must be at least three characters: "ab" is rejected, "abc" passes.
        If Len(txtsifreA.Text) < 3 Then
            MsgBox("Geçersiz Açılış Şifresi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Len(txtsifreY.Text) < 3 Then
            MsgBox("Geçersiz Yetki Şifresi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Flags are zeroed before reading the checks because they may still hold values loaded by
        ' lv1_Click.
        izin_yenikayit = 0
        izin_silme = 0
        izin_duzeltme = 0
        izin_gcmiseyonelik = 0
        izin_janda = 0
        izin_liste = 0
        izin_yedek = 0
        izin_pos = 0
        izin_vrdiptal = 0

        If lvyetki.Items(0).Checked = True Then izin_yenikayit = 1
        If lvyetki.Items(1).Checked = True Then izin_silme = 1
        If lvyetki.Items(2).Checked = True Then izin_duzeltme = 1
        If lvyetki.Items(3).Checked = True Then izin_gcmiseyonelik = 1
        If lvyetki.Items(4).Checked = True Then izin_janda = 1
        If lvyetki.Items(5).Checked = True Then izin_liste = 1
        If lvyetki.Items(6).Checked = True Then izin_yedek = 1
        If lvyetki.Items(7).Checked = True Then izin_pos = 1
        If lvyetki.Items(8).Checked = True Then izin_vrdiptal = 1

        ' The catch sets the "**" marker on git_a_sifre whichever encryption throws, so a failure
        ' in either one stops the save below.
        Try
            git_a_sifre = AES_Encrypt(txtsifreA.Text, "A1d3")
            git_y_sifre = AES_Encrypt(txtsifreY.Text, "c6R4")
        Catch ex As Exception
            git_a_sifre = "**"
        End Try
        If git_a_sifre = "**" Then
            MsgBox("Şifre Hatalı !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Save is disabled during the write and re-enabled only on failure; success goes to
        ' set_acilis, which keeps it disabled.
        btnkaydet.Enabled = False
        If lbldurum.Text = "y" Then

            ' sidolustur supplies the id for the new row. The permission arguments follow the
            ' parameter order of save_kultanim, not the lvyetki order. int_kullanici1 is then read
            ' as the result, with 0 meaning failure.
            save_kultanim(sidolustur(), cmbkulgrp.Text, txtad.Text, git_a_sifre, git_y_sifre, izin_gcmiseyonelik, izin_yedek, izin_yenikayit, izin_duzeltme, izin_silme, izin_vrdiptal, izin_pos, izin_janda, izin_liste)

            If int_kullanici1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
            Else
                xmesaj(Me.Text, "Kayıt Başarılı !", False)
                listeyukle()
                set_acilis()
            End If

        ElseIf lbldurum.Text = "d" Then
            edit_kultanim(cmbkulgrp.Text, txtad.Text, git_a_sifre, git_y_sifre, izin_gcmiseyonelik, izin_yedek, izin_yenikayit, izin_duzeltme, izin_silme, izin_vrdiptal, izin_pos, izin_janda, izin_liste)

            If int_kullanici1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
            Else
                xmesaj(Me.Text, "Düzeltme Başarılı !", False)
                listeyukle()
                set_acilis()
            End If
        ElseIf lbldurum.Text = "m" Then
            menukayit(txtad.Text)
            listeyukle()
            set_acilis()

        End If
    End Sub

#Region "Hızlı Menü Ayar ve Kayıt"

    ''' <summary>
    ''' Deletes all of the user's quick-menu rows and then inserts one per checked item, so saving
    ''' with nothing checked leaves the user with no quick menu. Each stored value is the two-digit
    ''' image index followed by the command name: "Mahsup Fişi" (12) becomes "12cmms_i_mahsup", and
    ''' "Akaryakıt Stoklar" (0) becomes "00cmstok_akLST".
    ''' </summary>
    Sub menukayit(ByVal ad_ As String)
        delete_kulhizmenu(ad_)
        System.Windows.Forms.Application.DoEvents()
        For s As Integer = 0 To lvm.Items.Count - 1 Step 1
            If lvm.Items(s).Checked = True Then
                aadegermenu = (lvm.Items(s).SubItems(2).Text * 1)
                ' Single-digit indexes are padded to two characters, so 7 becomes "07"; the
                ' indexes listed in hizlibutondoldur go no higher than 32.
                If Len(aadegermenu) < 2 Then aadegermenu = "0" & aadegermenu

                save_kul_hizlimenu(ad_, (aadegermenu) & lvm.Items(s).SubItems(1).Text, lvm.Items(s).Text)

            End If
        Next s
        MsgBox("Hızlı Menü Kaydı Başarılı !" & vbNewLine & "Kullanıcı :" & txtad.Text & " Programı Yeniden Başlatınca Menü Aktif Olacak.")
        listeyukle()
        set_acilis()
    End Sub

#End Region

    ''' <summary>
    ''' The check box shows or masks both password fields together.
    ''' </summary>
    Private Sub chksifgo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chksifgo.CheckedChanged
        If chksifgo.Checked = True Then
            txtsifreA.PasswordChar = ""
            txtsifreY.PasswordChar = ""
        ElseIf chksifgo.Checked = False Then
            txtsifreA.PasswordChar = "*"
            txtsifreY.PasswordChar = "*"

        End If
    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lv1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Switches to quick-menu editing: the menu panel replaces the field panel in the same place
    ''' and the name stays locked. set_yeni(False) keeps the checks loaded from kulmenu_listele, and
    ''' mode "m" sends the next save to menukayit.
    ''' </summary>
    Private Sub cmmhizlibas_Click(sender As System.Object, e As System.EventArgs) Handles cmmhizlibas.Click
        If lv1.Items.Count = 0 Then Exit Sub

        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        txtad.Enabled = False

        GroupMenu.Visible = True
        GroupSet1.Visible = False

        set_yeni(False)
        lbldurum.Text = "m"
        Try
            lvm.Focus()
        Catch ex As Exception

        End Try

    End Sub
End Class
