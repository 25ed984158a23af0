''' <summary>
''' A form that lists, adds and deletes cash collections and pump-attendant handovers for one shift,
''' keyed by lblada &amp; lblvrdid. belirle must run first: it fills the shift labels, loads rows
''' from tbl_pvrdtah through nakittahdoldur, then sets the totals and unlocks entry only for a shift
''' whose status starts with "A". Enter moves focus from cmbpers through cmbch, txtaciklama,
''' txtbelgeno and txttutar to cmbaktar, whose Enter calls satirekle. satirekle saves the row,
''' appends it to lv1, logs it through regeal and recomputes totals through listehesapla. secsatsil
''' undoes one row the same way, and kapanisislem pushes the totals before closing.
''' </summary>
Public Class frm_povanakittah
    ''' <summary>
    ''' Index of the lv1 row being filled in nakittahdoldur; reset to 0 on each reload so the
    ''' SubItems calls go onto the row just added.
    ''' </summary>
    Dim ingCount As Integer
    Dim ageislemtur As String
    ''' <summary>
    ''' Running totals kept as strings and converted with *1 on every addition; nakittahdoldur and
    ''' listehesapla reset both to "0" before summing.
    ''' </summary>
    Dim toppompac, topnaktah As String
    ''' <summary>
    ''' Transaction type of the row satirekle is saving, chosen from whether cmbch holds the
    ''' handover entry.
    ''' </summary>
    Dim islemturux As String
    ''' <summary>
    ''' Path of the monthly log file that regeal writes to.
    ''' </summary>
    Dim dosya1 As String

    Private Sub frm_povanakittah_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Width = 1080
        Me.Height = 692
        ' "Nakit" is added first, so SelectedIndex 0 picks it after cmb_yukleakrstokKOD appends
        ' its entries.
        cmbaktar.Items.Clear()
        cmbaktar.Items.Add("Nakit")
        cmb_yukleakrstokKOD(cmbaktar)
        cmbaktar.SelectedIndex = 0
    End Sub

    Private Sub btnkapat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles btnkapat.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    ''' <summary>
    ''' vrddurum_ must be non-empty, because Substring(0, 1) throws on an empty string; only its
    ''' first character decides whether entry is allowed.
    ''' </summary>
    Sub belirle(vrd_id As String, ada_ As String, vrddurum_ As String, acl_tarih As String)
        lblvrdid.Text = vrd_id
        lblada.Text = ada_
        lblvrddurum.Text = vrddurum_
        lblvrdtarih.Text = acl_tarih
        nakittahdoldur()
        ' Totals are recomputed from the displayed rows, column 6 summed by the type in column 7.
        If lv1.Items.Count > 0 Then listehesapla()
        cmb_yuklevrdPersonel(cmbpers, lblvrdid.Text)
        cmbch.Items.Clear()
        ' This fixed first entry stands for a pump-attendant handover instead of a customer;
        ' satirekle and cmbch_LostFocus compare against this exact text.
        cmbch.Items.Add("* * Pompacı Teslimatı")
        cmb_yuklechkmst(cmbch)

        ' "A" opens the input group; any other first letter turns the panel red and disables both
        ' the input group and the context menu.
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
            cmkaismenu.Enabled = False
        End If
    End Sub
    Sub nakittahdoldur()
        lv1.Items.Clear()
        ingCount = 0
        ' The branch id comes from MDI1.lb_sube and only the shift key is sent as a parameter;
        ' lblada "A1" with lblvrdid "25" gives @pvradaid "A125".
        sqlex = "SELECT *  From tbl_pvrdtah where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvradaid =@pvradaid order by prskod,islemtur"
        toppompac = "0" : topnaktah = "0"
        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                ageislemtur = dread2.Item("islemtur").ToString
                ' Rows of other types are skipped and do not advance ingCount, so ingCount stays
                ' equal to the index of the last added row.
                If ageislemtur = "C/H Nakit Tahsilat" Or ageislemtur = "Pompacı Teslimatı" Then
                    lv1.Items.Add(dread2.Item("prskod").ToString, 0)
                    lv1.Items(ingCount).SubItems.Add(dread2.Item("prsad").ToString)
                    lv1.Items(ingCount).SubItems.Add(dread2.Item("chkod").ToString)
                    lv1.Items(ingCount).SubItems.Add(dread2.Item("chad").ToString)
                    lv1.Items(ingCount).SubItems.Add(dread2.Item("aciklama").ToString)
                    lv1.Items(ingCount).SubItems.Add(dread2.Item("belgeno").ToString)
                    lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("tutar").ToString, "2", True))
                    lv1.Items(ingCount).SubItems.Add(dread2.Item("islemtur").ToString)
                    lv1.Items(ingCount).SubItems.Add(dread2.Item("guncelgun").ToString)
                    ' Column 9 holds "E" for rows already stored; tahsbilgileri_kaydet re-saves
                    ' only rows marked "Y".
                    lv1.Items(ingCount).SubItems.Add("E")
                    lv1.Items(ingCount).SubItems.Add(dread2.Item("voskartno").ToString)
                    lv1.Items(ingCount).SubItems.Add(dread2.Item("hvltur").ToString)
                    ' A hvltarih shorter than 16 characters is shown as it is.
                    lv1.Items(ingCount).SubItems.Add(Strings.Left(dread2.Item("hvltarih").ToString, 16))
                    lv1.Items(ingCount).SubItems.Add(dread2.Item("hvlhesap").ToString)
                    ' An empty cekksdyr or cekshb becomes "0" before the *1 conversion, so
                    ' paraformat always gets a number.
                    lv1.Items(ingCount).SubItems.Add(paraformat(If(dread2.Item("cekksdyr").ToString = "", "0", dread2.Item("cekksdyr").ToString) * 1, "2", True))
                    lv1.Items(ingCount).SubItems.Add(paraformat(If(dread2.Item("cekshb").ToString = "", "0", dread2.Item("cekshb").ToString) * 1, "2", False))

                    ' Handover rows are tinted so they stand apart from customer collections in
                    ' the same list.
                    If ageislemtur = "Pompacı Teslimatı" Then
                        lv1.Items(ingCount).BackColor = Color.LavenderBlush
                        toppompac = toppompac * 1 + dread2.Item("tutar").ToString * 1
                    ElseIf ageislemtur = "C/H Nakit Tahsilat" Then
                        topnaktah = topnaktah * 1 + dread2.Item("tutar").ToString * 1
                    End If
                    ingCount = ingCount + 1
                End If
            Loop : dread2.Close() : cmd2.Dispose()
        Catch ex As Exception : dread2.Close() : cmd2.Dispose()
        End Try
        ' The count reflects the rows added before any exception, because the Catch only closes
        ' the reader.
        tl_mesaj.Text = lv1.Items.Count & " İşlem Listelendi."
    End Sub
    ''' <summary>
    ''' Example: one handover of 100 and collections of 50 and 25 give toppompac 100 and topnaktah
    ''' 75, which are then formatted through paraformat.
    ''' </summary>
    Sub listehesapla()
        ' An empty list sets both labels straight to "0" without touching the module totals.
        If lv1.Items.Count = 0 Then
            lbltoplamtah.Text = "0"
            lbltoplamteslim.Text = "0"
        Else
            topnaktah = "0" : toppompac = "0"
            For c = 0 To lv1.Items.Count - 1
                If lv1.Items(c).SubItems(7).Text = "Pompacı Teslimatı" Then
                    ' Column 6 holds the paraformat text, which is turned back into a number with
                    ' *1 before adding.
                    toppompac = toppompac * 1 + lv1.Items(c).SubItems(6).Text * 1
                ElseIf lv1.Items(c).SubItems(7).Text = "C/H Nakit Tahsilat" Then
                    topnaktah = topnaktah * 1 + lv1.Items(c).SubItems(6).Text * 1
                End If
            Next

            lbltoplamtah.Text = paraformat(topnaktah, "2", True)
            lbltoplamteslim.Text = paraformat(toppompac, "2", True)
        End If
    End Sub

    Private Sub cmbpers_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbpers.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbch.Focus()
        End If
    End Sub

    Private Sub cmbch_GotFocus(sender As Object, e As EventArgs) Handles cmbch.GotFocus
        tl_mesaj.Text = "F7 > Cari Bul / Ekle"
    End Sub

    Private Sub cmbch_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbch.KeyDown
        If e.KeyCode = Keys.F7 Then
            frm_aracari.Show()
            frm_aracari.belirle("PVRNTAH")
        End If
    End Sub

    Private Sub cmbch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbch.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtaciklama.Focus()
        End If
    End Sub
    Private Sub txtaciklama_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtbelgeno.Focus()
        End If
    End Sub
    Private Sub txtbelgeno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbelgeno.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True : txttutar.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus on; the filter that follows then marks every key other than digits,
    ''' Backspace and comma as handled, so those keys never reach the box.
    ''' </summary>
    Private Sub txttutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbaktar.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then
                If Not e.KeyChar = ","c Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub cmbaktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbaktar.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            satirekle()
        End If
    End Sub
    ''' <summary>
    ''' Order matters: validate the customer and amount, work out the unit price and quantity, save,
    ''' and only on success update the list, the log file and the totals.
    ''' </summary>
    Sub satirekle()
        ' btnekle doubles as a busy flag, so an Enter pressed while a save is running is ignored.
        If Not btnekle.Enabled Then Exit Sub
        ' A code of at least two characters is required; a failed lookup in bilgial_chk leaves
        ' "0", which is rejected here, while the handover path sets "**", which passes.
        If Len(lblchkod1.Text) < 2 Or cmbch.Text = "" Then
            MsgBox("C/H Seçimi !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        txtaciklama.Text = Trim(txtaciklama.Text)
        txtbelgeno.Text = Trim(txtbelgeno.Text)
        If txtbelgeno.Text = "" Then txtbelgeno.Text = belgenoolustur()
        ' When rakamkontrol returns 0 the amount becomes "0", so the zero check below rejects it.
        mm = rakamkontrol(txttutar.Text, False)
        If mm = 0 Then txttutar.Text = "0"
        If txttutar.Text * 1 = 0 Then
            MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation) : Exit Sub
        End If

        ' Handovers are always cash, with unit price 1 and quantity equal to the amount.
        If cmbch.Text = "* * Pompacı Teslimatı" Then
            cmbaktar.Text = "Nakit" : yanbfiyat = "1" : yanmiktar = txttutar.Text
        Else
            If cmbaktar.Text = "Nakit" Then
                yanbfiyat = "1" : yanmiktar = txttutar.Text
            Else
                ' For a stock payment type, the price comes from get_akrstok_fiyat1, and a price
                ' rakamkontrol reports as 0 is replaced by 1 before dividing; amount 150 at price
                ' 30 gives quantity 5, formatted to three decimals.
                yanbfiyat = get_akrstok_fiyat1(cmbaktar.Text)
                mm = rakamkontrol(yanbfiyat, False)
                If mm = 0 Then yanbfiyat = "1"
                yanmiktar = txttutar.Text * 1 / yanbfiyat
                yanmiktar = paraformat(yanmiktar, "3", True)
            End If
        End If

        lblprskod.Text = get_PRSkod_addan(cmbpers.Text)
        If cmbch.Text = "* * Pompacı Teslimatı" Then
            islemturux = "Pompacı Teslimatı"
            If txtaciklama.Text = "" Then txtaciklama.Text = "Pompacı Teslimatı (Vrd)"
        Else
            islemturux = "C/H Nakit Tahsilat"
            If txtaciklama.Text = "" Then txtaciklama.Text = "Nakit Tahsilat (Vrd)"
        End If

        ' Cleared before the save and set again on failure or after the fields are reset.
        btnekle.Enabled = False
        ' Timestamps are the first 16 characters of Now.ToString, so their layout follows the
        ' current culture's date format.
        save_vrd_tahsilat(lblvrdid.Text, lblada.Text, lblprskod.Text, cmbpers.Text, lblchkod1.Text, cmbch.Text, txtaciklama.Text, txtbelgeno.Text, txttutar.Text, islemturux, Now.ToString.Substring(0, 16), "0", "0", Now.ToString.Substring(0, 16), "0", "0", "0", "0", Now.ToString.Substring(0, 16), cmbaktar.Text, yanbfiyat, Date.Today.ToShortDateString, yanmiktar)
        ' int_chhrkkayit1 is read as the save result; 0 shows MDI1.lblerr and keeps the entered
        ' values for another try.
        If int_chhrkkayit1 = 0 Then
            MsgBox("Kayıt Başarısız !" & vbCrLf & MDI1.lblerr.Text, MsgBoxStyle.Exclamation) : btnekle.Enabled = True
        Else
            ' The appended row follows the column order of nakittahdoldur up to column 9; columns
            ' 13 to 15 then hold payment type, unit price and quantity.
            lv1.Items.Add(lblprskod.Text, 0)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbpers.Text)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblchkod1.Text)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbch.Text)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtaciklama.Text)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtbelgeno.Text)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(paraformat(txttutar.Text * 1, "2", True))
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(islemturux)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(Now.ToString.Substring(0, 16))
            lv1.Items(lv1.Items.Count - 1).SubItems.Add("E")
            lv1.Items(lv1.Items.Count - 1).SubItems.Add("0")
            lv1.Items(lv1.Items.Count - 1).SubItems.Add("0")
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(Now.ToString.Substring(0, 16))
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbaktar.Text)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(yanbfiyat)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add(yanmiktar)
            ' Lets the list repaint before the file write and the recount.
            Application.DoEvents()
            ' "C+" marks an addition in the log; secsatsil writes "C-" with the same fields.
            regeal("C+", lblchkod1.Text, cmbch.Text, txttutar.Text)
            listehesapla()
            Try
                lblchsinif.Text = "" : txtaciklama.Text = "" : txtbelgeno.Text = "" : txttutar.Text = ""
                lblchbakiye1.Text = "0" : lblchkod1.Text = "" : lblchsinif.Text = ""
                btnekle.Enabled = True : cmbch.Focus()
            Catch ex As Exception
            End Try
            lblchbakiye.Text = "0" : GroupBox5.Text = "Seçili C/H Bakiye"
        End If
    End Sub
    ''' <summary>
    ''' The code is cut to 10 characters and the name to 30. The folder name joins year and month
    ''' without zero padding, so January ends in 1 and October in 10. The line passed to texteyaz is
    ''' timestamp|sign|code|name|amount.
    ''' </summary>
    Sub regeal(isaret_ As String, chkod_ As String, chad_ As String, tutar_ As String)
        If Len(chkod_) > 10 Then chkod_ = chkod_.Substring(0, 10)
        If Len(chad_) > 30 Then chad_ = chad_.Substring(0, 30)

        dosya1 = "C:\Ati\IXVOZA\ENT\" & Date.Today.Year.ToString & Date.Today.Month.ToString & "\V2S.ati"
        texteyaz(dosya1, Now.ToString.Substring(0, 16) & "|" & isaret_ & "|" & chkod_ & "|" & chad_ & "|" & tutar_)
    End Sub

    ''' <summary>
    ''' Looks up the customer by exact name; when no row matches, Item throws and the Catch sets
    ''' code "0", balance "0" and class "?".
    ''' </summary>
    Sub bilgial_chk()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_chmst where ch_ad =@ch_ad", conS)
            cmd2S.Parameters.AddWithValue("@ch_ad", cmbch.Text)
            dread2S = cmd2S.ExecuteReader : dread2S.Read()
            lblchkod1.Text = dread2S.Item("ch_kod").ToString
            lblchbakiye1.Text = paraformat(dread2S.Item("bakiyech").ToString, "2", True)
            lblchsinif.Text = dread2S.Item("ch_snf").ToString
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            lblchkod1.Text = "0"
            lblchbakiye1.Text = "0" : lblchsinif.Text = "?"
            dread2S.Close() : cmd2S.Dispose()
        End Try
        tl_mesaj.Text = cmbch.Text
        ' The status text is cut to 20 characters before the balance is appended.
        If Len(tl_mesaj.Text) > 20 Then tl_mesaj.Text = tl_mesaj.Text.Substring(0, 20)
        lblchbakiye.Text = lblchbakiye1.Text & " TL"
        GroupBox5.Text = lblchkod1.Text & " Bakiye"
        tl_mesaj.Text = tl_mesaj.Text & ".. Bakiye : " & lblchbakiye1.Text & " TL"
    End Sub


    Private Sub cmbch_LostFocus(sender As Object, e As EventArgs) Handles cmbch.LostFocus
        tl_mesaj.Text = "Giriş Devam Ediyor.." : If cmbch.Text = "" Then Exit Sub

        ' The handover entry skips the database lookup and sets code "**", which satirekle
        ' accepts.
        If cmbch.Text = "* * Pompacı Teslimatı" Then
            lblchkod1.Text = "**" : lblchbakiye1.Text = "0" : lblchbakiye.Text = "0" : GroupBox5.Text = "Seçili C/H Bakiye"
            lblchsinif.Text = "Pompacı" : Exit Sub
        End If
        bilgial_chk()
    End Sub


    Private Sub btnekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnekle.Click
        satirekle()
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        kapanisislem()
    End Sub
    Private Sub cmm_kaykapat_Click(sender As Object, e As EventArgs) Handles cmm_kaykapat.Click
        kapanisislem()
    End Sub
    ''' <summary>
    ''' Only an open shift pushes totals, and an empty list pushes "0" for both; the shift screen is
    ''' refreshed if shown, and the form closes in every case.
    ''' </summary>
    Sub kapanisislem()
        If lblvrddurum.Text.Substring(0, 1) = "A" Then
            If lv1.Items.Count > 0 Then
                ' The label texts are current here, because listehesapla runs after every add and
                ' delete.
                push_vrd_tahsilats(lblada.Text & lblvrdid.Text, lbltoplamtah.Text, lbltoplamteslim.Text)
            ElseIf lv1.Items.Count = 0 Then
                push_vrd_tahsilats(lblada.Text & lblvrdid.Text, "0", "0")
            End If

            If frm_povardislem.Visible = True Then
                frm_povardislem.belirle(lblvrdid.Text, lblada.Text)
            End If
        End If
        Close()
    End Sub
    Sub tahsbilgileri_kaydet()

        If lv1.Items.Count = 0 Then Exit Sub
        tbar1.Maximum = lv1.Items.Count
        ' The bar runs from 0 to Count - 1 against a maximum of Count.
        For x = 0 To lv1.Items.Count - 1 : tbar1.Value = x
            With lv1.Items(x)
                If .SubItems(9).Text = "Y" Then
                    ' Columns 13 to 15 are passed as payment type, unit price and quantity,
                    ' matching the rows satirekle appends.
                    save_vrd_tahsilat(lblvrdid.Text, lblada.Text, .Text, .SubItems(1).Text, .SubItems(2).Text, .SubItems(3).Text, .SubItems(4).Text, .SubItems(5).Text, .SubItems(6).Text, .SubItems(7).Text, .SubItems(8).Text, "0", "0", Date.Today.ToShortDateString, "0", "0", "0", "0", Date.Today.ToShortDateString, .SubItems(13).Text, .SubItems(14).Text, Date.Today.ToShortDateString, .SubItems(15).Text)
                End If
            End With
        Next
    End Sub


    Private Sub cmsecsatsil_Click(sender As Object, e As EventArgs) Handles cmsecsatsil.Click
        secsatsil()
    End Sub
    Private Sub lv1_DoubleClick(sender As Object, e As EventArgs) Handles lv1.DoubleClick
        secsatsil()
    End Sub
    Sub secsatsil()
        If lv1.Items.Count = 0 Then Exit Sub
        ' Only a status starting with "K" blocks deletion; any other status goes on to the
        ' selection check.
        If lblvrddurum.Text.Substring(0, 1) = "K" Then MsgBox("Vardiya Kapalı !", MsgBoxStyle.Exclamation) : Exit Sub

        mm = 0 : satsecildimi() : If mm = 0 Then Exit Sub
        ans = MsgBox("Giriş Silinsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then Exit Sub
        ' The stored row is matched by shift key, personnel code, customer code, transaction type
        ' and document number.
        delete_pv_naktahsil_giris(lblada.Text & lblvrdid.Text, lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(7).Text, lv1.SelectedItems(0).SubItems(5).Text)
        regeal("C-", lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(3).Text, lv1.SelectedItems(0).SubItems(6).Text)
        lv1.Items.Remove(lv1.SelectedItems(0))
        listehesapla()
    End Sub
    Sub satsecildimi()
        Try
            ' Reading SelectedItems(0) throws when nothing is selected, and the Catch turns that
            ' into mm = 0.
            kk = lv1.SelectedItems(0).Text : mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        ' Esc closes the form directly, without the total push in kapanisislem.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub
    Private Sub btnxc1_Click(sender As Object, e As EventArgs) Handles btnxc1.Click
        ' Opens the same lookup form as F7 in cmbch, with the same "PVRNTAH" argument.
        frm_aracari.Show() : frm_aracari.belirle("PVRNTAH")
    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged

    End Sub

    Private Sub cmbch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbch.SelectedIndexChanged

    End Sub
End Class
