Imports System.Data.SqlClient
''' <summary>
''' Credit sales slips of a pump shift: each slip goes to tbl_pvrdvrsmst with its one stock line in
''' tbl_pvrdvrsdty, keyed by the shift key (ada followed by shift id) and the slip's fisid. "C/H"
''' slips are later posted to the customer and "PRS" slips to the staff member by
''' frm_povardislem.ki_veresiye; kapanisislem writes the shift's totals back to tbl_pvrdada.
''' </summary>
Public Class frm_povardveresiye
    ''' <summary>
    ''' Index of the next row vrsydoldur adds to lv1. It is reset to 0 together with the list, so
    ''' Items(ingCount) always addresses the row just added.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' The shift's customer (topch) and staff (topprs) credit totals, held as text. listehesapla
    ''' rebuilds them from lv1, and kapanisislem turns them into numbers with CDbl for the update.
    ''' </summary>
    Dim topch As String
    Dim topprs As String
    ''' <summary>
    ''' Set by satirekle for the slip being saved and passed to both save calls, so the header row
    ''' and its stock line carry the same fisid and amount.
    ''' </summary>
    Dim fisid As String
    Dim fistutar As String

    Private Sub frm_povardveresiye_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Item order matters: C/H is index 0 and PRS is index 1, and the rest of the form tests
        ' SelectedIndex against 0 and 1 rather than the text.
        cmbtur.Items.Clear()
        cmbtur.Items.Add("C/H")
        cmbtur.Items.Add("PRS")
        cmbtur.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Shift id, ada, status and opening date as frm_povardislem shows them. A status not starting
    ''' with "A" (open) locks entry.
    ''' </summary>
    Sub belirle(ByVal vrd_id As String, ByVal ada_ As String, ByVal vrddurum_ As String, ByVal acl_tarih As String)
        lblvrdid.Text = vrd_id
        lblada.Text = ada_
        lblvrddurum.Text = vrddurum_
        lblvrdtarih.Text = acl_tarih
        ' The order is needed: lv1 must be filled before listehesapla sums it, and kartlistesi
        ' reads cmbtur's index, which Load has already set.
        vrsydoldur()
        listehesapla()
        cmbpers.Items.Clear()
        cmb_yuklevrdPersonel(cmbpers, lblvrdid.Text)
        kartlistesi()
        cmbstok.Items.Clear()
        cmb_yukleakrstok(cmbstok)
        dtvade.Value = Date.Today
        ' Only the first character of the status is compared, so any status beginning with "A"
        ' opens entry. Every other status turns the panel red and disables the entry group.
        If vrddurum_.Substring(0, 1) = "A" Then
            Panel4.BackColor = Color.Green
            GroupIS.Enabled = True
            Try
                cmbpers.Focus()
            Catch ex As Exception
            End Try
        Else
            Panel4.BackColor = Color.Red
            GroupIS.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reloads the shift's slips.
    ''' </summary>
    Sub vrsydoldur()
        lv1.Items.Clear()
        ingCount = 0
        ' sbid is the branch number shown on MDI1. pvradaid is the island text followed directly
        ' by the shift id, the same key used by the report and by the deletes below.
        sqlex = "SELECT * From tbl_pvrdvrsmst where sbid = @sbid and pvradaid = @pvradaid order by fistarih"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@sbid", CInt(MDI1.lb_sube.Text * 1))
            cmd2.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                ' Column layout: 0 staff code, 1 staff name, 2 type, 3 card code, 4 card name, 5
                ' plate, 6 note, 7 document no, 8 slip date, 9 due date, 10 amount, 11 discount,
                ' 12 fisid, 13–15 stock code, quantity and price. listehesapla reads columns 2 and
                ' 10 and secsatsil reads column 12, so inserting a column shifts them.
                lv1.Items.Add(dread2("prskod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("prsad").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("tur").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("chkod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("chad").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("plaka").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("belgeno").ToString)
                ' The slip date is cut to its first 16 characters of text and the due date to its
                ' first 10, keeping the date with hours and minutes for one and the date alone for
                ' the other.
                lv1.Items(ingCount).SubItems.Add(Microsoft.VisualBasic.Left(dread2("fistarih").ToString, 16))
                lv1.Items(ingCount).SubItems.Add(Microsoft.VisualBasic.Left(dread2("vadetarih").ToString, 10))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("tutar").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("iskontotutar").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2("fisid").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stkod1").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stmik1").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stbrf1").ToString)
                If dread2("tur").ToString = "PRS" Then lv1.Items(ingCount).BackColor = Color.LavenderBlush
                ingCount += 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            Try
                dread2.Close()
                cmd2.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
        ' The count reflects whatever rows were loaded, including when the query stopped early in
        ' the catch.
        tl_mesaj.Text = lv1.Items.Count & " Fiş Listelendi."
    End Sub
    ''' <summary>
    ''' Customer and staff credit totals from the list (column 2 type, column 10 amount).
    ''' </summary>
    Sub listehesapla()
        topch = "0" : topprs = "0"
        For c As Integer = 0 To lv1.Items.Count - 1
            If lv1.Items(c).SubItems(2).Text = "PRS" Then
                ' The formatted amount text is multiplied by 1 to become a number again. For
                ' example, PRS rows of 100,00 and 50,50 give topprs 150,5; every non-PRS row adds
                ' to topch.
                topprs = topprs * 1 + lv1.Items(c).SubItems(10).Text * 1
            Else
                topch = topch * 1 + lv1.Items(c).SubItems(10).Text * 1
            End If
        Next
        lbltoplamch.Text = paraformat(topch, "2", True)
        lbltoplamprs.Text = paraformat(topprs, "2", True)
    End Sub
    ''' <summary>
    ''' Accounts for a "C/H" slip, staff cards for a "PRS" slip.
    ''' </summary>
    Sub kartlistesi()
        cmbch.Items.Clear()
        ' With PRS selected, cmbch lists staff cards, so cmbch and lblchkod then hold a staff
        ' member instead of an account.
        If cmbtur.SelectedIndex = 1 Then
            cmb_yukleprsmst(cmbch)
        Else
            cmb_yuklechkmst(cmbch)
        End If
        ' Clearing lblchkod makes satirekle refuse the slip until a new card has been chosen.
        cmbch.Text = "" : lblchkod.Text = "" : lblchbakiye.Text = ""
        cmbplaka.Items.Clear() : cmbplaka.Text = ""
    End Sub
    Private Sub cmbtur_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbtur.SelectedIndexChanged
        ' The Focused test limits reloading to user changes; the index set in Load does not reload
        ' here because belirle calls kartlistesi itself.
        If cmbtur.Focused Then kartlistesi()
    End Sub
    Private Sub cmbch_GotFocus(sender As Object, e As EventArgs) Handles cmbch.GotFocus
        If cmbtur.SelectedIndex = 0 Then tl_mesaj.Text = "F7 > Cari Bul / Ekle"
    End Sub
    Private Sub cmbch_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbch.KeyDown
        ' The account search (F7 here, btnxc1 below) is offered only for C/H slips; frm_aracari
        ' receives "PVRSYE" as the caller tag.
        If e.KeyCode = Keys.F7 And cmbtur.SelectedIndex = 0 Then
            frm_aracari.Show()
            frm_aracari.belirle("PVRSYE")
        End If
    End Sub
    Private Sub btnxc1_Click(sender As Object, e As EventArgs) Handles btnxc1.Click
        If cmbtur.SelectedIndex <> 0 Then Exit Sub
        frm_aracari.Show()
        frm_aracari.belirle("PVRSYE")
    End Sub
    Private Sub cmbch_LostFocus(sender As Object, e As EventArgs) Handles cmbch.LostFocus
        tl_mesaj.Text = "Giriş Devam Ediyor.."
        ' An empty name skips the lookup and leaves the code and plate list as they are.
        If cmbch.Text = "" Then Exit Sub
        If cmbtur.SelectedIndex = 1 Then
            ' A staff card takes its code from the name and has no balance or plates.
            lblchkod.Text = get_PRSkod_addan(cmbch.Text)
            lblchbakiye.Text = ""
            Exit Sub
        End If
        Try
            ' The account is found by name, and the first matching row is used. When no row
            ' matches, reading the field throws, and the catch sets both code and balance to "0".
            cmd2S = New SqlCommand("Select * From tbl_chmst where ch_ad = @ch_ad", conS)
            cmd2S.Parameters.AddWithValue("@ch_ad", cmbch.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblchkod.Text = dread2S("ch_kod").ToString
            lblchbakiye.Text = paraformat(dread2S("bakiyech").ToString, "2", True) & " TL"
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblchkod.Text = "0" : lblchbakiye.Text = "0"
            Try
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
        cmbplaka.Items.Clear()
        cmbplaka.Items.Add("Plakasız")
        ' Len > 1 keeps the "0" fallback from loading plates. "Plakasız" is always the first entry
        ' and is selected.
        If Len(lblchkod.Text) > 1 Then cmb_yuklechplaka(cmbplaka, lblchkod.Text)
        cmbplaka.SelectedIndex = 0
    End Sub
    Private Sub cmbstok_GotFocus(sender As Object, e As EventArgs) Handles cmbstok.GotFocus
        tl_mesaj.Text = "F7 > Emtia Stok Bul"
    End Sub
    Private Sub cmbstok_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbstok.KeyDown
        If e.KeyCode = Keys.F7 Then
            frm_secstok.Show()
            frm_secstok.belirle("PVRSEE")
        End If
    End Sub
    Private Sub btnxc2_Click(sender As Object, e As EventArgs) Handles btnxc2.Click
        frm_secstok.Show()
        frm_secstok.belirle("PVRSEE")
    End Sub
    Private Sub cmbstok_LostFocus(sender As Object, e As EventArgs) Handles cmbstok.LostFocus
        If cmbstok.Text = "" Then Exit Sub
        stbilgial()
    End Sub
    ''' <summary>
    ''' The stock is looked up among fuels first and then among goods (frm_secstok picks goods).
    ''' The unit price is the card's first sale price.
    ''' </summary>
    Sub stbilgial()
        ' "0" marks "not found". Fuels are searched first, and the loop stops at the first table
        ' that has the name, so a fuel hides a goods card with the same name. If both tables miss,
        ' "0" stays, and satirekle rejects it because it is shorter than 2 characters.
        lblstkkod.Text = "0"
        For Each tablo As String In New String() {"tbl_akrstk", "tbl_emtstk"}
            Try
                cmd2S = New SqlCommand("Select * From " & tablo & " where stk_ad = @stk_ad", conS)
                cmd2S.Parameters.AddWithValue("@stk_ad", cmbstok.Text)
                dread2S = cmd2S.ExecuteReader
                If dread2S.Read() Then
                    lblstkkod.Text = dread2S("stk_kod").ToString
                    lblguncelal.Text = dread2S("alisfiyat").ToString
                    lblguncelsat.Text = dread2S("satisfiyat1").ToString
                    ' The stock type "A" (fuel) or "E" (goods) goes to save_vrd_vrsdetay with the
                    ' line.
                    lblstktur.Text = If(tablo = "tbl_akrstk", "A", "E")
                End If
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex As Exception
                Try
                    dread2S.Close()
                    cmd2S.Dispose()
                Catch ex2 As Exception
                End Try
            End Try
            If lblstkkod.Text <> "0" Then Exit For
        Next
        ' The price is overwritten only when a card was found; otherwise the typed price stays.
        If lblstkkod.Text <> "0" Then txtbfiyat.Text = lblguncelsat.Text
        tutarhesapla()
    End Sub
    Sub tutarhesapla()
        ' A value of 0 from rakamkontrol means the text is not a usable number. For example,
        ' quantity 12,5 and price 40 give 500,00.
        mm = rakamkontrol(txtmiktar.Text, False)
        If mm = 0 Then lbltutar.Text = "0,00" : Exit Sub
        mm = rakamkontrol(txtbfiyat.Text, False)
        If mm = 0 Then lbltutar.Text = "0,00" : Exit Sub
        lbltutar.Text = paraformat(txtmiktar.Text * txtbfiyat.Text, "2", True)
    End Sub
    ''' <summary>
    ''' One handler serves both quantity and price, so leaving either one recomputes the amount.
    ''' </summary>
    Private Sub txtmiktar_LostFocus(sender As Object, e As EventArgs) Handles txtmiktar.LostFocus, txtbfiyat.LostFocus
        tutarhesapla()
    End Sub
    Private Sub btnekle_Click(sender As Object, e As EventArgs) Handles btnekle.Click
        satirekle()
    End Sub
    Sub satirekle()
        If cmbpers.Text = "" Then
            MsgBox("Personel Seçimi !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        ' Len < 2 rejects both an empty code and the "0" fallback. This check covers account and
        ' staff cards alike.
        If Len(lblchkod.Text) < 2 Or cmbch.Text = "" Then
            MsgBox(cmbtur.Text & " Seçimi !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        If Len(lblstkkod.Text) < 2 Or cmbstok.Text = "" Then
            MsgBox("Stok Seçimi !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        ' Non-numeric entries become "0". A zero quantity or price is then stopped by the check
        ' below, while a zero discount is accepted.
        mm = rakamkontrol(txtmiktar.Text, False) : If mm = 0 Then txtmiktar.Text = "0"
        mm = rakamkontrol(txtbfiyat.Text, False) : If mm = 0 Then txtbfiyat.Text = "0"
        mm = rakamkontrol(txtiskonto.Text, False) : If mm = 0 Then txtiskonto.Text = "0"
        If txtmiktar.Text * 1 <= 0 Or txtbfiyat.Text * 1 <= 0 Then
            MsgBox("Geçersiz Miktar / Fiyat !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        txtbelgeno.Text = Trim(txtbelgeno.Text)
        ' A document number is generated only when none was typed.
        If txtbelgeno.Text = "" Then txtbelgeno.Text = belgenoolustur()
        txtaciklama.Text = Trim(txtaciklama.Text)
        If txtaciklama.Text = "" Then txtaciklama.Text = "Veresiye Fişi (Vrd)"
        If cmbplaka.Text = "" Then cmbplaka.Text = "Plakasız"
        ' The slip amount is quantity × price rounded to 2 places (7,5 × 33,333 = 249,9975 →
        ' 250,00). The discount is saved separately and is not subtracted here.
        fistutar = Math.Round(txtmiktar.Text * txtbfiyat.Text, 2)
        lblprskod.Text = get_PRSkod_addan(cmbpers.Text)
        ' The "VR" prefix plus a generated id forms the key that links the header, its line and a
        ' later delete.
        fisid = "VR" & sidolustur()
        ' The button stays disabled while saving so a second click cannot save the slip twice.
        ' Both the failure path and the normal end re-enable it.
        btnekle.Enabled = False

        ' The check below treats 0 as failure, so the flag is zeroed first; otherwise a value left
        ' from an earlier save could pass as success.
        int_vrd_vrsfisMST = 0
        save_vrd_vrsfisMST(lblvrdid.Text, lblada.Text, lblprskod.Text, cmbpers.Text, cmbtur.Text, lblchkod.Text, cmbch.Text, cmbplaka.Text, txtaciklama.Text, txtbelgeno.Text, Now.ToString.Substring(0, 16), dtvade.Value.ToShortDateString, fistutar, txtiskonto.Text, "0", fisid, "0", lblstkkod.Text, txtmiktar.Text, txtbfiyat.Text, "-", "0", "1", "-", "0", "1")
        If int_vrd_vrsfisMST = 0 Then
            MsgBox("Fiş Kaydı Başarısız !" & vbNewLine & "Daha Fazla Bilgi İçin Log Dosyalarını Kontrol Edebilirsiniz.", MsgBoxStyle.Exclamation)
            btnekle.Enabled = True
            Exit Sub
        End If
        ' The stock line is written only after the header has succeeded, and its own result is not
        ' checked.
        save_vrd_vrsdetay(lblvrdid.Text, lblada.Text, txtbelgeno.Text, lblstkkod.Text, cmbstok.Text, txtmiktar.Text, txtbfiyat.Text, fistutar, lblguncelsat.Text, lblguncelal.Text, txtiskonto.Text, fisid, lblstktur.Text)

        ' The list is reloaded from the tables rather than appended to, so it shows the rows as
        ' stored, and the totals are recomputed from it.
        vrsydoldur()
        listehesapla()
        ' Staff, card, plate, stock and price are kept so that the next slip for the same card
        ' needs only a new quantity.
        txtbelgeno.Text = "" : txtaciklama.Text = "" : txtmiktar.Text = "" : txtiskonto.Text = "" : lbltutar.Text = "0,00"
        btnekle.Enabled = True
        Try
            cmbch.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnvoshavuz_Click(sender As Object, e As EventArgs) Handles btnvoshavuz.Click
        frm_voshavuz.Show()
        ' The pool form receives "VRD" with this shift's id and island.
        frm_voshavuz.belirle("VRD", lblvrdid.Text, lblada.Text)
    End Sub
    Private Sub lv1_DoubleClick(sender As Object, e As EventArgs) Handles lv1.DoubleClick
        secsatsil()
    End Sub
    ''' <summary>
    ''' Deletes the selected slip with its line; only while the shift is open.
    ''' </summary>
    Sub secsatsil()
        If lv1.Items.Count = 0 Then Exit Sub
        ' Slips can be deleted only while the shift is open.
        If lblvrddurum.Text.Substring(0, 1) <> "A" Then MsgBox("Vardiya Kapalı !", MsgBoxStyle.Exclamation) : Exit Sub
        If lv1.SelectedItems.Count = 0 Then Exit Sub
        ans = MsgBox("Fiş Silinsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = MsgBoxResult.No Then Exit Sub
        ' The line table is cleared before the header. A failure in either table is logged and the
        ' loop goes on, and the row is removed from lv1 whatever the outcome.
        For Each tablo As String In New String() {"tbl_pvrdvrsdty", "tbl_pvrdvrsmst"}
            Try
                cmdDEL = New SqlCommand("delete from " & tablo & " where pvradaid = @pvradaid and fisid = @fisid", conR)
                cmdDEL.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
                ' Column 12 holds the fisid; the pvradaid condition keeps the delete within this
                ' shift.
                cmdDEL.Parameters.AddWithValue("@fisid", lv1.SelectedItems(0).SubItems(12).Text)
                cmdDEL.ExecuteNonQuery()
                cmdDEL.Dispose()
            Catch ex As Exception
                xmesaj("DEL " & tablo, Err.Description, False)
            End Try
        Next
        ' The list is updated locally without a reload, and only the totals are recomputed.
        lv1.Items.Remove(lv1.SelectedItems(0))
        listehesapla()
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        kapanisislem()
    End Sub
    ''' <summary>
    ''' An open shift gets its customer and staff credit totals written to tbl_pvrdada; then the form
    ''' closes.
    ''' </summary>
    Sub kapanisislem()
        ' For a shift that is not open, nothing is written and the form simply closes.
        If lblvrddurum.Text.Substring(0, 1) = "A" Then
            listehesapla()
            Try
                cmd3S = New SqlCommand("UPDATE tbl_pvrdada SET veresiyech = @veresiyech, veresiyeph = @veresiyeph WHERE pvradaid = @pvradaid", conR)
                ' topch and topprs come from the listehesapla call just above, so the stored
                ' totals match the list as it stands now.
                cmd3S.Parameters.AddWithValue("@veresiyech", CDbl(topch))
                cmd3S.Parameters.AddWithValue("@veresiyeph", CDbl(topprs))
                cmd3S.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
                cmd3S.ExecuteNonQuery()
                cmd3S.Dispose()
            Catch ex As Exception
                xmesaj("UPT tbl_pvrdada PUSH veresiye", Err.Description, False)
            End Try
            ' The shift form is refreshed only when it is visible, so that it shows the new credit
            ' totals.
            If frm_povardislem.Visible = True Then frm_povardislem.belirle(lblvrdid.Text, lblada.Text)
        End If
        Me.Close()
    End Sub
    Private Sub cmbpers_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbpers.KeyPress
        ' Enter moves through staff → card → plate → stock → quantity → price → save; the discount
        ' box is not part of this chain.
        If e.KeyChar = Chr(13) Then e.Handled = True : cmbch.Focus()
    End Sub
    Private Sub cmbch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbch.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : cmbplaka.Focus()
    End Sub
    Private Sub cmbplaka_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbplaka.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : cmbstok.Focus()
    End Sub
    Private Sub cmbstok_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbstok.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtmiktar.Focus()
    End Sub
    Private Sub txtmiktar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmiktar.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtbfiyat.Focus()
    End Sub
    Private Sub txtbfiyat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbfiyat.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : satirekle()
    End Sub
    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        ' Esc in the list calls Close directly rather than kapanisislem.
        If e.KeyChar = Chr(27) Then e.Handled = True : Close()
    End Sub
End Class
