' Records cash payouts taken from a shift's till and lists them for one shift. The caller sets up
' the form through belirle, which loads that shift's existing payouts from tbl_pvrdtah into lv1
' and totals them. Entry fields are visited in order by Enter; satirekle saves each new payout,
' appends it to lv1, logs it and recomputes the totals. secsatsil removes a selected payout in the
' same way. The form switches between paying a counterparty ("CH") and giving a staff advance
' ("PR") through lblcmbtur, and kapanisislem pushes the two totals back for the shift when it
' closes.
Imports System.Data.SqlClient
Public Class frm_povanakitode
    ''' <summary>
    ''' Index of the next lv1 row while nakitodedoldur fills the list; it matches the row index
    ''' because the list is cleared first and each added row increments it.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' Running totals (topchode, topprsode) are held as strings and rebuilt by numeric coercion in
    ''' listehesapla; the gelstok values are per-row tender fields read while loading.
    ''' </summary>
    Dim ageislemtur, topchode, topprsode, gelstokkod, gelstokmik, gelstokbrf, islemturux As String
    ''' <summary>
    ''' dosya1 holds the log file path built by regeal for each write.
    ''' </summary>
    Dim ffolder1, dosya1 As String
    Private Sub frm_povanakitode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 1080
        Me.Height = 692

        ' "Nakit" is added first and selected at index 0, so cash is the default tender, with any
        ' other tender types from cmb_yukleakrstokKOD after it.
        cmbaktar.Items.Clear()
        cmbaktar.Items.Add("Nakit")
        cmb_yukleakrstokKOD(cmbaktar)
        cmbaktar.SelectedIndex = 0
    End Sub
    Private Sub btnkapat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles btnkapat.KeyPress
        ' Escape closes the form directly, bypassing kapanisislem, so no totals are pushed on this
        ' path.
        If e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Entry point called by the opening form. It must run before any entry, since every save and
    ''' delete keys on the labels it sets here.
    ''' </summary>
    Public Sub belirle(vrd_id As String, ada_ As String, vrddurum_ As String, acl_tarih As String)
        lblvrdid.Text = vrd_id
        lblada.Text = ada_
        lblvrddurum.Text = vrddurum_
        lblvrdtarih.Text = acl_tarih


        ' lv1 is filled first so the totals reflect rows already saved for this shift.
        nakitodedoldur()
        If lv1.Items.Count > 0 Then
            listehesapla()
        End If

        ' The form always starts in counterparty mode, whatever mode was last used.
        lblcmbtur.Text = "CH"
        Me.Text = "Vardiyadan Nakit Ödeme C/H"

        cmb_yuklevrdPersonel(cmbpers, lblvrdid.Text)

        cmbch.Items.Clear()
        cmb_yuklechkmst(cmbch)
        ' Only a status starting with "A" allows entry; any other status shows red and disables
        ' the entry group and the context menu. An empty status string would throw here.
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
    Sub nakitodedoldur()
        lv1.Items.Clear()
        ingCount = 0
        Dim xx As Integer = 0
        ' The branch id comes from MDI1.lb_sube. The shift key is the concatenation of lblada and
        ' lblvrdid, the same key used by kapanisislem and secsatsil.
        sqlex = "SELECT *  From tbl_pvrdtah where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvradaid =@pvradaid order by prskod,islemtur"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read() = True
                ageislemtur = dread2("islemtur").ToString

                ' Only the two payout types are listed; other rows of the same shift are skipped.
                If ageislemtur = "C/H Nakit Ödeme" Or ageislemtur = "Personel Avans" Then

                    ' Column layout is 0 staff code, 1 staff name, 2 counterparty code, 3
                    ' counterparty name, 4 description, 5 document no, 6 amount, 7 type, 8 time, 9
                    ' flag, 10 tender, 11 unit price, 12 quantity. listehesapla, secsatsil and
                    ' odmbilgileri_kaydet read cells by these indexes.
                    lv1.Items.Add(dread2("prskod").ToString(), 0)
                    lv1.Items(ingCount).SubItems.Add(dread2("prsad").ToString())
                    lv1.Items(ingCount).SubItems.Add(dread2("chkod").ToString())
                    lv1.Items(ingCount).SubItems.Add(dread2("chad").ToString())
                    lv1.Items(ingCount).SubItems.Add(dread2("aciklama").ToString())


                    lv1.Items(ingCount).SubItems.Add(dread2("belgeno").ToString())

                    lv1.Items(ingCount).SubItems.Add(paraformat(dread2("tutar").ToString(), "2", True))

                    lv1.Items(ingCount).SubItems.Add(dread2("islemtur").ToString())
                    lv1.Items(ingCount).SubItems.Add(dread2("guncelgun").ToString())
                    lv1.Items(ingCount).SubItems.Add("E")

                    gelstokkod = dread2("hvlhesap").ToString()
                    ' A tender code shorter than two characters is treated as cash.
                    If Len(gelstokkod) < 2 Then gelstokkod = "Nakit"
                    gelstokbrf = dread2("cekksdyr").ToString()
                    mm = rakamkontrol(gelstokbrf, False)
                    ' When the price check yields 0 the unit price falls back to 1. The quantity
                    ' below falls back to the row amount in the same way, so a cash row shows
                    ' price 1 and quantity equal to the amount.
                    If mm = 0 Then gelstokbrf = "1"
                    gelstokmik = dread2("cekshb").ToString()
                    mm = rakamkontrol(gelstokmik, False)
                    If mm = 0 Then gelstokmik = dread2("tutar").ToString()

                    lv1.Items(ingCount).SubItems.Add(gelstokkod)
                    lv1.Items(ingCount).SubItems.Add(paraformat(gelstokbrf, "2", True))
                    lv1.Items(ingCount).SubItems.Add(paraformat(gelstokmik, "2", False))
                    If ageislemtur = "Personel Avans" Then lv1.Items(ingCount).BackColor = Color.LavenderBlush

                    ingCount += 1
                End If
            Loop

            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            ' The reader and command are released on failure too, so later queries on the shared
            ' connection can open a new reader.
            If dread2 IsNot Nothing Then dread2.Close()
            If cmd2 IsNot Nothing Then cmd2.Dispose()
            MsgBox("Liste Yüklenemedi !" & vbCrLf & ex.Message, vbExclamation)
        End Try

        tl_mesaj.Text = lv1.Items.Count & " İşlem Listelendi."
    End Sub
    ''' <summary>
    ''' Sums column 6 by the type in column 7. For example, two "C/H Nakit Ödeme" rows of 100 and 50
    ''' and one "Personel Avans" row of 20 give 150 and 20. It relies on the formatted amount text
    ''' converting back to a number.
    ''' </summary>
    Sub listehesapla()
        If lv1.Items.Count = 0 Then
            lbltoplamchodeme.Text = "0"
            lbltoplamprsodeme.Text = "0"
            Exit Sub
        End If

        ' Totals restart from zero on every call, so repeated calls after adds and deletes never
        ' double count.
        topchode = "0"
        topprsode = "0"
        For I As Integer = 0 To lv1.Items.Count - 1
            If lv1.Items(I).SubItems(7).Text = "Personel Avans" Then
                topprsode = topprsode * 1 + lv1.Items(I).SubItems(6).Text * 1
            ElseIf lv1.Items(I).SubItems(7).Text = "C/H Nakit Ödeme" Then
                topchode = topchode * 1 + lv1.Items(I).SubItems(6).Text * 1
            End If
        Next

        lbltoplamchodeme.Text = paraformat(topchode, "2", True)
        lbltoplamprsodeme.Text = paraformat(topprsode, "2", True)


    End Sub
    Private Sub cmbpers_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbpers.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            cmbch.Focus()
        End If
    End Sub
    Private Sub cmbch_GotFocus(sender As Object, e As EventArgs) Handles cmbch.GotFocus
        ' The F7 hint only applies in counterparty mode, matching cmbch_KeyDown.
        If lblcmbtur.Text = "CH" Then
            tl_mesaj.Text = "F7 > Cari Bul / Ekle"
        Else
            tl_mesaj.Text = "Giriş Devam Ediyor.."
        End If
    End Sub
    Private Sub cmbch_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbch.KeyDown
        If lblcmbtur.Text = "CH" Then
            If e.KeyCode = Keys.F7 Then
                ' F7 opens the counterparty search with the "PVNODE" context; nothing happens in
                ' staff mode.
                frm_aracari.Show()
                frm_aracari.belirle("PVNODE")
            End If
        End If
    End Sub
    Private Sub cmbch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbch.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            txtaciklama.Focus()
        End If
    End Sub
    Private Sub txtaciklama_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            txtbelgeno.Focus()
        End If
    End Sub
    Private Sub txtbelgeno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbelgeno.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            txttutar.Focus()
        End If
    End Sub
    Private Sub txttutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            cmbaktar.Focus()
        End If
        ' Only digits, backspace and comma pass through, with comma as the decimal separator.
        ' Enter is not a digit, so it is also suppressed after moving focus.
        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub cmbaktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbaktar.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            satirekle()
        End If
    End Sub
    Private Sub btnekle_Click(sender As Object, e As EventArgs) Handles btnekle.Click
        satirekle()
    End Sub
    Sub satirekle()
        ' The disabled button guards against a second save while one is in progress, for example
        ' Enter and a click arriving together; it is re-enabled on failure or after the fields
        ' reset.
        If Not btnekle.Enabled Then Exit Sub

        ' The code label is filled by bilgial_chk or bilgial_prs on LostFocus. Their failure value
        ' "0" has length 1, so an unknown name is rejected here.
        If Len(lblchkod1.Text) < 2 Or cmbch.Text = "" Then
            MsgBox("C/H Seçimi !", vbExclamation)
            Exit Sub
        End If
        txtaciklama.Text = Trim(txtaciklama.Text)
        txtbelgeno.Text = Trim(txtbelgeno.Text)

        ' A blank document number is replaced with a generated one before saving, so every saved
        ' row carries one.
        If txtbelgeno.Text = "" Then txtbelgeno.Text = belgenoolustur()

        mm = rakamkontrol(txttutar.Text, False)
        If mm = 0 Then txttutar.Text = "0"
        If txttutar.Text * 1 = 0 Then
            MsgBox("Geçersiz Tutar !", vbExclamation)
            Exit Sub
        End If
        ' Staff advances are forced to cash with price 1 and quantity equal to the amount.
        If lblcmbtur.Text = "PR" Then
            cmbaktar.Text = "Nakit"
            yanbfiyat = "1"
            yanmiktar = txttutar.Text
            islemturux = "Personel Avans"
            If txtaciklama.Text = "" Then txtaciklama.Text = "Personel Avans (Vrd)"
        Else

            If txtaciklama.Text = "" Then txtaciklama.Text = "Nakit Ödeme (Vrd)"
            islemturux = "C/H Nakit Ödeme"
            If cmbaktar.Text = "Nakit" Then
                yanbfiyat = "1"
                yanmiktar = txttutar.Text
            Else
                ' For a non-cash tender, quantity is amount divided by the tender's first price.
                ' For example, 100 at price 40 gives 2.5 before formatting with precision "3". A
                ' price that fails the check falls back to 1, making the quantity equal the
                ' amount.
                yanbfiyat = get_akrstok_fiyat1(cmbaktar.Text)
                mm = rakamkontrol(yanbfiyat, False)
                If mm = 0 Then yanbfiyat = "1"
                yanmiktar = txttutar.Text * 1 / yanbfiyat
                yanmiktar = paraformat(yanmiktar, "3", True)
            End If
        End If

        lblprskod.Text = get_PRSkod_addan(cmbpers.Text)
        btnekle.Enabled = False

        save_vrd_tahsilat(lblvrdid.Text, lblada.Text, lblprskod.Text, cmbpers.Text,
                          lblchkod1.Text, cmbch.Text, txtaciklama.Text, txtbelgeno.Text, txttutar.Text, islemturux,
                          Now.ToString().Substring(0, 16), "0", "0", Date.Today.ToShortDateString(), "0",
                          "0", "0", "0", Date.Today.ToShortDateString(),
                          cmbaktar.Text, yanbfiyat, Date.Today.ToShortDateString, yanmiktar)

        ' The save result is read from int_chhrkkayit1; 0 means failure, and the message adds the
        ' error text held on MDI1.lblerr.
        If int_chhrkkayit1 = 0 Then
            MsgBox("Kayıt Başarısız !" & vbCrLf & MDI1.lblerr.Text, vbExclamation)
            btnekle.Enabled = True
            Exit Sub
        End If

        ' The new row uses the same column order as nakitodedoldur so that totals and deletion
        ' read it correctly.
        lv1.Items.Add(lblprskod.Text, 0)

        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbpers.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblchkod1.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbch.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtaciklama.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtbelgeno.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(paraformat(txttutar.Text * 1, "2", True))
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(islemturux)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(Now.ToString().Substring(0, 16))
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("E")
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbaktar.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(yanbfiyat)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(yanmiktar)

        ' Each saved payout is appended to the text log as "E+"; secsatsil writes the matching
        ' "E-" entry on removal.
        regeal("E+", lblchkod1.Text, cmbch.Text, txttutar.Text)

        Application.DoEvents()
        listehesapla()

        ' The balance display and entry fields are cleared so the next payout starts fresh, while
        ' staff and tender selections are kept.
        lblchbakiye.Text = "0"
        GroupBox5.Text = "Seçili C/H Bakiye"

        Try
            lblchsinif.Text = ""
            txtaciklama.Text = ""
            txtbelgeno.Text = ""
            txttutar.Text = ""
            lblchbakiye1.Text = "0"
            lblchkod1.Text = ""
            lblchsinif.Text = ""

            btnekle.Enabled = True

            cmbch.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Code and name are cut to 10 and 30 characters before a pipe-separated line with time, sign,
    ''' code, name and amount is written.
    ''' </summary>
    Sub regeal(isaret_ As String, chkod_ As String, chad_ As String, tutar_ As String)
        If Len(chkod_) > 10 Then chkod_ = chkod_.Substring(0, 10)
        If Len(chad_) > 30 Then chad_ = chad_.Substring(0, 30)

        ' The folder name joins the year and the month without padding, so months 1 to 9 give a
        ' shorter name than 10 to 12.
        dosya1 = "C:\Ati\IXVOZA\ENT\" & Date.Today.Year.ToString & Date.Today.Month.ToString & "\V2S.ati"


        texteyaz(dosya1, Now.ToString().Substring(0, 16) & "|" & isaret_ & "|" & chkod_ & "|" & chad_ & "|" & tutar_)
    End Sub
    Private Sub cmbch_LostFocus(sender As Object, e As EventArgs) Handles cmbch.LostFocus
        tl_mesaj.Text = "Giriş Devam Ediyor.."
        ' Leaving an empty counterparty box does no lookup, leaving the previous code label as it
        ' was.
        If cmbch.Text = "" Then Exit Sub
        If lblcmbtur.Text = "CH" Then
            bilgial_chk()
        ElseIf lblcmbtur.Text = "PR" Then
            bilgial_prs()
        End If
    End Sub
    ''' <summary>
    ''' Looks up a staff member by name and fills code, balance and group. When no row matches, Read
    ''' returns False and reading the field throws, so the catch sets code "0", balance "0" and
    ''' group "?".
    ''' </summary>
    Sub bilgial_prs()
        Try
            cmd2S = New SqlCommand("Select * From tbl_prsmst where prs_ad =@prs_ad", conS)
            cmd2S.Parameters.AddWithValue("@prs_ad", cmbch.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()

            lblchkod1.Text = dread2S("prs_kod").ToString
            lblchbakiye1.Text = paraformat(dread2S("prsbakiye").ToString, "2", True)
            lblchsinif.Text = dread2S("prs_grp").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblchkod1.Text = "0"
            lblchbakiye1.Text = "0"
            lblchsinif.Text = "?"
            dread2S.Close()
            cmd2S.Dispose()
        End Try

        tl_mesaj.Text = cmbch.Text

        ' The name is cut to 20 characters so the balance still fits in the status text.
        If Len(tl_mesaj.Text) > 20 Then tl_mesaj.Text = tl_mesaj.Text.Substring(0, 20)
        lblchbakiye.Text = lblchbakiye1.Text & " TL"


        GroupBox5.Text = lblchkod1.Text & " Bakiye"
        tl_mesaj.Text = tl_mesaj.Text & ".. Bakiye : " & lblchbakiye1.Text & " TL"

    End Sub
    ''' <summary>
    ''' Same lookup as bilgial_prs, but against the counterparty master with its own code, balance
    ''' and class columns.
    ''' </summary>
    Sub bilgial_chk()
        Try
            cmd2S = New SqlCommand("Select * From tbl_chmst where ch_ad =@ch_ad", conS)
            cmd2S.Parameters.AddWithValue("@ch_ad", cmbch.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()

            lblchkod1.Text = dread2S("ch_kod").ToString
            lblchbakiye1.Text = paraformat(dread2S("bakiyech").ToString, "2", True)
            lblchsinif.Text = dread2S("ch_snf").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblchkod1.Text = "0"
            lblchbakiye1.Text = "0"
            lblchsinif.Text = "?"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        lblchbakiye.Text = lblchbakiye1.Text & " TL"

        GroupBox5.Text = lblchkod1.Text & " Bakiye"
        tl_mesaj.Text = cmbch.Text

        If Len(tl_mesaj.Text) > 20 Then tl_mesaj.Text = tl_mesaj.Text.Substring(0, 20)
        tl_mesaj.Text = tl_mesaj.Text & ".. Bakiye : " & lblchbakiye1.Text & " TL"


    End Sub
    ''' <summary>
    ''' Toggles between counterparty and staff mode, reloading cmbch from the matching master list.
    ''' The mode in lblcmbtur also decides the lookup in cmbch_LostFocus and the payout type in
    ''' satirekle.
    ''' </summary>
    Private Sub btnswitch_Click(sender As Object, e As EventArgs) Handles btnswitch.Click
        If lblcmbtur.Text = "CH" Then
            lblcmbtur.Text = "PR"
            cmbch.Items.Clear()
            cmb_yukleprsmst(cmbch)
            btnswitch.Text = "C/H Ödeme"
            Me.Text = "Vardiyadan Personele Ödeme PRS"

        ElseIf lblcmbtur.Text = "PR" Then
            lblcmbtur.Text = "CH"
            cmbch.Items.Clear()
            cmb_yuklechkmst(cmbch)
            btnswitch.Text = "Personel Avans"
            Me.Text = "Vardiyadan Nakit Ödeme C/H"
        End If

        Try
            cmbpers.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        kapanisislem()
    End Sub
    Private Sub cmm_kaykapat_Click(sender As Object, e As EventArgs) Handles cmm_kaykapat.Click
        kapanisislem()
    End Sub
    ''' <summary>
    ''' For an open shift, pushes the two displayed totals under the shift key, or zeros when the
    ''' list is empty. It then refreshes frm_povardislem if it is visible, so the shift screen shows
    ''' the new totals.
    ''' </summary>
    Sub kapanisislem()
        If lblvrddurum.Text.Substring(0, 1) = "A" Then
            If lv1.Items.Count > 0 Then
                push_vrd_odemes(lblada.Text & lblvrdid.Text, lbltoplamchodeme.Text, lbltoplamprsodeme.Text)

            ElseIf lv1.Items.Count = 0 Then
                push_vrd_odemes(lblada.Text & lblvrdid.Text, "0", "0")
            End If
            If frm_povardislem.Visible = True Then frm_povardislem.belirle(lblvrdid.Text, lblada.Text)

        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Re-saves only rows whose column 9 flag is "Y", using the column layout shared with the
    ''' loader. Rows loaded or added by this form carry "E".
    ''' </summary>
    Sub odmbilgileri_kaydet()
        If lv1.Items.Count = 0 Then Exit Sub
        tbar1.Maximum = lv1.Items.Count
        For I As Integer = 0 To lv1.Items.Count - 1
            ' The progress bar is set to the row index before each save.
            tbar1.Value = I

            With lv1.Items(I)
                If .SubItems(9).Text = "Y" Then
                    save_vrd_tahsilat(lblvrdid.Text, lblada.Text, .Text, .SubItems(1).Text, .SubItems(2).Text, .SubItems(3).Text, .SubItems(4).Text, .SubItems(5).Text, .SubItems(6).Text, .SubItems(7).Text, .SubItems(8).Text, "0", "0", Date.Today.ToShortDateString(), "0", "0", "0", "0", Date.Today.ToShortDateString(), .SubItems(10).Text, .SubItems(11).Text, Date.Today.ToShortDateString(), .SubItems(12).Text)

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
    ''' <summary>
    ''' Deletion is refused for a shift whose status starts with "K", and it needs a selected row
    ''' and confirmation.
    ''' </summary>
    Sub secsatsil()
        If lv1.Items.Count = 0 Then Exit Sub
        If lblvrddurum.Text.Substring(0, 1) = "K" Then
            MsgBox("Vardiya Kapalı !", vbExclamation)
            Exit Sub
        End If

        mm = 0
        satsecildimi()
        If mm = 0 Then Exit Sub

        ans = MsgBox("Giriş Silinsin mi ?", vbQuestion + vbYesNo, "Onay")
        If ans = vbNo Then Exit Sub

        ' The stored row is identified by shift key, staff code, counterparty code, type and
        ' document number. The log entry is written and the list row removed only after the delete
        ' call, and the totals are then recomputed.
        delete_pv_naktahsil_giris(lblada.Text & lblvrdid.Text, lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(7).Text, lv1.SelectedItems(0).SubItems(5).Text)

        regeal("E-", lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(3).Text, lv1.SelectedItems(0).SubItems(6).Text)
        lv1.Items.Remove(lv1.SelectedItems(0))
        listehesapla()

    End Sub
    ''' <summary>
    ''' Reading the first selected item throws when nothing is selected, and the catch path then
    ''' sets the flag the caller tests to 0.
    ''' </summary>
    Sub satsecildimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub lv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        ' Escape in the list also closes without running kapanisislem.
        If e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub btnxc1_Click(sender As Object, e As EventArgs) Handles btnxc1.Click
        ' Like F7 in cmbch, the search is only offered in counterparty mode.
        If lblcmbtur.Text = "CH" Then
            frm_aracari.Show()
            frm_aracari.belirle("PVNODE")
        End If
    End Sub

    Private Sub lv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv1.SelectedIndexChanged
    End Sub
    Private Sub cmbch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbch.SelectedIndexChanged
    End Sub
End Class
