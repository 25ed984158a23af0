' Lets the user search stock records in tbl_emtstk by name, barcode or group and hands the chosen
' row back to the form that opened this one. The caller first passes an origin code to belirle,
' which is kept in lblnerden. The search fills lv1, and a double-click or Enter runs secildimi and
' then ursecildi, which writes the row into the calling form by origin code and closes. A
' GroupEKLE panel offers quick entry of a new stock item: leaving the group box loads group
' defaults, Enter steps through the fields, and btnkaydet validates, checks for duplicates, saves,
' then puts the new name in the search box.
Imports System.Data.SqlClient
Public Class frm_secstok
    Dim AramaTerimi As String
    Dim ArananNe As String
    ''' <summary>
    ''' Holds the result of the barcode and name duplicate lookups in btnkaydet_Click.
    ''' </summary>
    Dim gelenkod As String
    ''' <summary>
    ''' Index of the list item being filled in the search loop.
    ''' </summary>
    Dim ingCount As Integer
    Private Sub frm_secstok_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
       
        Me.Width = 600
        Me.Height = 378 + 38
        GroupEKLE.Visible = False
        ' The add panel starts hidden and is aligned with GroupBox1's left edge, so it appears in
        ' the same place when shown.
        GroupEKLE.Left = GroupBox1.Left
        cmbne.Items.Clear()
        cmbne.Items.Add("Stok Adı")
        cmbne.Items.Add("Barkod")
        cmbne.Items.Add("Grup")
        ' Name is the default search column; belirle can switch it to barcode.
        cmbne.SelectedIndex = 0
        cmb_yukleemtgrp(cmbgrp)
        cmb_yukleemtbrm(cmbbirim)
    End Sub
    ''' <summary>
    ''' The origin code is kept in lblnerden, and ursecildi later branches on that same text. For
    ''' MRKT the barcode column is preselected.
    ''' </summary>
    Public Sub belirle(ByVal nerden_ As String)
        lblnerden.Text = nerden_
        If lblnerden.Text = "MRKT" Then
            cmbne.SelectedIndex = 1
        End If

        Try
            txtne.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub

    Private Sub cmbne_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbne.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtne.Focus()
        End If
    End Sub

    Private Sub txtne_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtne.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Enter runs the search and selects the first hit, so a second Enter in lv1 picks it
            ' at once. Esc closes the form.
            aramaemri()
            Try
                If lv1.Items.Count > 0 Then lv1.Items.Item(0).Selected = True
            Catch ex As Exception
            End Try
            lv1.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            Me.Close()
        End If
    End Sub
    Sub aramaemri()
        txtne.Text = Trim(txtne.Text)
        If txtne.Text = "" Then Exit Sub
        ' Empty input returns silently. One character is refused with a warning because the %...%
        ' pattern would match too widely.
        If Len(txtne.Text) < 2 Then
            MsgBox("Arama Metni Çok Kısa !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        lv1.Items.Clear()
        ingCount = 0
        AramaTerimi = "Select * From tbl_emtstk "
        If cmbne.Text = "Stok Adı" Then
            ArananNe = " stk_ad "
        ElseIf cmbne.Text = "Barkod" Then
            ArananNe = " barkod "
        ElseIf cmbne.Text = "Grup" Then
            ArananNe = " emt_grp "
        End If
        ' Only the column name is concatenated, and it comes from the three fixed choices; the
        ' user text goes in as a parameter. For example, Barkod with "869" searches the barkod
        ' column with @ara = "%869%", ordered by barkod.
        sqlex = AramaTerimi + " where " + ArananNe + " like @ara" + (" order by " + ArananNe)
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@ara", "%" & txtne.Text & "%")
            dread2 = cmd2.ExecuteReader
            While dread2.Read = True
                ' Column order matters because ursecildi reads it: the item text is stk_kod, then
                ' SubItems(1) barkod, (2) stk_ad, (3) formatted satisfiyat1 and (4) emt_grp.
                lv1.Items.Add(dread2("stk_kod").ToString, 0)
                ' ingCount matches the index of the item just added, because the list was cleared
                ' and the counter reset to 0 before the loop.
                lv1.Items.Item(ingCount).SubItems.Add(dread2("barkod").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2("stk_ad").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2("satisfiyat1").ToString, "2", True))
                lv1.Items.Item(ingCount).SubItems.Add(dread2("emt_grp").ToString)

                ingCount += 1
            End While
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            ' On a query error, the reader and command are closed, the message goes to the status
            ' label and a box, and the count line is skipped.
            If dread2 IsNot Nothing Then dread2.Close()
            If cmd2 IsNot Nothing Then cmd2.Dispose()
            tlabel.Text = ex.Message
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        tlabel.Text = "Bulunan :" & lv1.Items.Count & " Ürün.| Seçim İçin Çift Tıklayınız.."
        Try
            lv1.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnekle.Click
        aramaemri()
    End Sub

    Private Sub lv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv1.DoubleClick
        If lv1.Items.Count = 0 Then Exit Sub
        ' secilmişi kk ye aktar
        mm = 0
        ' mm is reset before secildimi, so an old value cannot let ursecildi run when nothing is
        ' selected.
        secildimi()
        If mm = 0 Then Exit Sub
        ursecildi()
    End Sub
    ''' <summary>
    ''' Copies the first selected row into the form named by lblnerden. MRKS gets the barcode;
    ''' POVAEM gets name, code and barcode; PVRSEE gets name and code; EMTFALA gets name, code and
    ''' barcode. Each branch focuses the target field and closes this form. Any other code matches
    ''' no branch, so nothing is written and the form stays open.
    ''' </summary>
    Public Sub ursecildi()
        If lblnerden.Text = "MRKS" Then
            frm_mavarsatis.txtbarkod.Text = lv1.SelectedItems.Item(0).SubItems(1).Text
            Try
                frm_mavarsatis.txtbarkod.Focus()
            Catch ex As Exception
            End Try
            Me.Close()
        ElseIf lblnerden.Text = "POVAEM" Then
            frm_povemtia.cmbstokad.Text = lv1.SelectedItems.Item(0).SubItems(2).Text
            frm_povemtia.txtkod.Text = lv1.SelectedItems.Item(0).Text
            frm_povemtia.lblstbarkod.Text = lv1.SelectedItems.Item(0).SubItems(1).Text
            Try
                frm_povemtia.cmbstokad.Focus()
            Catch ex As Exception
            End Try
            Me.Close()
        ElseIf lblnerden.Text = "PVRSEE" Then
            frm_povardveresiye.cmbstok.Text = lv1.SelectedItems.Item(0).SubItems(2).Text
            frm_povardveresiye.lblstkkod.Text = lv1.SelectedItems.Item(0).Text
            Try
                frm_povardveresiye.cmbstok.Focus()
            Catch ex As Exception
            End Try
            Me.Close()
        ElseIf lblnerden.Text = "EMTFALA" Then
            frm_fatal_emt.cmbstok.Text = lv1.SelectedItems.Item(0).SubItems(2).Text
            frm_fatal_emt.lblstokkod.Text = lv1.SelectedItems.Item(0).Text
            frm_fatal_emt.txtbarkod.Text = lv1.SelectedItems.Item(0).SubItems(1).Text
            Try
                frm_fatal_emt.cmbstok.Focus()
            Catch ex As Exception
            End Try
            Me.Close()
        End If
    End Sub
    Public Sub secildimi()
        Try
            ' SelectedItems.Item(0) throws when nothing is selected, and the Catch turns that into
            ' mm = 0.
            kk = lv1.SelectedItems.Item(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0 ' seçilmemiş
        End Try
    End Sub
    Private Sub lv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        ' Esc closes the form; Enter behaves like a double-click.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        ElseIf e.KeyChar = ChrW(13) Then

            If lv1.Items.Count = 0 Then Exit Sub
            mm = 0
            secildimi()
            If mm = 0 Then Exit Sub
            ursecildi()
        End If
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Hides the add panel without saving or clearing it.
        GroupEKLE.Visible = False
    End Sub

    Private Sub cmbgrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgrp.KeyPress
        ' Enter moves to the barcode field; Esc hides the panel.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtbarkod.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            e.Handled = True
            GroupEKLE.Visible = False
        End If

    End Sub

    Private Sub txtbarkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbarkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtkod.Focus()
        End If
        ' After the Enter check, any key other than a digit, Backspace or comma (Chr(44)) is
        ' swallowed.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> Chr(Keys.Back) Then
                If e.KeyChar <> Chr(44) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub cmbgrp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgrp.LostFocus
        ' Leaving the group box loads that group's defaults into the labels that save uses. An
        ' empty code is filled from get_otokod("EMT").
        If cmbgrp.Text <> "" Then Call grupbilgioku()
        If txtkod.Text = "" Then txtkod.Text = get_otokod("EMT")
    End Sub
    Public Sub grupbilgioku()
        Try
            cmd2S = New SqlCommand("Select * From tbl_emtgrp where emt_grp =@grp", conS)
            cmd2S.Parameters.AddWithValue("@grp", cmbgrp.Text)
            dread2S = cmd2S.ExecuteReader
            ' If no row matches, Read returns False and the next column access throws, so the
            ' Catch sets defaults: 0 for grpint, departman and minmik, and 20 for kdv.
            dread2S.Read()
            ' Multiplying by 1 forces a numeric conversion, so a non-numeric value also falls into
            ' the Catch.
            lbldepartman.Text = dread2S("departman").ToString * 1
            lblminmik.Text = dread2S("minmik").ToString * 1
            lblkdv.Text = dread2S("kdv").ToString * 1
            lblgrpint.Text = dread2S("grpint").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblgrpint.Text = "0"
            lbldepartman.Text = "0"
            lblminmik.Text = "0"
            lblkdv.Text = "20"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    Private Sub txtkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Enter continues the entry chain: code, unit, name, price, then the save button.
            cmbbirim.Focus()
        End If
    End Sub

    Private Sub cmbbirim_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbbirim.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtad.Focus()
        End If
    End Sub

    Private Sub txtad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtsatis1.Focus()
        End If
    End Sub

    Private Sub txtsatis1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsatis1.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Enter jumps to the save button; the key filter below is the same as for the barcode
            ' field.
            btnkaydet.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> Chr(Keys.Back) Then
                If e.KeyChar <> Chr(44) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        ' Checks run in order: group and unit, price, name, code, barcode, then duplicates.
        If cmbgrp.Text = "" Or cmbbirim.Text = "" Then
            MsgBox("Grup veya Birim Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        txtad.Text = Trim(txtad.Text)
        txtbarkod.Text = Trim(txtbarkod.Text)
        txtkod.Text = Trim(txtkod.Text)
        txtsatis1.Text = Trim(txtsatis1.Text)
        ' When rakamkontrol returns 0, the price is set to "0" and the next check rejects it. A
        ' malformed price and a zero price therefore give the same message.
        mm = rakamkontrol(txtsatis1.Text, False)
        If mm = 0 Then txtsatis1.Text = "0"
        If txtsatis1.Text * 1 = 0 Then
            MsgBox("Geçersiz Satış Fiyatı !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The name must be at least 3 characters and the code at least 2.
        If Len(txtad.Text) < 3 Then
            MsgBox("Geçersiz Stok Adı !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Len(txtkod.Text) < 2 Then
            MsgBox("Geçersiz Stok Kodu !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Len(txtbarkod.Text) < 2 Then
            ans = MsgBox("Barkod Alanı Boş Bırakıldı." & vbNewLine & "Otomatik Barkod Oluşturulsun mu ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then : Exit Sub : End If
            ' The auto barcode is "8" plus sidolustur's text, with "-", "." and "," replaced by
            ' digits and the result cut to 10 characters. For example, if sidolustur returned
            ' "12-3.4", the result would be "8120314".
            txtbarkod.Text = "8" & sidolustur()
            txtbarkod.Text = Replace(txtbarkod.Text, "-", "0")
            txtbarkod.Text = Replace(txtbarkod.Text, ".", "1")
            txtbarkod.Text = Replace(txtbarkod.Text, ",", "2")
            If Len(txtbarkod.Text) > 10 Then txtbarkod.Text = txtbarkod.Text.Substring(0, 10)
        End If
        ' The button is disabled before the lookups and the save, so a repeated click cannot save
        ' twice. Each failure path turns it back on; after a successful save it stays off until
        ' yenst_temizle.
        btnkaydet.Enabled = False
        gelenkod = Mod_Ver.get_EMTstokad_barkoddan(txtbarkod.Text)
        ' A returned value longer than one character means the barcode is already in use; the
        ' value is shown in the warning.
        If Len(gelenkod) > 1 Then
            MsgBox("Bu Barkod daha önce kullanılmış !" & vbNewLine & gelenkod, MsgBoxStyle.Exclamation, "Dikkat")
            btnkaydet.Enabled = True
            Exit Sub
        End If
        gelenkod = Mod_Ver.get_EMTstokkod_addan(txtad.Text)
        ' Same rule for the stock name; the returned code appears in the message title.
        If Len(gelenkod) > 1 Then
            MsgBox("Bu Stok Adı daha önce kullanılmış !", MsgBoxStyle.Exclamation, "Kısa Kod:" & gelenkod)
            btnkaydet.Enabled = True
            Exit Sub
        End If
        ' The price text is passed for two arguments, and the group labels supply the remaining
        ' values. A 0 in int_emtkayit1 afterwards means the save failed.
        save_emtistok(cmbgrp.Text, txtkod.Text, txtad.Text, "Hızlı Kayıt", lblkdv.Text, lblminmik.Text, lbldepartman.Text, "0", "0", 1, 1, 1, 0, 0, 0, 0, 0, cmbbirim.Text, txtbarkod.Text, txtsatis1.Text, txtsatis1.Text, "0", lblgrpint.Text, "0")
        If int_emtkayit1 = 0 Then
            MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation)
            btnkaydet.Enabled = True
            Exit Sub
        End If
        ' The new name goes into the search box and focus moves to btnekle, so pressing it lists
        ' the new record.
        txtne.Text = txtad.Text
        GroupEKLE.Visible = False
        Try
            btnekle.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears the text fields and turns save back on; the group and unit combos keep their values.
    ''' </summary>
    Public Sub yenst_temizle()
        txtad.Text = ""
        txtbarkod.Text = ""
        txtkod.Text = ""
        txtsatis1.Text = ""
        btnkaydet.Enabled = True
    End Sub
    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        yenst_temizle()
        GroupEKLE.Visible = True
        Try
            cmbgrp.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged

    End Sub
End Class
