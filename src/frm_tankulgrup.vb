' Edits the groups in tbl_kulgrp, and for the selected group two child lists: checked restriction
' codes in tbl_kulgry and start/current values per code type in tbl_kulauto. On load, a fixed
' checklist is built in lvy and the code-type combo is filled. Clicking a group row copies its
' name into txtad, which both child queries then use as their key. The menu commands store a mode
' letter in lbldurum ("y" new, "d" restrictions, "o" coding, "-" idle) and show the matching
' panel. kayitislemler saves according to that letter, and set_acilis returns to idle. Every query
' reuses the shared cmd2S/dread2S pair on conS, so each reader is closed before the next query
' opens one.
Imports System.Data.SqlClient
Public Class frm_tankulgrup
    ''' <summary>
    ''' Next free row index for lv1, lvy and lvAu. Each list's filler uses its own counter to
    ''' address the row it just added, so a counter must be reset whenever its list is cleared.
    ''' </summary>
    Dim ingCount, ingYount, ingKount As Decimal
    Dim kalankod, aayasakkod As String
    ''' <summary>
    ''' Loop variables and the found-row index shared by several methods. They are fields, so a loop
    ''' here overwrites a value another method left behind.
    ''' </summary>
    Dim bx, bulukod, nm As Integer
    Dim kodbulundu As Boolean
    Private Sub frm_tankulgrup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Width = 400 : Height = 524
        set_acilis()
        ' liy_ekle addresses rows by ingYount, so it has to start at 0 before the fixed checklist
        ' is built.
        ingYount = 0
        yasakListele()
        ' Both overlay panels are moved onto GroupSet1's position so they cover it. The mode
        ' commands make at most one of them visible.
        Groupyasak.Visible = False : Groupyasak.Left = GroupSet1.Left : Groupyasak.Top = GroupSet1.Top
        GroupKod.Visible = False : GroupKod.Left = GroupSet1.Left : GroupKod.Top = GroupSet1.Top
        'GroupKod nun içi
        cmbkodtur.Items.Clear()
        cmbkodtur.Items.Add("EMT-Emtia Stoklar")
        cmbkodtur.Items.Add("CHK-C/H Kartları")
        cmbkodtur.Items.Add("PRK-Prk.Cari")
        cmbkodtur.Items.Add("PRS-Personel")
        cmbkodtur.Items.Add("GGK-Gelir-Gider")
        cmbkodtur.Items.Add("SSF-Std.Satış Fat.")
        cmbkodtur.Items.Add("HSF-Hzm.Satış Fat.")
        ' Every entry starts with a three-letter prefix, because listeKodekle and otokodlamakaydet
        ' work with the first three characters only.
        cmbkodtur.SelectedIndex = 0

    End Sub
    Public Sub yasakListele()

        ' The third argument, 2 or 3, is both the row image and the leading digit of the saved
        ' value. Every code is seven characters long, which vtyasak_listele depends on when it
        ' reads codes back.
        liy_ekle("AKRSTKG", "Akaryakıt Stokları", 2)
        liy_ekle("AKRHFIS", "Akaryakıt Hareket Fişi", 3)
        liy_ekle("AKRUYGU", "Akaryakıt Uygulamaları", 3)
        liy_ekle("EMTSTKG", "Emtia Stokları", 2)
        liy_ekle("EMTHFIS", "Emtia Hareket Fişi", 3)
        liy_ekle("EMTUYGU", "Emtia Uygulamaları", 3)
        liy_ekle("TANSTKS", "Stok Tanımları", 2)
        liy_ekle("CHMSTST", "Müşteri ve Satıcılar", 2)
        liy_ekle("CHMSTUY", "Müşteri-Satıcı Uygulamaları", 3)
        liy_ekle("CHGGLRM", "Gelir ve Giderler", 2)
        liy_ekle("CHGGRUY", "Gelir-Gider Uygulamaları", 3)
        liy_ekle("CHPRSLM", "Personeller", 2)
        liy_ekle("CHPRSUY", "Personel Uygulamaları", 3)
        liy_ekle("CHPRKCH", "Perakende Müşteriler", 2)
        liy_ekle("CPRKUYG", "Perakende Müşteri Uygulamaları", 3)
        liy_ekle("CHISLML", "C/H İşlemler", 2)
        liy_ekle("CHTANGN", "C/H Tanımlar", 2)
        liy_ekle("FTALSFG", "Alış Faturaları", 2)
        liy_ekle("FTSATFG", "Satış Faturaları", 2)
        liy_ekle("FTIRSGN", "İrsaliyeler", 2)
        liy_ekle("FTRGNUY", "Fatura Uygulamaları", 2)

        liy_ekle("BNKHSPG", "Banka Hesapları", 2)
        liy_ekle("BNKISHV", "Havale / EFT", 2)
        liy_ekle("BNKVRMN", "Virman", 2)
        liy_ekle("BNKKKTT", "Kredi Kartlı Tahsilat", 2)
        liy_ekle("BNKTNMG", "Banka Tanımları", 2)

        liy_ekle("KSAMRKK", "Merkez Nakit Kasa", 2)
        liy_ekle("KSATNMS", "Kasa Tanımları", 2)

        liy_ekle("CKSNTLS", "Çek-Senet Listesi", 2)
        liy_ekle("CKSNTYN", "Yeni Çek-Senet", 2)

        liy_ekle("PMPVRDG", "Pompacı Vardiyası", 2)
        liy_ekle("PMPVRLS", "Pompacı Vardiya Listesi", 3)
        liy_ekle("VRDMRKG", "Market Vardiyası", 2)
        liy_ekle("VRDMRKL", "Market Vardiya Listesi", 3)
        liy_ekle("VRDUYGL", "Vardiya Uygulamaları", 2)
        liy_ekle("VRDTNGL", "Vardiya Tanımları", 2)

        liy_ekle("VPROPRG", "VPRO (Promosyon)", 2)
        liy_ekle("VPROHVZ", "VPRO İşlem Havuzu", 3)
        liy_ekle("VOSVRSG", "VOS (Veresiye)", 2)
        liy_ekle("VOSKRLS", "VOS Kart Listesi", 3)
        liy_ekle("VOSIHVZ", "VOS İşlem Havuzu", 3)
        liy_ekle("KRTSSTN", "Kartlı Sistem Tanımları", 2)

        liy_ekle("YNTMANL", "Yönetim/Analiz ve Raporlar", 2)
        liy_ekle("YNTMKUL", "Yönetim/Kullanıcı Kayıtları", 2)
        liy_ekle("DGRUYGU", "Diğer Uygulamalar(Mobil Veri Transferi)", 2)
        liy_ekle("DGRTNML", "Diğer Tanımlar(Döviz/Kullanıcı/İletişim)", 2)
    End Sub
    Public Sub liy_ekle(ByVal kod_ As String, ByVal yasakack_ As String, ByVal basint As Integer)
        ' Columns: text = description, SubItems(1) = code, SubItems(2) = 1-based sequence number,
        ' SubItems(3) = the 2/3 digit. The save and lookup methods use these indexes.
        lvy.Items.Add(yasakack_, basint)
        'Kod Sütunu 
        lvy.Items(CInt(ingYount)).SubItems.Add(kod_)
        lvy.Items(CInt(ingYount)).SubItems.Add(CStr((ingYount * 1) + 1))
        lvy.Items(CInt(ingYount)).SubItems.Add(CStr(basint * 1))
        Try
            ' Alternates row colours by parity of the new row's index: row 0 is light yellow, row
            ' 1 white, row 2 light yellow again.
            If (ingYount / 2) = Fix(ingYount / 2) Then
                lvy.Items(CInt(ingYount)).BackColor = Color.LightYellow

            Else
                lvy.Items(CInt(ingYount)).BackColor = Color.White
            End If
        Catch ex As Exception

        End Try
        ingYount = ingYount + 1
    End Sub
    Public Sub texttemizle()
        txtad.Text = "" : txtack.Text = ""
    End Sub
    Public Sub listeyukle()
        lv1.Items.Clear() : ingCount = 0
        Try
            ' Item text is kulgrp_id, SubItems(1) is kul_grp and SubItems(2) is grp_ack. lv1_Click
            ' copies columns 1 and 2 into the text boxes.
            cmd2S = New SqlCommand("Select * From tbl_kulgrp order by kul_grp", conS)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                lv1.Items.Add(dread2S("kulgrp_id").ToString, 0)
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S("kul_grp").ToString)
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S("grp_ack").ToString)
                ingCount = ingCount + 1
            End While
            dread2S.Close() : cmd2S.Dispose()
            tl_mesaj.Text = lv1.Items.Count & " Grup "
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hata")
            dread2S.Close() : cmd2S.Dispose()
        End Try
    End Sub
    Public Sub set_yeni()
        GroupSet1.Enabled = True
        btnyeni.Enabled = False : cmmyen.Enabled = False
        btnkaydet.Enabled = True : cmmkaydet.Enabled = True
        btnvazgec.Enabled = True : cmmvazgec.Enabled = True
        ' lbldurum "y" tells kayitislemler to insert a new group. The group-specific commands stay
        ' disabled until a row is clicked again.
        cmgrpokod.Enabled = False : cmmgrpyasak.Enabled = False : cmmsil.Enabled = False : lbldurum.Text = "y"
        lv1.Enabled = False : Try : txtad.Focus() : Catch ex As Exception : End Try
    End Sub
    Public Sub set_acilis()
        GroupSet1.Enabled = False
        btnyeni.Enabled = True : cmmyen.Enabled = True
        btnkaydet.Enabled = False : cmmkaydet.Enabled = False
        btnvazgec.Enabled = False : cmmvazgec.Enabled = False
        cmmgrpyasak.Enabled = False : cmgrpokod.Enabled = False : cmmsil.Enabled = False
        Groupyasak.Visible = False : GroupKod.Visible = False
        ' Idle state: every edit button is off, both overlays are hidden and lbldurum is "-".
        ' Every save or cancel path ends here.
        tl_mesaj.Text = lv1.Items.Count & " Tanım Listelendi." : lbldurum.Text = "-"
        lv1.Enabled = True : Try : lv1.Focus() : Catch ex As Exception : End Try
    End Sub
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Call xmesaj(Me.Text, "Kapatıldı", False) : Me.Close()
    End Sub
    Private Sub lv1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv1.Click
        If lv1.Items.Count = 0 Then Exit Sub
        ' secilimi sets mm to 1 only when a row is actually selected. A click on empty list space
        ' leaves mm at 0 and stops here.
        mm = 0 : secilimi() : If mm = 0 Then Exit Sub
        txtad.Text = lv1.SelectedItems(0).SubItems.Item(1).Text
        txtack.Text = lv1.SelectedItems(0).SubItems.Item(2).Text
        ' txtad must be filled first, because both loaders use its text as the query key.
        vtyasak_listele() : vt_kodlamalistele()
        cmmgrpyasak.Enabled = True : cmgrpokod.Enabled = True : cmmsil.Enabled = True
    End Sub
    Public Sub yasaksec(ByVal ykod_ As String)
        If lvy.Items.Count = 0 Then Exit Sub
        For nm = 0 To lvy.Items.Count - 1
            ' Compares against the code column, SubItems(1). Every matching row is checked, and a
            ' code that matches nothing is silently ignored.
            If lvy.Items(nm).SubItems.Item(1).Text = ykod_ Then lvy.Items(nm).Checked = True
        Next
    End Sub
    Public Sub vt_kodlamalistele()
        ' Rebuilt on every row click, so codings typed for a previous group are discarded unless
        ' they were saved.
        lvAu.Items.Clear() : ingKount = 0
        Try
            cmd2S = New SqlCommand("Select * From tbl_kulauto where kul_ad = @kul_ad order by kodtip", conS)
            cmd2S.Parameters.AddWithValue("@kul_ad", txtad.Text)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                ' kodtip becomes the row text, with kodbsl and kodakt as SubItems 1 and 2, the
                ' same layout direkekle produces. Image 4 matches too.
                lvAu.Items.Add(dread2S("kodtip").ToString, 4)
                lvAu.Items.Item(CInt(ingKount)).SubItems.Add(dread2S("kodbsl").ToString)
                lvAu.Items.Item(CInt(ingKount)).SubItems.Add(dread2S("kodakt").ToString)
                ingKount = ingKount + 1
            End While
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close() : cmd2S.Dispose()
        End Try
    End Sub
    Public Sub vtyasak_listele()
        ' All checks are cleared first so that a previously selected group's restrictions do not
        ' carry over.
        For nm = 0 To lvy.Items.Count - 1
            lvy.Items(nm).Checked = False
        Next
        Try
            cmd2S = New SqlCommand("Select * From tbl_kulgry where kul_grp = @kul_grp  order by kul_yskm", conS)
            cmd2S.Parameters.AddWithValue("@kul_grp", txtad.Text)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                ' Saved values have the form digit + "0" + seven-letter code, e.g. "20AKRSTKG".
                ' Skipping two characters and taking seven gives "AKRSTKG". A shorter value
                ' throws, and the catch then ends the whole read.
                aayasakkod = dread2S("kul_yskm").ToString.Substring(2, 7)
                yasaksec(aayasakkod)
            End While
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close() : cmd2S.Dispose()
        End Try
    End Sub
    Public Sub secilimi()
        Try
            ' SelectedItems(0) throws when nothing is selected, and the catch turns that into mm =
            ' 0.
            kk = lv1.SelectedItems(0).Text : mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub lv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = ChrW(27) Then e.Handled = True : Me.Close()
    End Sub
    Private Sub btnvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvazgec.Click
        Call set_acilis()
    End Sub
    Private Sub cmmvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmvazgec.Click
        Call set_acilis()
    End Sub
    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        Call texttemizle() : txtad.Enabled = True : Call set_yeni()
    End Sub
    Private Sub cmmyen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmyen.Click
        Call texttemizle() : txtad.Enabled = True : Call set_yeni()
    End Sub
    Private Sub txtad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtack.Focus()
    End Sub
    Private Sub txtack_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtack.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : btnkaydet.Focus()
    End Sub
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        Call kayitislemler()
    End Sub
    Private Sub cmmkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmkaydet.Click
        Call kayitislemler()
    End Sub
    Private Sub cmmgrpyasak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmgrpyasak.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If txtad.Text = "" Then MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        lbldurum.Text = "d" : GroupSet1.Enabled = False : lv1.Enabled = False : Groupyasak.Visible = True : GroupKod.Visible = False
        btnkaydet.Enabled = True : btnyeni.Enabled = False : btnvazgec.Enabled = True
        tl_mesaj.Text = lvy.Items.Count & " Yasak Tanımı Listelendi."
        Try : lvy.Focus() : Catch ex As Exception : End Try
    End Sub
    Private Sub cmmsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If txtad.Text = "" Then MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        ' The group is deleted only after a Yes answer and only when ver_kulkayitsayi_grup reports
        ' no users attached. Otherwise the count is shown and nothing is deleted.
        ans = MsgBox("Kayıt : " & txtad.Text & " ve Gruba Bağlı Diğer Tanımlar Silinsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbNo Then Exit Sub
        mm = ver_kulkayitsayi_grup(txtad.Text)
        If mm * 1 > 0 Then
            MsgBox(txtad.Text & " Grubuna Bağlı " & mm & " Adet Kullanıcı Var.", MsgBoxStyle.Critical, "Silme Başarısız !")
        Else
            delete_kulgrp(txtad.Text)
            Call xmesaj(Me.Text, "Silme Komutu İşlendi !", False) : Call listeyukle() : Call set_acilis()
        End If
    End Sub
    Public Sub kayitislemler()
        Call texttrim(Me) : If txtad.Text = "" Then MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation) : Exit Sub
        ' A blank description is replaced by today's short date plus fixed text, so the row is
        ' never saved without a description.
        If txtack.Text = "" Then txtack.Text = Date.Today.ToShortDateString & " Tarihli Kullanıcı Grubu Tanımı"
        ' Disabled against a second click while saving. The failed "y" path and the refused empty
        ' "o" path turn it back on; the other paths rely on set_acilis.
        btnkaydet.Enabled = False
        If lbldurum.Text = "y" Then
            Call save_kulgrp(sidolustur(), txtad.Text, txtack.Text)
            ' The code treats int_kullanici1 = 0 after save_kulgrp as a failed insert. The form
            ' then stays in "y" mode so the user can retry.
            If int_kullanici1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True : Exit Sub
            End If

            Call xmesaj(Me.Text, "Kayıt Başarılı !", False) : Call listeyukle() : Call set_acilis()
        ElseIf lbldurum.Text = "d" Then
            ' Deleting first and then re-inserting only checked rows is what removes restrictions
            ' the user unchecked.
            delete_kulgrpyasak(txtad.Text) : yasaklarkaydet_grp()
            MsgBox("Yasaklar Kaydedildi !", MsgBoxStyle.Information) : Call set_acilis()
        ElseIf lbldurum.Text = "o" Then
            ' An empty coding list is refused before the delete runs, so this path cannot leave
            ' the group with no codings.
            If lvAu.Items.Count = 0 Then MsgBox("Kodlama Listesi Boş !", MsgBoxStyle.Exclamation) : btnkaydet.Enabled = True : Exit Sub
            delete_kulgrpkodlama(txtad.Text) : otokodlamakaydet_grp()
            MsgBox("Grup Otomatik Kodlama Bilgileri Kaydedildi !", MsgBoxStyle.Information) : Call set_acilis()

        End If
    End Sub
    Public Sub otokodlamakaydet_grp()
        For sira As Integer = 0 To lvAu.Items.Count - 1
            ' Only the three-letter prefix of the type is stored, e.g. "EMT" from "EMT-Emtia
            ' Stoklar". Rows loaded back therefore show just the prefix, which listeKodekle still
            ' matches.
            save_kulgrpkodlama(txtad.Text, lvAu.Items(sira).Text.Substring(0, 3), lvAu.Items(sira).SubItems(1).Text, lvAu.Items(sira).SubItems(2).Text)
        Next
    End Sub
    Public Sub yasaklarkaydet_grp()
        For sira As Integer = 0 To lvy.Items.Count - 1
            If lvy.Items(sira).Checked = True Then
                ' Builds the value vtyasak_listele parses: the 2/3 digit, a literal "0", then the
                ' code. For example 3 and "AKRHFIS" give "30AKRHFIS".
                save_kulgrpyasak(txtad.Text, lvy.Items(sira).SubItems(3).Text & "0" & lvy.Items(sira).SubItems(1).Text)
            End If
        Next
    End Sub
    Private Sub cmgrpokod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmgrpokod.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If txtad.Text = "" Then MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        ' Mode "o" shows the coding panel over the group fields. Save then writes lvAu, and cancel
        ' returns to idle without writing.
        lbldurum.Text = "o" : GroupSet1.Enabled = False : lv1.Enabled = False : Groupyasak.Visible = False : GroupKod.Visible = True
        btnkaydet.Enabled = True : btnyeni.Enabled = False : btnvazgec.Enabled = True
        tl_mesaj.Text = "Otomatik Kodlama Ayarları" : Try : cmbkodtur.Focus() : Catch ex As Exception : End Try
    End Sub
    Private Sub txtad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtad.TextChanged

    End Sub
    Private Sub cmbkodtur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkodtur.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtbbaslangic.Focus()
    End Sub

    Private Sub btnekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnekle.Click
        txtbbaslangic.Text = Trim(txtbbaslangic.Text) : txtbguncel.Text = Trim(txtbguncel.Text)
        If txtbbaslangic.Text = "" Or txtbguncel.Text = "" Then MsgBox("Güncel veya Başlangıç Değeri Belirtiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        ' When rakamkontrol returns 0, the current value is replaced by "0" before the length
        ' check.
        mm = rakamkontrol(txtbguncel.Text, False)
        If mm = 0 Then txtbguncel.Text = "0"
        ' kalankod is a String, so this arithmetic relies on implicit conversion. It is the number
        ' of zeros needed to pad to six characters: "AB" and "15" give 6 − 4 = 2. Totals above
        ' six, such as 4 + 3 giving −1, are rejected.
        kalankod = 6 - ((Len(txtbguncel.Text) * 1) + (Len(txtbbaslangic.Text) * 1)) : If kalankod * 1 < 0 Then MsgBox("Geçersiz Kodlama Parametreleri !", MsgBoxStyle.Exclamation) : Labelilkkod.Text = "" : Exit Sub
        ' When the lengths add up to exactly 6 no zeros are needed.
        If kalankod >= 0 Then Labelilkkod.Text = txtbbaslangic.Text & (StrDup(CInt(kalankod * 1), "0") & txtbguncel.Text)
        listeKodekle(cmbkodtur.Text, txtbbaslangic.Text, txtbguncel.Text)
        txtbbaslangic.Text = "" : txtbguncel.Text = ""
        ' Advances to the next code type for quick entry. At the last item the assignment is out
        ' of range, the catch swallows it, and the selection stays.
        Try : cmbkodtur.SelectedIndex = cmbkodtur.SelectedIndex * 1 + 1 : Catch ex As Exception : End Try
        Try : cmbkodtur.Focus() : Catch ex As Exception : End Try
    End Sub
    Public Sub listeKodekle(ByVal tur_ As String, ByVal baslangic_ As String, ByVal guncel_ As String)
        If lvAu.Items.Count = 0 Then
            direkekle(tur_, baslangic_, guncel_)
        Else
            kodbulundu = False : bulukod = 0
            For bx = 0 To lvAu.Items.Count - 1
                ' Compares three-letter prefixes, so a loaded "EMT" row and a combo text
                ' "EMT-Emtia Stoklar" match. If several rows match, the last one wins.
                If lvAu.Items(bx).Text.Substring(0, 3) = tur_.Substring(0, 3) Then bulukod = bx : kodbulundu = True
            Next
            If kodbulundu = False Then
                direkekle(tur_, baslangic_, guncel_)
            Else
                ' An existing type is updated in place rather than appended, so entries added here
                ' keep one row per prefix.
                lvAu.Items(bulukod).SubItems(1).Text = baslangic_ : lvAu.Items(bulukod).SubItems(2).Text = guncel_
            End If
        End If
    End Sub
    Public Sub direkekle(ByVal tur_ As String, ByVal baslangic_ As String, ByVal guncel_ As String)
        lvAu.Items.Add(tur_, 4)
        lvAu.Items(lvAu.Items.Count - 1).SubItems.Add(baslangic_)
        lvAu.Items(lvAu.Items.Count - 1).SubItems.Add(guncel_)
    End Sub
    Private Sub txtbbaslangic_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbbaslangic.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtbguncel.Focus()
    End Sub

    Private Sub txtbguncel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbguncel.KeyPress
        ' Enter is checked first. It is not a digit, so the block below also marks it handled.
        If e.KeyChar = Chr(13) Then e.Handled = True : btnekle.Focus()
        ' Only digits, backspace and comma reach the text box; every other key is discarded.
        If Char.IsDigit(e.KeyChar) = False Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = ","c Then e.Handled = True
            End If
        End If
    End Sub

    Private Sub lv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv1.SelectedIndexChanged

    End Sub

    Private Sub cmytumsec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmytumsec.Click
        If lvy.Items.Count = 0 Then Exit Sub
        For nm = 0 To lvy.Items.Count - 1
            lvy.Items(nm).Checked = True
        Next
    End Sub
    Private Sub cmytumkald_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmytumkald.Click
        If lvy.Items.Count = 0 Then Exit Sub
        For nm = 0 To lvy.Items.Count - 1
            lvy.Items(nm).Checked = False
        Next
    End Sub

    Private Sub cmokodlistem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmokodlistem.Click
        ' Clears only the on-screen list. The table is untouched until a save, and saving an empty
        ' list is refused in kayitislemler.
        lvAu.Items.Clear()
    End Sub
End Class
