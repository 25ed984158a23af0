' Lists, adds and deletes item sales rows for one shift record in a Windows Forms screen. The
' record is keyed by lblada text followed by lblvrdid text. belirle fills the header labels, loads
' the saved rows from tbl_pvrdemt into lv1 and sums them, and enables entry only when the status
' text starts with "A". Entry moves by Enter key through person, item code, item name, quantity
' and price. Leaving the code or name box reads the item from tbl_emtstk. ekle_satir validates the
' entry, saves it with save_vrd_emtsat and appends a row using the same column layout. Labels
' carry values between handlers, and the shared variable mm returns the result of the checks.
Imports System.Data.SqlClient
Imports System.IO
Public Class frm_povemtia
    ''' <summary>
    ''' Index of the lv1 row being filled while rows are loaded; it must match the row just added so
    ''' that SubItems land on it.
    ''' </summary>
    Private ingCount As Integer
    Dim aramiktar As String
    ''' <summary>
    ''' Running totals kept as strings and converted with "* 1" on every addition in listehesapla.
    ''' </summary>
    Dim d_toplamsat As String
    Dim d_satmiktar As String
    ''' <summary>
    ''' Text of the brmfdeg column of the last item read; "False" locks the price box.
    ''' </summary>
    Dim bfdegisirmi_ As String
    Dim uemtgrp As String

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        kapanisislem()
    End Sub
    ''' <summary>
    ''' While the status starts with "A", pushes the formatted total to push_vrd_emtiasatis, or "0"
    ''' for an empty list, then refreshes frm_povardislem if it is open. In every case the form
    ''' closes afterwards.
    ''' </summary>
    Sub kapanisislem()
        If lblvrddurum.Text.Substring(0, 1) = "A" Then
            If lv1.Items.Count > 0 Then
                push_vrd_emtiasatis(lblada.Text & lblvrdid.Text, lbltoplamtutar.Text)
            Else
                If lv1.Items.Count = 0 Then push_vrd_emtiasatis(lblada.Text & lblvrdid.Text, "0")
            End If
            If frm_povardislem.Visible = True Then frm_povardislem.belirle(lblvrdid.Text, lblada.Text)
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Saves only rows whose column 11 is "Y". Rows loaded or added on this form carry "E", so this
    ''' pass skips them. Column 11 is the flag, so it is left out of the values passed.
    ''' </summary>
    Sub emtiasbilgileri_kaydet()
        tbar1.Maximum = lv1.Items.Count
        For rr = 0 To lv1.Items.Count - 1
            tbar1.Value = rr
            Dim lt As ListViewItem = lv1.Items(rr)
            If lv1.Items(rr).SubItems(11).Text = "Y" Then save_vrd_emtsat(lblvrdid.Text, lblada.Text, lblprskod.Text, cmbpers.Text, lt.SubItems(2).Text, lt.SubItems(3).Text, lt.SubItems(4).Text, lt.SubItems(5).Text, lt.SubItems(6).Text, lt.SubItems(7).Text, lt.SubItems(8).Text, lt.SubItems(9).Text, lt.SubItems(10).Text, lt.SubItems(12).Text, lt.SubItems(13).Text)
            lt = Nothing
        Next rr
    End Sub
    ''' <summary>
    ''' Esc closes the form directly, without kapanisislem, so no total is pushed.
    ''' </summary>
    Private Sub btnkapat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles btnkapat.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub frm_povemtia_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Height = 692
        Me.Width = 1024
    End Sub
    ''' <summary>
    ''' The labels must be set first, because emtiasatdoldur builds its query key from lblada and
    ''' lblvrdid. Substring(0, 1) throws if the status text is empty.
    ''' </summary>
    Sub belirle(ByVal vrd_id As String, ByVal ada_ As String, ByVal vrddurum_ As String, ByVal acl_tarih As String)
        lblvrdid.Text = vrd_id
        lblada.Text = ada_
        lblvrddurum.Text = vrddurum_
        lblvrdtarih.Text = acl_tarih
        emtiasatdoldur()
        If lv1.Items.Count > 0 Then listehesapla()
        cmb_yuklevrdPersonel(cmbpers, lblvrdid.Text)
        cmb_yukleemtstokPVRD(cmbstokad)
        If vrddurum_.Substring(0, 1) = "A" Then
            Panel4.BackColor = Color.Green
            GroupIS.Enabled = True
            Try
                cmbpers.Focus()
            Catch ex As Exception
            End Try
        Else
            ' A status not starting with "A" makes the form read-only: the entry group and the
            ' context menu are disabled.
            Panel4.BackColor = Color.Red
            GroupIS.Enabled = False
            cmkaismenu.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds lv1 from tbl_pvrdemt for the current branch and record. Columns: 0 person code, 1
    ''' person, 2 item code, 3 item, 4 quantity, 5 unit price, 6 amount, 7 time, 8 purchase price, 9
    ''' tax rate, 10 document, 11 flag, 12 barcode, 13 multiplier.
    ''' </summary>
    Sub emtiasatdoldur()
        lv1.Items.Clear()
        ingCount = 0
        ' The branch number comes from MDI1.lb_sube, is converted to Integer and is concatenated
        ' into the query. The record key is passed as a parameter.
        sqlex = "SELECT *  From tbl_pvrdemt where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvradaid = @pvradaid order by prskod,stkkod"
        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                lv1.Items.Add(dread2("prskod").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2("prsad").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stkkod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stkad").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("miktar").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("birimfiyat").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("tutar").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2("guncelsaat").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("srkguncelalis").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(dread2("stkkdvyzde").ToString * 1)
                lv1.Items(ingCount).SubItems.Add(dread2("belge").ToString)
                lv1.Items(ingCount).SubItems.Add("E")
                lv1.Items(ingCount).SubItems.Add(dread2("ebarkod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("ecarpan").ToString)
                ' A row turns pink when its purchase price is at or above its sale price. For
                ' example, a purchase price of 12.5 against a sale price of 12 marks the row.
                If (dread2("srkguncelalis").ToString * 1) >= (dread2("birimfiyat").ToString * 1) Then lv1.Items(ingCount).BackColor = Color.LightPink
                ingCount += 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            dread2.Close()
            cmd2.Dispose()
        End Try
        tl_mesaj.Text = lv1.Items.Count & " Emtia Satışı Listelendi."
    End Sub
    ''' <summary>
    ''' Sums column 6 (amounts) and column 4 (quantities) by converting the displayed, formatted
    ''' text back to numbers. For example, amounts 10 and 15.5 give a total of 25.5. With no rows,
    ''' both labels are set to "0".
    ''' </summary>
    Sub listehesapla()
        d_toplamsat = "0"
        d_satmiktar = "0"
        If lv1.Items.Count = 0 Then
            lbltoplammik.Text = "0"
            lbltoplamtutar.Text = "0"
        Else
            For rr = 0 To lv1.Items.Count - 1
                d_toplamsat = d_toplamsat * 1 + lv1.Items(rr).SubItems(6).Text * 1
                d_satmiktar = d_satmiktar * 1 + lv1.Items(rr).SubItems(4).Text * 1
            Next
            lbltoplamtutar.Text = paraformat(d_toplamsat * 1, "2", True)
            lbltoplammik.Text = paraformat(d_satmiktar * 1, "2", False)
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus along the entry chain: person, code, item name, quantity, then price.
    ''' </summary>
    Private Sub cmbpers_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbpers.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtkod.Focus()
        End If
    End Sub


    Private Sub txtkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbstokad.Focus()
        End If
    End Sub

    Private Sub cmbstokad_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbstokad.GotFocus
        tl_mesaj.Text = "F7-> Emtia Stok Seçimi"
    End Sub

    ''' <summary>
    ''' F7 and btnxc1 both open frm_secstok in "POVAEM" mode to pick an item.
    ''' </summary>
    Private Sub cmbstokad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbstokad.KeyDown
        If e.KeyCode = Keys.F7 Then
            frm_secstok.Show()
            frm_secstok.belirle("POVAEM")
        End If
    End Sub

    Private Sub cmbstokad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbstokad.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtmiktar.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter on the quantity box goes to the price box if it is editable; otherwise it adds the row
    ''' at once.
    ''' </summary>
    Private Sub txtmiktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmiktar.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If txtbfiyat.Enabled = True Then
                txtbfiyat.Focus()
            Else
                ekle_satir()
            End If
        End If
        ' Only digits, backspace and comma are let through; any other key is suppressed.
        If Char.IsDigit(e.KeyChar) = False Then If e.KeyChar <> Chr(8) Then If e.KeyChar <> "," Then e.Handled = True
    End Sub

    Private Sub txtbfiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbfiyat.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ekle_satir()
        End If
        If Char.IsDigit(e.KeyChar) = False Then If e.KeyChar <> Chr(8) Then If e.KeyChar <> "," Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Checks run in this order: the button is enabled, quantity is nonzero, price is nonzero,
    ''' price is not below cost, the item fields are filled, and the computed amount is positive. If
    ''' rakamkontrol returns 0, the text is reset to "0", so the nonzero check rejects the entry.
    ''' </summary>
    Sub ekle_satir()
        If Not btnekle.Enabled Then Exit Sub
        mm = rakamkontrol(txtmiktar.Text, False)
        If mm = 0 Then txtmiktar.Text = "0"
        If txtmiktar.Text * 1 = 0 Then
            MsgBox("Geçersiz Miktar !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        mm = rakamkontrol(txtbfiyat.Text, False)
        If mm = 0 Then txtbfiyat.Text = "0"
        If txtbfiyat.Text * 1 = 0 Then
            MsgBox("Geçersiz Fiyat !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The below-cost check is skipped only when the file stm.txt exists at that path. For
        ' example, a price of 9.5 against a cost of 10 is refused.
        If Not File.Exists("C:\Ati\IXVOZA\ATI\stm.txt") Then
            If txtbfiyat.Text < lblstguncelal.Text * 1 Then
                MsgBox("Geçersiz Fiyat !" & vbNewLine & "Maliyet Altı.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        If lblstbarkod.Text = "" Or txtkod.Text = "" Or cmbstokad.Text = "" Then
            MsgBox("Stok Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        satihesapla()
        If lbltutar.Text * 1 <= 0 Then
            MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The person code is looked up from the selected person name just before saving.
        lblprskod.Text = get_PRSkod_addan(cmbpers.Text)
        ' The button stays disabled during the save, so Enter or a click cannot add the same row
        ' twice.
        btnekle.Enabled = False
        save_vrd_emtsat(lblvrdid.Text, lblada.Text, lblprskod.Text, cmbpers.Text, txtkod.Text, cmbstokad.Text, txtmiktar.Text, txtbfiyat.Text, lbltutar.Text, Now.ToShortTimeString.ToString, lblstguncelal.Text, lblstkdv.Text, belgenoolustur, lblstbarkod.Text, lblstcarpan.Text)
        ' int_emthrkkayit1 = 0 is treated as a failed save. The button is re-enabled and
        ' MDI1.lblerr is shown, and no row is added.
        If int_emthrkkayit1 = 0 Then
            btnekle.Enabled = True
            MsgBox("Kayıt Başarısız !" & vbNewLine & MDI1.lblerr.Text, MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            ' The new row follows the loaded column layout and carries the "E" flag.
            lv1.Items.Add(lblprskod.Text, 0)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbpers.Text)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtkod.Text)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbstokad.Text)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtmiktar.Text * 1)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(paraformat(txtbfiyat.Text * 1, "3", False))
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(paraformat(lbltutar.Text, "2", True))
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(Now.ToShortTimeString.ToString)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblstguncelal.Text)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblstkdv.Text)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(belgenoolustur)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add("E")
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblstbarkod.Text)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblstcarpan.Text)
            Application.DoEvents()
            GroupBox4.Text = "Ürün Mevcut Stok"
            lblstmiktar.Text = "0"
            tl_mesaj.Text = "İşlem Bekleniyor.."
            ' Totals are recomputed before the entry boxes are cleared for the next item.
            listehesapla()
            Try
                txtkod.Text = ""
                txtmiktar.Text = ""
                txtmiktar.Text = ""
                txtbfiyat.Text = ""
                lblstbarkod.Text = ""
                lblstguncelal.Text = ""
                lblstkdv.Text = ""
                lbltutar.Text = ""
                btnekle.Enabled = True
                txtkod.Focus()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub txtkod_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtkod.LostFocus
        If txtkod.Text <> "" Then stbilgial(True)
    End Sub
    ''' <summary>
    ''' Looks the item up by code when koddanmi_ is True, and by name otherwise. If no row matches,
    ''' reading a field throws, and the catch clears the barcode, price and stock fields. The price
    ''' box is enabled afterwards unless brmfdeg read "False". After a failed lookup, uemtgrp and
    ''' bfdegisirmi_ keep the previous item's values.
    ''' </summary>
    Sub stbilgial(ByVal koddanmi_ As Boolean)
        lblstbarkod.Text = ""
        If koddanmi_ = True Then
            Try
                cmd2S = New SqlClient.SqlCommand("Select * From tbl_emtstk where stk_kod=@stk_kod", conS)
                cmd2S.Parameters.AddWithValue("@stk_kod", txtkod.Text)
                dread2S = cmd2S.ExecuteReader
                dread2S.Read()
                lblstbarkod.Text = dread2S("barkod").ToString
                cmbstokad.Text = dread2S("stk_ad").ToString
                uemtgrp = dread2S("emt_grp").ToString
                txtbfiyat.Text = paraformat(dread2S("satisfiyat1").ToString, "2", True)
                lblstguncelal.Text = dread2S("alisfiyat").ToString
                lblstkdv.Text = dread2S("satkdv").ToString
                bfdegisirmi_ = dread2S("brmfdeg").ToString
                lblstmiktar.Text = dread2S("vitrinmiktar").ToString * 1
                ' The multiplier is always set to "1" whichever way the item was found.
                lblstcarpan.Text = "1"
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex As Exception
                lblstbarkod.Text = ""
                txtbfiyat.Text = ""
                lblstmiktar.Text = "0"
                dread2S.Close()
                cmd2S.Dispose()
            End Try
        Else
            Try
                cmd2S = New SqlClient.SqlCommand("Select * From tbl_emtstk where stk_ad =@stk_ad", conS)
                cmd2S.Parameters.AddWithValue("@stk_ad", cmbstokad.Text)
                dread2S = cmd2S.ExecuteReader
                dread2S.Read()
                txtkod.Text = dread2S("stk_kod").ToString
                lblstbarkod.Text = dread2S("barkod").ToString
                uemtgrp = dread2S("emt_grp").ToString
                txtbfiyat.Text = paraformat(dread2S("satisfiyat1").ToString, "2", True)
                lblstguncelal.Text = dread2S("alisfiyat").ToString
                lblstkdv.Text = dread2S("satkdv").ToString
                bfdegisirmi_ = dread2S("brmfdeg").ToString
                lblstcarpan.Text = "1"
                lblstmiktar.Text = dread2S("vitrinmiktar").ToString * 1
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex As Exception
                lblstmiktar.Text = "0"
                txtkod.Text = ""
                lblstbarkod.Text = ""
                txtbfiyat.Text = ""
                dread2S.Close()
                cmd2S.Dispose()
            End Try
        End If
        GroupBox4.Text = txtkod.Text & " Stok Bakiye"
        tl_mesaj.Text = "Ürün Grubu : " & uemtgrp
        If bfdegisirmi_ = "False" Then
            txtbfiyat.Enabled = False
        Else
            txtbfiyat.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Leaving the name box with text fills the code and prices from the name.
    ''' </summary>
    Private Sub cmbstokad_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbstokad.LostFocus
        tl_mesaj.Text = "İşlem Girişi Devam Ediyor.."
        If cmbstokad.Text <> "" Then stbilgial(False)
    End Sub

    Private Sub txtmiktar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtmiktar.LostFocus
        satihesapla()
    End Sub
    ''' <summary>
    ''' Resets a quantity or price that rakamkontrol returns 0 for to "0", then multiplies them. For
    ''' example, 3 × 2.5 gives 7.5 in lbltutar. This runs when either box loses focus and again in
    ''' ekle_satir.
    ''' </summary>
    Sub satihesapla()
        mm = rakamkontrol(txtmiktar.Text, False)
        If mm = 0 Then txtmiktar.Text = "0"
        mm = rakamkontrol(txtbfiyat.Text, False)
        If mm = 0 Then txtbfiyat.Text = "0"
        lbltutar.Text = txtmiktar.Text * txtbfiyat.Text
    End Sub

    Private Sub btnekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnekle.Click
        ekle_satir()
    End Sub

    Private Sub txtbfiyat_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbfiyat.LostFocus
        satihesapla()
    End Sub

    Private Sub cmm_kaykapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_kaykapat.Click
        kapanisislem()
    End Sub

    Private Sub cmsecsatsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsecsatsil.Click
        secsatsil()
    End Sub
    ''' <summary>
    ''' Deletion is blocked when the status starts with "K". It needs a selected row and a Yes
    ''' answer. The stored entry is deleted by record key, item code (column 2) and document (column
    ''' 10), then the row is removed and the totals are recomputed.
    ''' </summary>
    Sub secsatsil()
        If lv1.Items.Count = 0 Then Exit Sub
        If lblvrddurum.Text.Substring(0, 1) = "K" Then
            MsgBox("Vardiya Kapalı !", MsgBoxStyle.Exclamation)
        Else
            mm = 0
            satsecildimi()
            If mm = 0 Then Exit Sub
            ans = MsgBox("Giriş Silinsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then Exit Sub
            delete_pv_emtia_giris(lblada.Text & lblvrdid.Text, lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(10).Text)
            lv1.Items.Remove(lv1.SelectedItems(0))
            listehesapla()
        End If
    End Sub
    ''' <summary>
    ''' Reports through mm: 1 when a row is selected, 0 when SelectedItems(0) throws because nothing
    ''' is selected.
    ''' </summary>
    Sub satsecildimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    ''' <summary>
    ''' A double-click starts the same confirmed deletion as the context menu.
    ''' </summary>
    Private Sub lv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv1.DoubleClick
        secsatsil()
    End Sub

    Private Sub lv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub btnxc1_Click(sender As Object, e As EventArgs) Handles btnxc1.Click
        frm_secstok.Show()
        frm_secstok.belirle("POVAEM")
    End Sub

    Private Sub cmbstokad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbstokad.SelectedIndexChanged

    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged

    End Sub


End Class
