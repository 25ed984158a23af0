' Windows form for creating, viewing, editing and deleting a single stock card. A hidden label,
' lbldurum, holds the mode: "y" is set by belirle_yeni, "d" by belirle_duzelt, and "-" after a
' successful save, and kayitislemler branches on it to insert or update. belirle_kartdetay is the
' entry point for an existing card: it locks the form, loads the card and then its price history.
' Every query shares the connection conS and the command and reader fields cmd2S and dread2S, so
' one query must close its reader before the next one runs. The fields ingCount and lbldurum are
' shared across methods, as described on each.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Public Class frm_emtyeni
    ''' <summary>
    ''' Checkbox states turned into 0/1 integers right before the save or edit call.
    ''' </summary>
    Dim xnegsev, xbrmfdg, xwebary, xsahplk, xpmpv, xtrzi, xpromou As Integer
    ''' <summary>
    ''' Scratch values. gelenkod holds lookup results during validation, gelengrup holds the group
    ''' read from the card, and the satir* fields hold one price history row while its margin is
    ''' worked out.
    ''' </summary>
    Dim gelenkod, gelengrup, satirkar, satirsat, satiral As String
    Dim gelenbirim, sayhrk As String
    ''' <summary>
    ''' Index of the ListView item added most recently. Each list filler resets it to 0 after Clear
    ''' and adds one per row, so Items(ingCount) always addresses the row being built.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' Sets the startup size and fills the group and unit combos before any card is loaded, so
    ''' kartbilgigoster can select saved values by text.
    ''' </summary>
    Private Sub frm_emtyeni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Height = 480
        Me.Width = 1018
        cmb_yukleemtgrp(cmbgrp)
        cmb_yukleemtbrm(cmbbirim)
    End Sub
    ''' <summary>
    ''' belirle_vazgec runs first because it disables edit and delete. Those two are enabled again
    ''' only after the card data has loaded.
    ''' </summary>
    Public Sub belirle_kartdetay(ByVal kkod_ As String, ByVal kad_ As String)
        Me.Text = kad_ & " Kart Detayı"
        txtad.Text = kad_
        txtkod.Text = kkod_
        belirle_vazgec()
        tl_mesaj.Text = "Kart Bilgileri Gösterimde."
        kartbilgigoster()
        cmm_duzelt.Enabled = True
        cmm_sil.Enabled = True
        fiyatdegisgoster()
    End Sub
    ''' <summary>
    ''' Edit mode: narrows the form and unlocks the field group. Code, purchase price and both sale
    ''' prices stay read-only, which matches edit_emtistok, since it receives no sale prices.
    ''' </summary>
    Public Sub belirle_duzelt()
        Me.Width = 578
        btnyeni.Enabled = False : cmm_yeni.Enabled = False
        btnkaydet.Enabled = True : cmm_kaydet.Enabled = True
        cmm_sil.Enabled = False : cmm_duzelt.Enabled = False
        cmm_vazgec.Enabled = True : btnvazgec.Enabled = True
        GroupSet1.Enabled = True
        txtkod.Enabled = False : txtguncelalis.Enabled = False : txtsatis2.Enabled = False : txtsatis1.Enabled = False
        lbldurum.Text = "d"
        Try : cmbgrp.Focus() : Catch : End Try
    End Sub
    ''' <summary>
    ''' Fills lvfiyat with the card's price history for the current branch. Each row shows the date,
    ''' sale price 1, sale price 2, purchase price and a margin percentage.
    ''' </summary>
    Public Sub fiyatdegisgoster()
        lvfiyat.Items.Clear()
        ingCount = 0
        Try
            ' Rows are ordered by ascending tarih, so the last item is the latest one, and that is
            ' the one scrolled into view at the end.
            cmd2S = New SqlCommand("Select * From tbl_emtftarih WHERE sbid =" & MDI1.lb_sube.Text * 1 & " and kod =@kod order by tarih", conS)
            cmd2S.Parameters.AddWithValue("@kod", txtkod.Text)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                ' Keeps only the first 10 characters of the date text. If any read or format step
                ' throws, the catch closes the reader and the rows added so far stay in the list.
                lvfiyat.Items.Add(dread2S("tarih").ToString.Substring(0, 10), 1)
                lvfiyat.Items(ingCount).SubItems.Add((paraformat(dread2S("satis1").ToString, "3", False)))
                lvfiyat.Items(ingCount).SubItems.Add((paraformat(dread2S("satis2").ToString, "3", False)))
                lvfiyat.Items(ingCount).SubItems.Add((paraformat(dread2S("alis").ToString, "3", False)))


                satirsat = dread2S("satis1").ToString
                satiral = dread2S("alis").ToString

                ' Text that fails the rakamkontrol check becomes "0", so the numeric use below
                ' cannot throw on bad text.
                mm = (rakamkontrol(satirsat, False)) : If mm = 0 Then satirsat = "0"
                mm = (rakamkontrol(satiral, False)) : If mm = 0 Then satiral = "0"

                ' A zero price on either side shows a margin of 0, which also avoids dividing by
                ' zero.
                If satiral * 1 = 0 Or satirsat * 1 = 0 Then
                    satirkar = "0"
                Else
                    ' Margin over purchase price. For sale 12 and purchase 10 it is 12*100/10*1 =
                    ' 120, minus 100, giving 20.
                    satirkar = (satirsat * 100 / satiral * 1) - 100
                End If
                lvfiyat.Items(ingCount).SubItems.Add((paraformat(satirkar, "2", False)))


                ingCount += 1

            Loop
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception : dread2S.Close() : cmd2S.Dispose() : End Try
        ' When the list is empty, index -1 throws, and the empty catch ignores it.
        Try : lvfiyat.Items(ingCount - 1).EnsureVisible() : Catch : End Try
    End Sub
    ''' <summary>
    ''' Clears every flag checkbox first, so a flag that is false in the row stays unchecked. Then
    ''' it copies one tbl_emtstk row into the controls.
    ''' </summary>
    Public Sub kartbilgigoster()
        chkbf.Checked = False : chkks.Checked = False : chkwe.Checked = False : chkyk.Checked = False
        chkpmp.Checked = False : chkpromo.Checked = False : chktrz.Checked = False
        Try
            cmd2S = New SqlCommand("Select * From tbl_emtstk where stk_kod =@kod", conS)
            cmd2S.Parameters.AddWithValue("@kod", txtkod.Text)
            dread2S = cmd2S.ExecuteReader
            ' The result of Read is not tested. If no row matches, the first column access throws
            ' and the catch shows the error text.
            dread2S.Read()
            ' Group and unit are held in fields and applied after the reader is closed, each in
            ' its own try block.
            gelengrup = dread2S("emt_grp").ToString
            txtbarkod.Text = dread2S("barkod").ToString
            gelenbirim = dread2S("birim").ToString
            txtad.Text = dread2S("stk_ad").ToString
            txtaciklama.Text = dread2S("aciklama").ToString
            txtozelkod.Text = dread2S("ozelkod1").ToString
            txtmuhkod.Text = dread2S("ozelkod2").ToString
            ' Multiplying by 1 converts the text to a number. An empty or NULL column throws here
            ' and ends the load through the catch.
            txtdepartman.Text = dread2S("departman").ToString * 1
            txtminmik.Text = dread2S("min_miktar").ToString * 1
            txtkdv.Text = dread2S("aliskdv").ToString * 1
            txtprjkod.Text = dread2S("prjkod").ToString
            txtguncelalis.Text = paraformat(dread2S("alisfiyat").ToString, "3", False)
            txtsatis1.Text = paraformat(dread2S("satisfiyat1").ToString, "2", True)
            txtsatis2.Text = paraformat(dread2S("satisfiyat2").ToString, "2", True)
            txtpuan.Text = paraformat(dread2S("promopuan").ToString, "2", True)
            txtmikvitrin.Text = paraformat(dread2S("vitrinmiktar").ToString, "2", False)
            txtmikdepo.Text = paraformat(dread2S("depomiktar").ToString, "2", False)
            ' Lets pending UI messages run before the displayed shelf and store quantities are
            ' read back for the total.
            System.Windows.Forms.Application.DoEvents()
            ' Total quantity is the shelf field plus the store field, both read back from the text
            ' just formatted into them.
            txttopmiktar.Text = paraformat(txtmikvitrin.Text * 1 + txtmikdepo.Text * 1, "2", False)

            ' Boolean columns turn into "True" or "False" through ToString. Only an exact "True"
            ' checks the box.
            If dread2S("brmfdeg").ToString = "True" Then chkbf.Checked = True
            If dread2S("negsev").ToString = "True" Then chkks.Checked = True
            If dread2S("webary").ToString = "True" Then chkwe.Checked = True
            If dread2S("sahplk").ToString = "True" Then chkyk.Checked = True
            If dread2S("pvrdsat").ToString = "True" Then chkpmp.Checked = True
            If dread2S("terazi").ToString = "True" Then chktrz.Checked = True
            If dread2S("prmkamizn").ToString = "True" Then chkpromo.Checked = True

            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception : MsgBox(Err.Description) : dread2S.Close() : cmd2S.Dispose() : End Try
        Try
            ' If setting the saved group text throws, the user is warned and the first group is
            ' selected. The unit below follows the same pattern.
            cmbgrp.Text = gelengrup
        Catch ex As Exception
            MsgBox("Grup Bilgisi Artık Geçersiz !", MsgBoxStyle.Exclamation, gelengrup)
            Try : cmbgrp.SelectedIndex = 0 : Catch : End Try
        End Try
        Try
            cmbbirim.Text = gelenbirim
        Catch ex As Exception
            MsgBox("Birim Bilgisi Artık Geçersiz !", MsgBoxStyle.Exclamation, gelenbirim)
            Try : cmbbirim.SelectedIndex = 0 : Catch : End Try
        End Try
    End Sub
    ''' <summary>
    ''' Widens the form back to its full display width.
    ''' </summary>
    Public Sub belirle_gosterim()
        Me.Width = 1020
    End Sub
    ''' <summary>
    ''' Neutral state: only New is enabled and the field group is locked. Callers that need edit or
    ''' delete enable them afterwards.
    ''' </summary>
    Public Sub belirle_vazgec()
        btnyeni.Enabled = True : cmm_yeni.Enabled = True
        btnkaydet.Enabled = False : cmm_kaydet.Enabled = False
        cmm_sil.Enabled = False : cmm_duzelt.Enabled = False
        cmm_vazgec.Enabled = False : btnvazgec.Enabled = False
        GroupSet1.Enabled = False
    End Sub
    ''' <summary>
    ''' New-card mode. Required-field labels get Label17's colour back, undoing the red that a
    ''' failed validation gave them.
    ''' </summary>
    Public Sub belirle_yeni()
        Me.Width = 578
        Me.Label2.ForeColor = Me.Label17.ForeColor : Me.Label4.ForeColor = Me.Label17.ForeColor
        Me.Label20.ForeColor = Me.Label17.ForeColor : Me.Label8.ForeColor = Me.Label17.ForeColor
        Me.Label7.ForeColor = Me.Label17.ForeColor : Me.Label13.ForeColor = Me.Label17.ForeColor
        Me.Label21.ForeColor = Me.Label17.ForeColor : Me.Label9.ForeColor = Me.Label17.ForeColor
        GroupSet1.Enabled = True
        btnyeni.Enabled = False : cmm_yeni.Enabled = False
        btnkaydet.Enabled = True : cmm_kaydet.Enabled = True
        cmm_sil.Enabled = False : cmm_duzelt.Enabled = False
        cmm_vazgec.Enabled = True : btnvazgec.Enabled = True
        texttemizle()
        Me.Text = "Emtia Stok Kartı"
        tl_mesaj.Text = "İşlem Bekleniyor.."
        ' Code and both sale prices become editable. The "y" mode makes cmbgrp_LostFocus fill in
        ' defaults and makes txtsatis1 mirror its text into txtsatis2.
        txtkod.Enabled = True : txtsatis1.Enabled = True : txtsatis2.Enabled = True : lbldurum.Text = "y"
        Try : cmbgrp.Focus() : Catch : End Try
    End Sub
    ''' <summary>
    ''' Empties every text box except lookup-driven controls. The combos and checkboxes keep their
    ''' values.
    ''' </summary>
    Public Sub texttemizle()
        txtaciklama.Text = "" : txtad.Text = "" : txtbarkod.Text = ""
        txtdepartman.Text = "" : txtmikvitrin.Text = "" : txtmikdepo.Text = ""
        txtguncelalis.Text = "" : txtkdv.Text = "" : txtkod.Text = ""
        txtminmik.Text = "" : txtmuhkod.Text = "" : txtozelkod.Text = ""
        txtprjkod.Text = "" : txtpuan.Text = "" : txtsatis1.Text = ""
        txtsatis2.Text = "" : txttopmiktar.Text = ""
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
        xmesaj(Me.Text, "Kapatıldı", False) : Me.Close()
    End Sub
    Private Sub cmbgrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgrp.KeyPress
        ' Enter moves through a fixed chain: group, barcode, code, unit, name, description, the
        ' codes, department, minimum, VAT, project, sale prices, points, then the save button.
        ' Escape closes the form.
        If e.KeyChar = Chr(13) Then e.Handled = True : txtbarkod.Focus()
        If e.KeyChar = Chr(27) Then e.Handled = True : Me.Close()
    End Sub
    Private Sub txtbarkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbarkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' When the code box is locked, as in edit mode, Enter skips straight to the unit
            ' combo.
            If txtkod.Enabled Then txtkod.Focus() Else cmbbirim.Focus()
        End If
        ' Only digits, backspace (8) and comma (44) get through. Every other key is swallowed, and
        ' the same filter guards the numeric fields below.
        If Not Char.IsDigit(e.KeyChar) Then If Not e.KeyChar = Chr(8) Then If Not e.KeyChar = Chr(44) Then e.Handled = True
    End Sub
    Private Sub txtkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkod.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : cmbbirim.Focus()
    End Sub
    Private Sub cmbbirim_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbbirim.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtad.Focus()
    End Sub
    Private Sub txtad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtaciklama.Focus()
    End Sub
    Private Sub txtaciklama_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtozelkod.Focus()
    End Sub
    Private Sub txtozelkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtozelkod.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtmuhkod.Focus()
    End Sub
    Private Sub txtmuhkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmuhkod.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtdepartman.Focus()
    End Sub
    Private Sub txtdepartman_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdepartman.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtminmik.Focus()
        If Not Char.IsDigit(e.KeyChar) Then If Not e.KeyChar = Chr(8) Then If Not e.KeyChar = Chr(44) Then e.Handled = True
    End Sub
    Private Sub txtminmik_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtminmik.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtkdv.Focus()
        If Not Char.IsDigit(e.KeyChar) Then If Not e.KeyChar = Chr(8) Then If Not e.KeyChar = Chr(44) Then e.Handled = True
    End Sub
    Private Sub txtkdv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkdv.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtprjkod.Focus()
        If Not Char.IsDigit(e.KeyChar) Then If Not e.KeyChar = Chr(8) Then If Not e.KeyChar = Chr(44) Then e.Handled = True
    End Sub
    Private Sub txtprjkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtprjkod.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtsatis1.Focus()
    End Sub
    Private Sub txtsatis1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsatis1.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtsatis2.Focus()
        If Not Char.IsDigit(e.KeyChar) Then If Not e.KeyChar = Chr(8) Then If Not e.KeyChar = Chr(44) Then e.Handled = True
    End Sub
    Private Sub txtsatis2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsatis2.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtpuan.Focus()
        If Not Char.IsDigit(e.KeyChar) Then If Not e.KeyChar = Chr(8) Then If Not e.KeyChar = Chr(44) Then e.Handled = True
    End Sub
    Private Sub txtpuan_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpuan.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : btnkaydet.Focus()
        If Not Char.IsDigit(e.KeyChar) Then If Not e.KeyChar = Chr(8) Then If Not e.KeyChar = Chr(44) Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Save for both modes. It trims every text box, checks the required fields, fills defaults,
    ''' and then inserts when lbldurum is "y" or updates when it is "d". Each failed check exits
    ''' before any database call.
    ''' </summary>
    Public Sub kayitislemler()
        texttrim(Me)
        If txtkod.Text = "" Or txtad.Text = "" Or cmbgrp.Text = "" Or txtdepartman.Text = "" Or _
        txtkdv.Text = "" Or txtsatis1.Text = "" Or cmbbirim.Text = "" Then
            MsgBox("Zorunlu Alanları Doldurunuz !", MsgBoxStyle.Exclamation)
            ' Marks the labels of the required fields red. belirle_yeni restores their colour.
            Me.Label2.ForeColor = Color.Red : Me.Label4.ForeColor = Color.Red
            Me.Label20.ForeColor = Color.Red : Me.Label8.ForeColor = Color.Red
            Me.Label9.ForeColor = Color.Red : Me.Label13.ForeColor = Color.Red
            Me.Label21.ForeColor = Color.Red

            Exit Sub
        End If
        ' Only the exact spellings "nkt" and "NKT" are rejected. Mixed case passes.
        If txtkod.Text = "nkt" Or txtkod.Text = "NKT" Then
            MsgBox("Geçersiz Kod !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtbarkod.Text = "" Then
            ans = MsgBox("Barkod Alanı Boş Bırakıldı." & vbNewLine & "Otomatik Barkod Oluşturulsun mu ?", _
                    MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then : Exit Sub : End If

            ' Automatic barcode: "8" followed by the sidolustur text, with '-', '.' and ','
            ' replaced by '0', '1' and '2', cut to 10 characters. For example, "12-3.4" becomes
            ' "8120314".
            txtbarkod.Text = "8" & sidolustur()
            txtbarkod.Text = Replace(txtbarkod.Text, "-", "0")
            txtbarkod.Text = Replace(txtbarkod.Text, ".", "1")
            txtbarkod.Text = Replace(txtbarkod.Text, ",", "2")
            If Len(txtbarkod.Text) > 10 Then txtbarkod.Text = txtbarkod.Text.Substring(0, 10)
        End If
        If txtbarkod.Text = "" Then MsgBox("Barkod Belirtiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        If txtaciklama.Text = "" Then txtaciklama.Text = "-"
        If txtozelkod.Text = "" Then txtozelkod.Text = "0"
        If txtmuhkod.Text = "" Then txtmuhkod.Text = "0"
        If txtminmik.Text = "" Then txtminmik.Text = "1"
        If txtprjkod.Text = "" Then txtprjkod.Text = "-"
        ' A code of "0" is rejected here, after the barcode may already have been generated.
        If txtkod.Text = "0" Then MsgBox("Geçersiz Kod !", MsgBoxStyle.Exclamation) : Exit Sub
        mm = (rakamkontrol(txtsatis1.Text, False)) : If mm = 0 Then txtsatis1.Text = "0"

        ' A non-numeric sale price was set to "0" above, so it ends up here and is rejected as
        ' missing.
        If txtsatis1.Text * 1 = 0 Then MsgBox("Satış Fiyatı Belirtiniz.. !", MsgBoxStyle.Exclamation) : Exit Sub
        ' The second sale price defaults to the first when it is left blank.
        If txtsatis2.Text = "" Then txtsatis2.Text = txtsatis1.Text
        If txtpuan.Text = "" Then txtpuan.Text = "0"

        xsahplk = 0 : xwebary = 0 : xbrmfdg = 0 : xnegsev = 0 : xpmpv = 0 : xtrzi = 0 : xpromou = 0
        If chkbf.Checked = True Then xbrmfdg = 1
        If chkks.Checked = True Then xnegsev = 1
        If chkwe.Checked = True Then xwebary = 1
        If chkyk.Checked = True Then xsahplk = 1
        If chkpmp.Checked = True Then xpmpv = 1
        If chktrz.Checked = True Then xtrzi = 1
        If chkpromo.Checked = True Then xpromou = 1
        ' Save stays disabled while the database call runs. Every failure path below enables it
        ' again before exiting.
        btnkaydet.Enabled = False
        If lbldurum.Text = "y" Then

            ' In new mode, a lookup result longer than one character means the barcode, and then
            ' the stock name, already belongs to another card.
            gelenkod = get_EMTstokad_barkoddan(txtbarkod.Text)
            If Len(gelenkod) > 1 Then MsgBox("Bu Barkod daha önce kullanılmış !" & vbNewLine & gelenkod, MsgBoxStyle.Exclamation, "Dikkat") : btnkaydet.Enabled = True : Exit Sub

            gelenkod = get_EMTstokkod_addan(txtad.Text)
            If Len(gelenkod) > 1 Then
                MsgBox("Bu Stok Adı daha önce kullanılmış !", MsgBoxStyle.Exclamation, "Kısa Kod:" & gelenkod)
                btnkaydet.Enabled = True
                Exit Sub
            End If

            save_emtistok(cmbgrp.Text, txtkod.Text, txtad.Text, txtaciklama.Text, txtkdv.Text, txtminmik.Text, txtdepartman.Text, txtozelkod.Text, txtmuhkod.Text, xpromou, xnegsev, xpmpv, xtrzi, xbrmfdg, xwebary, xbrmfdg, xsahplk, cmbbirim.Text, txtbarkod.Text, txtsatis1.Text, txtsatis2.Text, txtpuan.Text, lblgrpint.Text, txtprjkod.Text)
            If int_emtkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation)
                btnkaydet.Enabled = True : Exit Sub
            Else
                MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
                ' After a successful insert, the code is passed to save_otokod under the "EMT"
                ' key, the same key get_otokod uses to propose codes.
                save_otokod("EMT", txtkod.Text)
            End If
            lbldurum.Text = "-" : belirle_vazgec()
            ' The list form is reloaded only while it is visible, so it shows the new or changed
            ' card.
            If frm_emtliste.Visible Then frm_emtliste.listeyukle()

        ElseIf lbldurum.Text = "d" Then
            ' The group may have changed during editing, so its group value is looked up again
            ' before the update.
            lblgrpint.Text = get_emtgrupint(cmbgrp.Text)
            edit_emtistok(cmbgrp.Text, txtkod.Text, txtad.Text, txtaciklama.Text, txtkdv.Text, txtminmik.Text, txtdepartman.Text, txtozelkod.Text, txtmuhkod.Text, xpromou, xnegsev, xpmpv, xtrzi, xbrmfdg, xwebary, xbrmfdg, xsahplk, cmbbirim.Text, txtbarkod.Text, txtpuan.Text, lblgrpint.Text, txtprjkod.Text)
            If int_emtkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation)
                btnkaydet.Enabled = True : Exit Sub
            Else
                MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
            End If
            lbldurum.Text = "-" : belirle_vazgec()
            If frm_emtliste.Visible Then frm_emtliste.listeyukle()
        End If

    End Sub
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    Private Sub cmm_kaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub
    ''' <summary>
    ''' In new mode, leaving the group combo loads that group's defaults, and it proposes a code
    ''' only when none has been typed.
    ''' </summary>
    Private Sub cmbgrp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgrp.LostFocus
        If lbldurum.Text = "y" Then
            If cmbgrp.Text <> "" Then grupbilgioku()
            If txtkod.Text = "" Then txtkod.Text = get_otokod("EMT")
        End If
    End Sub
    ''' <summary>
    ''' Copies department, minimum quantity, VAT and the group value from tbl_emtgrp into the form.
    ''' If the group is missing or a value does not convert, the catch sets lblgrpint to "0", and
    ''' fields that were already set keep their new values.
    ''' </summary>
    Sub grupbilgioku()
        Try
            cmd2S = New SqlCommand("Select * From tbl_emtgrp where emt_grp =@grp", conS)
            cmd2S.Parameters.AddWithValue("@grp", cmbgrp.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            txtdepartman.Text = dread2S("departman").ToString * 1
            txtminmik.Text = dread2S("minmik").ToString * 1
            txtkdv.Text = dread2S("kdv").ToString * 1
            lblgrpint.Text = dread2S("grpint").ToString
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception : lblgrpint.Text = "0" : dread2S.Close() : cmd2S.Dispose() : End Try
    End Sub

    Private Sub btnyeni_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles btnyeni.KeyPress
        If e.KeyChar = Chr(27) Then e.Handled = True : Me.Close()
    End Sub
    ''' <summary>
    ''' Builds one row per month, with a name, a count of "0" and the month number "01" to "12".
    ''' Each count is then replaced by the ver_emtsatis_donem result for this code and that month
    ''' number.
    ''' </summary>
    Public Sub donemsatisgoster()
        lvsatda.Items.Clear()
        ingCount = 0
        satda_ayekle("Ocak", "01") : satda_ayekle("Şubat", "02")
        satda_ayekle("Mart", "03") : satda_ayekle("Nisan", "04")
        satda_ayekle("Mayıs", "05") : satda_ayekle("Haziran", "06")
        satda_ayekle("Temmuz", "07") : satda_ayekle("Ağustos", "08")
        satda_ayekle("Eylül", "09") : satda_ayekle("Ekim", "10")
        satda_ayekle("Kasım", "11") : satda_ayekle("Aralık", "12")
        ' Lets the twelve placeholder rows paint before the twelve lookups run.
        System.Windows.Forms.Application.DoEvents()

        For sira As Integer = 0 To lvsatda.Items.Count - 1
            lvsatda.Items(sira).SubItems(1).Text = ver_emtsatis_donem(txtkod.Text, lvsatda.Items(sira).SubItems(2).Text)
        Next

    End Sub
    ''' <summary>
    ''' Appends one month row. It depends on ingCount being reset by donemsatisgoster so the
    ''' subitems land on the new row.
    ''' </summary>
    Public Sub satda_ayekle(ayy_ As String, aysira_ As String)
        lvsatda.Items.Add(ayy_, 1)
        lvsatda.Items(ingCount).SubItems.Add("0")
        lvsatda.Items(ingCount).SubItems.Add(aysira_)

        ingCount += 1
    End Sub
    Private Sub btnsatdagilim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsatdagilim.Click
        donemsatisgoster()
    End Sub
    Private Sub btntedgoster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntedgoster.Click
        tedarikcigoster()
    End Sub
    ''' <summary>
    ''' Fills lvted from two queries in turn. First come the purchase invoice rows for this code,
    ''' with date, name and price, coloured light yellow. Then come the linked supplier rows, with
    ''' phones and name and left uncoloured. ingCount runs on across both loops so indexes stay
    ''' aligned.
    ''' </summary>
    Public Sub tedarikcigoster()
        lvted.Items.Clear()
        ingCount = 0

        Try
            cmd2S = New SqlCommand("Select * From tbl_ftremald WHERE sbid =" & MDI1.lb_sube.Text * 1 & " and stokkod =@kod order by faturatarih", conS)
            cmd2S.Parameters.AddWithValue("@kod", txtkod.Text)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                lvted.Items.Add(dread2S("faturatarih").ToString.Substring(0, 10), 1)
                lvted.Items(ingCount).SubItems.Add(dread2S("chad").ToString)
                lvted.Items(ingCount).SubItems.Add((paraformat(dread2S("alisfiyat").ToString, "3", False)))

                lvted.Items(ingCount).BackColor = Color.LightYellow
                ingCount += 1

            Loop
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception : dread2S.Close() : cmd2S.Dispose() : End Try

        Try
            cmd2S = New SqlCommand("Select * From tbl_emtted WHERE sbid =" & MDI1.lb_sube.Text * 1 & " and stk_kod =@kod", conS)
            cmd2S.Parameters.AddWithValue("@kod", txtkod.Text)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                lvted.Items.Add(dread2S("tedtel").ToString, 1)
                lvted.Items(ingCount).SubItems.Add(dread2S("tedad").ToString)
                lvted.Items(ingCount).SubItems.Add(dread2S("tedgsm").ToString)

                ingCount += 1

            Loop
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception : dread2S.Close() : cmd2S.Dispose() : End Try

        Try : lvted.Items(ingCount - 1).EnsureVisible() : Catch : End Try

    End Sub
    ''' <summary>
    ''' Edit is refused when no card is loaded, meaning the code is empty or "0".
    ''' </summary>
    Private Sub cmm_duzelt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_duzelt.Click
        If txtkod.Text = "" Or txtkod.Text = "0" Then Exit Sub
        belirle_duzelt()
    End Sub

    Private Sub cmm_sil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_sil.Click
        If txtkod.Text = "" Or txtkod.Text = "0" Then Exit Sub
        ' Whatever was typed is read from the dialog before Dispose. Cancel leaves an empty
        ' password.
        If Dialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()
        ' Delete goes ahead only if the password matches lblyetsifre on the main form, the user
        ' confirms, and no movements are linked to the card.
        If strnumber = MDI1.lblyetsifre.Text Then
            ans = MsgBox("Stok Kartı : " & txtad.Text & " Silinsin mi ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then : Exit Sub : End If

            sayhrk = ver_Stokhrksayi(txtkod.Text, False)
            ' A movement count that fails the rakamkontrol check is treated as zero.
            mm = (rakamkontrol(sayhrk, False)) : If mm = 0 Then sayhrk = "0"

            If sayhrk * 1 > 0 Then
                MsgBox("Bu Stok Kartına Bağlı, " & vbNewLine & sayhrk & " Adet Hareket mevcut.", MsgBoxStyle.Exclamation, "Silme Başarısız !")
                Exit Sub
            End If
            delete_emtstok(txtkod.Text)
            If frm_emtliste.Visible Then frm_emtliste.listeyukle()
            Me.Close()
        Else
            MsgBox("Geçersiz Şifre")
        End If
    End Sub

    ''' <summary>
    ''' Only in new mode does sale price 2 follow each edit of sale price 1. In edit mode the two
    ''' are independent.
    ''' </summary>
    Private Sub txtsatis1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsatis1.TextChanged
        If lbldurum.Text = "y" Then txtsatis2.Text = txtsatis1.Text
    End Sub

    Private Sub cmbgrp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbgrp.SelectedIndexChanged

    End Sub

    Private Sub txtbarkod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbarkod.TextChanged

    End Sub

    Private Sub txtkod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtkod.TextChanged

    End Sub

    Private Sub cmbbirim_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbbirim.SelectedIndexChanged

    End Sub

End Class
