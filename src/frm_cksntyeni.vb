' Lets the user enter, view, edit and delete cheque and promissory-note records, and move stored
' ones between states. Before use, a caller runs ilkyuklemeler to fill the customer and bank
' lists. It then either calls belirle with a record id to show that record, or leaves the user to
' start a new entry through belirle_yeni. The text of lbldurum carries the mode between methods:
' "y" for new, "d" for edit, "g" for viewing a loaded record and "-" after a successful save.
' kayitislemler checks the inputs and writes the master, account and detail rows through shared
' helper routines. The query methods share the module-level conS, cmd2S and dread2S, so only one
' of them can hold the reader open at a time.
Imports System.Data.SqlClient
Public Class frm_cksntyeni
    ''' <summary>
    ''' Written to the master's rp1 field. It is set to "Kendi Çeki" when chk_kendi is checked and
    ''' to "Ciro Çek" otherwise; cekbilgigoster reads it back to restore the checkbox.
    ''' </summary>
    Dim kencekRP1 As String
    ''' <summary>
    ''' Written to the master's rp2 field. It is "99" when chk_tahch is checked, otherwise the
    ''' report code typed in txtrapkodu.
    ''' </summary>
    Dim kentahRP2 As String
    ''' <summary>
    ''' Holds the bank account name that kayitislemler looks up for "Verilen Yeni" entries; it is
    ''' used only to check that the account exists.
    ''' </summary>
    Dim glnhspadi As String
    ''' <summary>
    ''' Holds the status text read from the master row, normalised before it is put into cmbtur.
    ''' </summary>
    Dim gel_cekturu As String
    ''' <summary>
    ''' Holds the result of ceknokontrol for the duplicate-number check.
    ''' </summary>
    Dim agelen As String
    ''' <summary>
    ''' Holds the index of the list row being filled in cekdetaydoldur. It is a Decimal, so each use
    ''' converts it with CInt.
    ''' </summary>
    Dim ingCount As Decimal
    ''' <summary>
    ''' Sets the form size, hides the document panel, and offers only the two states a new record
    ''' may start in. cmmuygula stays disabled until belirle loads an existing record.
    ''' </summary>
    Private Sub frm_cksntyeni_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Width = 936
        Me.Height = 388
        btnhardok.Visible = False
        GroupEvrak.Visible = False

        cmbceksenet.Items.Clear()
        cmbceksenet.Items.Add("Çek")
        cmbceksenet.Items.Add("Senet")
        cmbceksenet.SelectedIndex = 0

        cmbaktar.Items.Clear()
        cmbaktar.Items.Add("Nakit")
        ' "Nakit" is added before the loaded items so that index 0 selects it. kayitislemler
        ' treats "Nakit" as a unit price of 1.
        cmb_yukleakrstokKOD(cmbaktar)
        cmbaktar.SelectedIndex = 0


        cmbtur.Items.Clear()
        cmbtur.Items.Add("Portföy")
        cmbtur.Items.Add("Verilen Yeni")
        cmbtur.SelectedIndex = 0
        cmmuygula.Enabled = False

    End Sub
    ''' <summary>
    ''' Load does not fill these two combos, so the caller must run this before the form is used.
    ''' </summary>
    Public Sub ilkyuklemeler()
        cmbch.Items.Clear()
        cmb_yuklechkmst(cmbch)
        cmbbanka.Items.Clear()
        cmb_yuklebnkgrp(cmbbanka)
    End Sub


    ''' <summary>
    ''' Shows an existing record: chkod_ goes into both lblchkod and lblilkchkod, and chad_ goes
    ''' into cmbch.
    ''' </summary>
    Public Sub belirle(ByVal cekid_ As String, ByVal chkod_ As String, ByVal chad_ As String)
        ' Loads all seven states first, so that cekbilgigoster can select the stored status among
        ' them.
        cekturallyukle()
        lblchkod.Text = chkod_
        cmbch.Text = chad_
        ' lblilkchkod keeps the customer code the record was loaded with. The delete and
        ' state-reversal routines pass it, so old postings are found even if lblchkod later
        ' changes.
        lblilkchkod.Text = chkod_
        lblcsid.Text = cekid_
        cekbilgigoster()
        ' Lets the form repaint the master fields before the possibly long detail list is filled.
        System.Windows.Forms.Application.DoEvents()
        cekdetaydoldur()
        btnhardok.Visible = True
        cmm_duzelt.Enabled = True
        cmm_sil.Enabled = True
        cmm_kaydet.Enabled = False
        btnkaydet.Enabled = False
        cmm_yeni.Enabled = True
        btnyeni.Enabled = True
        cmm_vazgec.Enabled = False
        btnvazgec.Enabled = False
        GroupSet1.Enabled = False
        cmmuygula.Enabled = True
        ' Hides every action menu item. The Select below then shows only those that fit the
        ' current status; "Karşılıksız" has no case, so that status shows no actions.
        uymenukapat()

        ' View mode. cmm_sil and cmm_duzelt act only while lbldurum is "g".
        lbldurum.Text = "g"

        Select Case cmbtur.Text

            Case "Portföy"
                cmm_p_tahsil.Visible = True
                cmm_p_takas.Visible = True
                cmm_p_ciro.Visible = True
                cmm_p_karsiliksiz.Visible = True

            Case "Verilen Yeni"
                cmm_v_odeme.Visible = True

            Case "Verilen Eski"
                cmm_v_cekogeri.Visible = True

            Case "Takasta"
                cmm_t_tahsil.Visible = True
                cmm_t_portgeri.Visible = True

            Case "Ciro Edilen"
                cmm_t_portgeri.Visible = True

            Case "Tahsil Edilen"
                cmm_t_portgeri.Visible = True

        End Select


    End Sub

    Public Sub uymenukapat()
        cmm_p_tahsil.Visible = False
        cmm_p_takas.Visible = False
        cmm_p_ciro.Visible = False
        cmm_p_karsiliksiz.Visible = False
        cmm_v_odeme.Visible = False
        cmm_t_tahsil.Visible = False
        cmm_t_portgeri.Visible = False
        cmm_v_cekogeri.Visible = False
    End Sub
    ''' <summary>
    ''' Fills lvh with the history rows of the record in lblcsid, oldest first by tarih. Each row's
    ''' first column is its islemid, and the other columns follow in the order the list expects.
    ''' </summary>
    Public Sub cekdetaydoldur()

        lvh.Items.Clear()
        ' ingCount tracks the item just added, so that each SubItems call attaches to that row
        ' rather than searching for it.
        ingCount = 0
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_ycekdet WHERE cek_id = @cek_id order by tarih", conS)
            cmd2S.Parameters.AddWithValue("@cek_id", lblcsid.Text)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read = True
                lvh.Items.Add(dread2S.Item("islemid").ToString, 1)
                ' Keeps the first 16 characters of the date text (date plus hours and minutes). If
                ' the text is shorter, Substring throws; the Catch then closes the reader and the
                ' remaining rows are not shown.
                lvh.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("tarih").ToString.Substring(0, 16))
                lvh.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("islem").ToString)
                lvh.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("chkod").ToString)
                lvh.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("chunvan").ToString)
                lvh.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("aciklama").ToString)
                lvh.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("tksbanka").ToString)
                lvh.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("tkshspno").ToString)
                lvh.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("tksdurum").ToString)
                ' Money columns are formatted through paraformat with "2", the same call used for
                ' the amount field in cekbilgigoster.
                lvh.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S.Item("masraf").ToString, "2", True))
                lvh.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("masrafkod").ToString)
                lvh.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("odemeyer").ToString)
                lvh.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("odemekod").ToString)
                lvh.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S.Item("tutar_arti").ToString, "2", True))
                lvh.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S.Item("tutar_eksi").ToString, "2", True))
                ingCount = ingCount + 1
            End While

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        Try
            ' Scrolls to the last row. With no rows, the index is -1 and the resulting exception
            ' is ignored.
            lvh.Items(CInt(ingCount - 1)).EnsureVisible()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Reads the master row for lblcsid into the edit fields and the rp1/rp2 holders, then sets the
    ''' checkboxes from them. If no row matches, Read returns False, the first Item call throws, and
    ''' the Catch shows the error text.
    ''' </summary>
    Public Sub cekbilgigoster()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_ycekmst where cek_id = @cek_id", conS)
            cmd2S.Parameters.AddWithValue("@cek_id", lblcsid.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            gel_cekturu = dread2S.Item("cek_tur").ToString

            ' The bank name and account number are added as items as well as set as text, so that
            ' they show even when they are not in the loaded lists.
            cmbbanka.Items.Add(dread2S.Item("banka").ToString)
            cmbbanka.Text = dread2S.Item("banka").ToString
            txtsube.Text = dread2S.Item("sube").ToString

            cmbhesap.Items.Add(dread2S.Item("hesapno").ToString)
            cmbhesap.Text = dread2S.Item("hesapno").ToString
            txtcekno.Text = dread2S.Item("cekno").ToString
            txtkesideyer.Text = dread2S.Item("kesideyer").ToString

            ' Takes the first 10 characters of the stored date text and lets Visual Basic convert
            ' the string when it is assigned to Value. The same is done for the transaction date
            ' below.
            dtvade.Value = dread2S.Item("vadetarihi").ToString.Substring(0, 10)
            txtevraksahip.Text = dread2S.Item("ceksahibi").ToString
            txttutar.Text = paraformat(dread2S.Item("tutar").ToString, "2", True)

            dtislemtarih.Value = dread2S.Item("tarih").ToString.Substring(0, 10)
            txtaciklama.Text = dread2S.Item("aciklama").ToString

            ' ozelkod1 and ozelkod2 go into these labels, and kayitislemler sends the labels back
            ' in the same master fields on save.
            lbltakashesapno.Text = dread2S.Item("ozelkod1").ToString
            lblcirochkod.Text = dread2S.Item("ozelkod2").ToString

            kencekRP1 = dread2S.Item("rp1").ToString
            kentahRP2 = dread2S.Item("rp2").ToString

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
            dread2S.Close()
            cmd2S.Dispose()
        End Try

        ' The stored text "CRO -Ciro Edilen" does not match a list item, so it is mapped to "Ciro
        ' Edilen" before being selected.
        If gel_cekturu = "CRO -Ciro Edilen" Then gel_cekturu = "Ciro Edilen"
        Try
            ' Any exception from setting the text is ignored, and the earlier selection then
            ' stays.
            cmbtur.Text = gel_cekturu
        Catch ex As Exception
        End Try

        ' Same rule as cmbtur_LostFocus: the own-cheque option is hidden and cleared for "Verilen
        ' Yeni".
        If cmbtur.Text = "Verilen Yeni" Then
            chk_kendi.Checked = False
            chk_kendi.Visible = False
        Else
            chk_kendi.Visible = True
        End If

        If kencekRP1 = "Kendi Çeki" Then
            chk_kendi.Checked = True
        Else
            chk_kendi.Checked = False
        End If

        ' A stored rp2 of "99" restores chk_tahch. txtrapkodu also gets the raw rp2 value, so it
        ' shows "99" in that case.
        If kentahRP2 = "99" Then
            chk_tahch.Checked = True
        Else
            chk_tahch.Checked = False
        End If
        txtrapkodu.Text = kentahRP2
    End Sub
    ''' <summary>
    ''' Offers all seven states. It is used when showing an existing record, while new entries are
    ''' limited to the first two.
    ''' </summary>
    Public Sub cekturallyukle()

        cmbtur.Items.Clear()
        cmbtur.Items.Add("Portföy")
        cmbtur.Items.Add("Verilen Yeni")
        cmbtur.Items.Add("Verilen Eski")
        cmbtur.Items.Add("Takasta")
        cmbtur.Items.Add("Ciro Edilen")
        cmbtur.Items.Add("Tahsil Edilen")
        cmbtur.Items.Add("Karşılıksız")
        Try
            cmbtur.SelectedIndex = 0
        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnkapat_Click(sender As System.Object, e As System.EventArgs) Handles btnkapat.Click
        ' Passes the form title and the text "Kapatıldı" to xmesaj before closing.
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns the buttons to idle: only "new" stays enabled, and the entry group is locked.
    ''' lbldurum is not changed here.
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
        GroupEvrak.Visible = False
    End Sub
    ''' <summary>
    ''' Prepares a blank entry. The status list is cut to "Portföy" and "Verilen Yeni", the two
    ''' states that kayitislemler posts to the customer account.
    ''' </summary>
    Public Sub belirle_yeni()
        btnhardok.Visible = False
        cmmuygula.Enabled = False

        cmbtur.Items.Clear()
        cmbtur.Items.Add("Portföy")
        cmbtur.Items.Add("Verilen Yeni")
        cmbtur.SelectedIndex = 0
        cmbtur.Enabled = True
        cmbceksenet.Enabled = True

        Try
            ' dtsaat supplies the hours and minutes that kayitislemler appends to the transaction
            ' date.
            dtsaat.Value = Now
        Catch ex As Exception
        End Try

        Label4.ForeColor = lblchbakiye.ForeColor
        Label14.ForeColor = lblchbakiye.ForeColor
        GroupEvrak.Visible = False
        GroupSet1.Enabled = True
        btnyeni.Enabled = False
        cmm_yeni.Enabled = False
        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        cmm_sil.Enabled = False
        cmm_duzelt.Enabled = False
        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True
        texttemizle()
        Me.Text = "Çek/Senet"
        tl_mesaj.Text = "Yeni Çek-Senet Girişi.."
        ' "y" makes kayitislemler create a new id instead of rewriting lblcsid.
        lbldurum.Text = "y"
        Try
            cmbceksenet.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Public Sub texttemizle()
        txtaciklama.Text = ""
        txtcekno.Text = ""
        txtevraksahip.Text = ""
        txtkesideyer.Text = ""
        txtrapkodu.Text = ""
        txtsube.Text = ""
        txttutar.Text = ""
        lblchkod.Text = ""
        lblchbakiye.Text = ""
        ' Reset to "0" rather than empty, because kayitislemler converts it with "* 1" when
        ' posting.
        lblchgrpint.Text = "0"
        lbltakashesapno.Text = ""
        lblcirochkod.Text = ""
    End Sub

    Private Sub btnyeni_Click(sender As System.Object, e As System.EventArgs) Handles btnyeni.Click
        belirle_yeni()
    End Sub
    Private Sub cmm_yeni_Click(sender As System.Object, e As System.EventArgs) Handles cmm_yeni.Click
        belirle_yeni()
    End Sub
    Private Sub cmbceksenet_GotFocus(sender As System.Object, e As System.EventArgs) Handles cmbceksenet.GotFocus
        ' Label4 turns red while either the kind or the status combo has focus. The LostFocus
        ' handlers restore it by copying the colour of lblchbakiye.
        Label4.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Enter moves through the fields in this order: kind, status, bank, branch, account, number
    ''' (skipped when disabled), issue place, owner, due date, amount, customer, transaction date,
    ''' description, report code, transfer item, then save. Escape here closes the form.
    ''' </summary>
    Private Sub cmbceksenet_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbceksenet.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            cmbtur.Focus()
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub cmbceksenet_LostFocus(sender As System.Object, e As System.EventArgs) Handles cmbceksenet.LostFocus
        Label4.ForeColor = lblchbakiye.ForeColor
    End Sub
    Private Sub cmbtur_GotFocus(sender As System.Object, e As System.EventArgs) Handles cmbtur.GotFocus
        Label4.ForeColor = Color.Red
    End Sub
    Private Sub cmbtur_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbtur.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            cmbbanka.Focus()
        End If
    End Sub
    Private Sub cmbtur_LostFocus(sender As System.Object, e As System.EventArgs) Handles cmbtur.LostFocus
        Label4.ForeColor = lblchbakiye.ForeColor
        ' Leaving the status combo applies the rule that a "Verilen Yeni" cheque cannot be marked
        ' as own cheque; the box is unchecked as well as hidden.
        If cmbtur.Text = "Verilen Yeni" Then
            chk_kendi.Checked = False
            chk_kendi.Visible = False
        Else
            chk_kendi.Visible = True
        End If

    End Sub
    Private Sub cmbaktar_GotFocus(sender As System.Object, e As System.EventArgs) Handles cmbaktar.GotFocus
        Label14.ForeColor = Color.Red
    End Sub
    Private Sub cmbaktar_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbaktar.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
    End Sub
    Private Sub cmbaktar_LostFocus(sender As System.Object, e As System.EventArgs) Handles cmbaktar.LostFocus
        Label14.ForeColor = lblchbakiye.ForeColor
    End Sub
    Private Sub btnvazgec_Click(sender As System.Object, e As System.EventArgs) Handles btnvazgec.Click
        belirle_vazgec()
    End Sub
    Private Sub cmm_vazgec_Click(sender As System.Object, e As System.EventArgs) Handles cmm_vazgec.Click
        belirle_vazgec()
    End Sub
    Private Sub cmbbanka_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbbanka.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            txtsube.Focus()
        End If
    End Sub
    Private Sub txtsube_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtsube.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            cmbhesap.Focus()
        End If
    End Sub
    Private Sub cmbhesap_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbhesap.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            If txtcekno.Enabled Then
                txtcekno.Focus()
            Else
                txtkesideyer.Focus()
            End If
        End If
    End Sub
    Private Sub txtcekno_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtcekno.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            txtkesideyer.Focus()
        End If

        ' Lets through only digits, Backspace and comma; for example, typing "A" is dropped. Enter
        ' is also marked handled here, which does not matter because focus has already moved.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txtkesideyer_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtkesideyer.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            txtevraksahip.Focus()
        End If
    End Sub
    Private Sub txtevraksahip_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtevraksahip.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            dtvade.Focus()
        End If
    End Sub
    Private Sub dtvade_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles dtvade.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            txttutar.Focus()
        End If
    End Sub
    Private Sub txttutar_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            cmbch.Focus()
        End If
        ' Same filter as the number field. The comma is the only separator allowed, and
        ' rakamkontrol later decides whether the amount is valid.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub cmbch_GotFocus(sender As System.Object, e As System.EventArgs) Handles cmbch.GotFocus
        ' Shows the key hint in the status strip; cmbch_LostFocus replaces it.
        tl_mesaj.Text = "F7 > Cari Bul / Ekle"
    End Sub
    Private Sub cmbch_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbch.KeyDown
        If e.KeyCode = Keys.F7 Then
            ' F7 opens the customer search form in the "CSNGRS" context, the same as btnxc1.
            frm_aracari.Show()
            frm_aracari.belirle("CSNGRS")
        End If
    End Sub
    Private Sub cmbch_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbch.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            dtislemtarih.Focus()
        End If
    End Sub
    Private Sub dtislemtarih_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles dtislemtarih.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            txtaciklama.Focus()
        End If
    End Sub
    Private Sub txtaciklama_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            txtrapkodu.Focus()
        End If
    End Sub
    Private Sub txtrapkodu_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtrapkodu.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            cmbaktar.Focus()
        End If
    End Sub
    Private Sub btnkaydet_Click(sender As System.Object, e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    Private Sub cmm_kaydet_Click(sender As System.Object, e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub
    ''' <summary>
    ''' Saves the entry. It checks the inputs and fills defaults, works out the posting quantity,
    ''' warns about duplicate numbers, and then either creates a new record (lbldurum "y") or
    ''' rewrites the loaded one (lbldurum "d"). The helper routines report success through the
    ''' shared int_cekkayit, which is 0 on failure.
    ''' </summary>
    Public Sub kayitislemler()
        ' A customer must be chosen. "0" is what bilgial_chk leaves when the name lookup fails.
        If lblchkod.Text = "" Or lblchkod.Text = "0" Or lblchkod.Text = "-" Or cmbch.Text = "" Then
            MsgBox("Cari Hesap Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Trimming comes first, so the defaults and length checks below see the trimmed text.
        cmbbanka.Text = Trim(cmbbanka.Text)
        txtsube.Text = Trim(txtsube.Text)
        cmbhesap.Text = Trim(cmbhesap.Text)
        txtcekno.Text = Trim(txtcekno.Text)
        txtkesideyer.Text = Trim(txtkesideyer.Text)
        txtevraksahip.Text = Trim(txtevraksahip.Text)
        txtaciklama.Text = Trim(txtaciklama.Text)
        txtrapkodu.Text = Trim(txtrapkodu.Text)

        ' Empty bank and account fields get placeholder values, and an empty branch takes the city
        ' shown in MDI1.labelvarsehir.
        If cmbbanka.Text = "" Then cmbbanka.Text = "Belirtilmemiş"
        If txtsube.Text = "" Then txtsube.Text = MDI1.labelvarsehir.Text
        If cmbhesap.Text = "" Then cmbhesap.Text = "-"
        ' The document number must have at least 4 characters after trimming; "123" is rejected.
        If Len(txtcekno.Text) < 4 Then
            MsgBox("Geçersiz Evrak No !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Len(txtkesideyer.Text) < 3 Then txtkesideyer.Text = MDI1.labelvarsehir.Text
        If txtevraksahip.Text = "" Then txtevraksahip.Text = cmbch.Text
        ' An empty description is built from the due date, the word " Vadeli " and the selected
        ' kind, such as "Çek".
        If txtaciklama.Text = "" Then txtaciklama.Text = dtvade.Value.ToShortDateString & " Vadeli " & cmbceksenet.Text
        If txtrapkodu.Text = "" Then txtrapkodu.Text = "0"
        ' Compares the full DateTime values of both pickers, so any time of day they hold also
        ' counts.
        If dtvade.Value < dtislemtarih.Value Then
            MsgBox("Vade Tarihi İşlem Tarihinden Küçük Olamaz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Ensures a "Verilen Yeni" entry is not saved with the skip-posting flag, whatever the
        ' checkbox state was.
        If cmbtur.Text = "Verilen Yeni" Then chk_tahch.Checked = False

        If chk_kendi.Checked = True Then
            kencekRP1 = "Kendi Çeki"
        Else
            kencekRP1 = "Ciro Çek"
        End If
        If chk_tahch.Checked = True Then
            kentahRP2 = "99"
        Else
            kentahRP2 = txtrapkodu.Text
        End If

        ' A given cheque needs a known bank account. "-" (the default for an empty field) is
        ' rejected, and so is any account whose looked-up name is shorter than 2 characters.
        If cmbtur.Text = "Verilen Yeni" Then
            If cmbhesap.Text <> "-" Then
                glnhspadi = get_bnkHSPad_koddan(cmbhesap.Text)
                If Len(glnhspadi) < 2 Then
                    MsgBox("Geçersiz Hesap No !", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Else
                MsgBox("Geçersiz Hesap No !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If


        ' lblcirochkod, sent as the master's ozelkod2, is set to today's date on every save and
        ' replaces the value shown when the record was loaded.
        lblcirochkod.Text = Date.Today.ToShortDateString
        ' rakamkontrol returns 0 for an amount it does not accept, and the save stops in that
        ' case.
        mm = rakamkontrol(txttutar.Text, False)
        If mm = 0 Then
            MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If lbltakashesapno.Text = "" Then lbltakashesapno.Text = "0"
        If lblcirochkod.Text = "" Then lblcirochkod.Text = "0"

        ' Joins the first 10 characters of the date text with the first 5 of the time of day; a
        ' picker time of 14:35:20 gives "14:35".
        islemtarih = dtislemtarih.Value.Date.ToString.Substring(0, 10) & " " & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)

        ' Works out the unit price and quantity passed to the account posting. With "Nakit", the
        ' price is 1 and the quantity is the amount. Otherwise the price comes from
        ' get_akrstok_fiyat1, falling back to 1 if it is invalid. For example, an amount of 1000
        ' at a price of 40 gives a quantity of 25, formatted with 3 decimals.
        If cmbaktar.Text = "Nakit" Then
            yanbfiyat = "1"
            yanmiktar = txttutar.Text
        Else
            yanbfiyat = get_akrstok_fiyat1(cmbaktar.Text)
            mm = rakamkontrol(yanbfiyat, False)
            If mm = 0 Then
                yanbfiyat = "1"
            End If
            yanmiktar = txttutar.Text * 1 / yanbfiyat
            yanmiktar = paraformat(yanmiktar, "3", True)
        End If

        ' ceknokontrol returns "0" when the number is unused; any other value is shown to the
        ' user.
        agelen = ceknokontrol(txtcekno.Text)
        ' A number already on file shows what ceknokontrol returned and asks whether to continue;
        ' answering No cancels the save.
        If agelen <> "0" Then
            ans = MsgBox("Bu Çek Numarası Daha Önce Kaydedilmiş !" & vbNewLine & agelen & vbNewLine & vbNewLine & "Kayıt İşlemine Devam Edilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then
                Exit Sub
            End If
        End If


        ' Both save controls are disabled so the save cannot start twice; they are enabled again
        ' only when the master write fails.
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False

        If lbldurum.Text = "y" Then
            ' A new id is "CS" followed by the value from sidolustur.
            lblcsid.Text = "CS" & sidolustur()
            xceksnt_master(lblcsid.Text, cmbtur.Text, cmbbanka.Text, txtsube.Text, cmbhesap.Text, txtcekno.Text, txtkesideyer.Text, dtvade.Value.ToShortDateString, txtevraksahip.Text, txttutar.Text, cmbch.Text, lblchkod.Text, islemtarih, txtaciklama.Text, lbltakashesapno.Text, lblcirochkod.Text, kencekRP1, kentahRP2, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text)
            If int_cekkayit = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Daha fazla ayrıntı için kayıt loglarını inceleyebilirsiniz.", MsgBoxStyle.Exclamation, "Hata !")
                btnkaydet.Enabled = True
                cmm_kaydet.Enabled = True
            Else


                ' The customer posting depends on the status. For "Portföy", the amount goes in
                ' the sixth argument, the entry is labelled "Çekle Tahsilat" and the quantity is
                ' negated. For "Verilen Yeni", the amount goes in the fifth argument and the entry
                ' is labelled "Çekle Ödeme". A checked chk_tahch skips the posting in both cases.
                If cmbtur.Text = "Portföy" Then
                    If chk_tahch.Checked = False Then
                        xcarihrk(lblchkod.Text, islemtarih, txtcekno.Text, txtaciklama.Text, "0", txttutar.Text, "Çekle Tahsilat", "Plakasız", "CEK", lblcsid.Text, sidolustur(), "0", "0", dtvade.Value.ToShortDateString, "0", "0", cmbbanka.Text & " Çeki", "0", "0", "0", 1, 1, lblchgrpint.Text * 1, 0, cmbaktar.Text, yanmiktar * -1, yanbfiyat, "-", "0", "1", "-", "0", "1", cmbbanka.Text)
                    End If
                ElseIf cmbtur.Text = "Verilen Yeni" Then
                    If chk_tahch.Checked = False Then
                        xcarihrk(lblchkod.Text, islemtarih, txtcekno.Text, txtaciklama.Text, txttutar.Text, "0", "Çekle Ödeme", "Plakasız", "CEK", lblcsid.Text, sidolustur(), "0", "0", dtvade.Value.ToShortDateString, "0", "0", cmbbanka.Text & " Çeki", "0", "0", "0", 1, 1, lblchgrpint.Text * 1, 0, cmbaktar.Text, yanmiktar, yanbfiyat, "-", "0", "1", "-", "0", "1", cmbbanka.Text)
                    End If
                End If

                ' Adds the "Çek Girişi" history row with the amount in the fifteenth argument; the
                ' Karşılıksız entry puts its amount in the sixteenth instead.
                xceksnt_detay(lblcsid.Text, txtcekno.Text, islemtarih, "Çek Girişi", cmbch.Text, lblchkod.Text, cmbtur.Text, "-", "-", "-", "0", "-", "-", "-", txttutar.Text, "0", sidolustur, False, MDI1.lblstrCN.Text)

                ' The receipt prompt is offered only for new records; the edit path below does not
                ' call it.
                makbuzyazdir()


                tl_mesaj.Text = "Kayıt Başarılı !"
                MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
                lbldurum.Text = "-"
                belirle_vazgec()
                ' The list form is refreshed only when it is open.
                If frm_cksntliste.Visible Then frm_cksntliste.listeyukle()
            End If

        ElseIf lbldurum.Text = "d" Then

            ' Edit path. The master is first rewritten under the same lblcsid. Only when that
            ' succeeds are the earlier account entries and detail rows removed under the original
            ' customer code in lblilkchkod, and the master, which delete_cekdetayli removes with
            ' them, rewritten once more. This clears the old postings even if the customer was
            ' changed during the edit, and a failed rewrite leaves them in place.
            xceksnt_master(lblcsid.Text, cmbtur.Text, cmbbanka.Text, txtsube.Text, cmbhesap.Text, txtcekno.Text, txtkesideyer.Text, dtvade.Value.ToShortDateString, txtevraksahip.Text, txttutar.Text, cmbch.Text, lblchkod.Text, islemtarih, txtaciklama.Text, lbltakashesapno.Text, lblcirochkod.Text, kencekRP1, kentahRP2, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text)
            If int_cekkayit = 1 Then
                delete_chhrk_karsikod(lblcsid.Text, lblilkchkod.Text)
                delete_cekdetayli(lblcsid.Text, lblilkchkod.Text, txttutar.Text, False)
                System.Windows.Forms.Application.DoEvents()

                xceksnt_master(lblcsid.Text, cmbtur.Text, cmbbanka.Text, txtsube.Text, cmbhesap.Text, txtcekno.Text, txtkesideyer.Text, dtvade.Value.ToShortDateString, txtevraksahip.Text, txttutar.Text, cmbch.Text, lblchkod.Text, islemtarih, txtaciklama.Text, lbltakashesapno.Text, lblcirochkod.Text, kencekRP1, kentahRP2, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text)
            End If
            ' After the edit rewrite, int_cekkayit holds the result of the last master write. If
            ' the first rewrite failed, nothing was deleted and the save controls are enabled
            ' again.
            If int_cekkayit = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Daha fazla ayrıntı için kayıt loglarını inceleyebilirsiniz.", MsgBoxStyle.Exclamation, "Hata !")
                btnkaydet.Enabled = True
                cmm_kaydet.Enabled = True
            Else

                ' Recreates the customer posting and the entry history row, using the same rules
                ' as the new-record path, so that they replace the ones deleted above.
                If cmbtur.Text = "Portföy" Then
                    If chk_tahch.Checked = False Then
                        xcarihrk(lblchkod.Text, islemtarih, txtcekno.Text, txtaciklama.Text, "0", txttutar.Text, "Çekle Tahsilat", "Plakasız", "CEK", lblcsid.Text, sidolustur(), "0", "0", dtvade.Value.ToShortDateString, "0", "0", cmbbanka.Text & " Çeki", "0", "0", "0", 1, 1, lblchgrpint.Text * 1, 0, cmbaktar.Text, yanmiktar * -1, yanbfiyat, "-", "0", "1", "-", "0", "1", cmbbanka.Text)
                    End If
                ElseIf cmbtur.Text = "Verilen Yeni" Then
                    If chk_tahch.Checked = False Then
                        xcarihrk(lblchkod.Text, islemtarih, txtcekno.Text, txtaciklama.Text, txttutar.Text, "0", "Çekle Ödeme", "Plakasız", "CEK", lblcsid.Text, sidolustur(), "0", "0", dtvade.Value.ToShortDateString, "0", "0", cmbbanka.Text & " Çeki", "0", "0", "0", 1, 1, lblchgrpint.Text * 1, 0, cmbaktar.Text, yanmiktar, yanbfiyat, "-", "0", "1", "-", "0", "1", cmbbanka.Text)
                    End If
                End If

                xceksnt_detay(lblcsid.Text, txtcekno.Text, islemtarih, "Çek Girişi", cmbch.Text, lblchkod.Text, cmbtur.Text, "-", "-", "-", "0", "-", "-", "-", txttutar.Text, "0", sidolustur, False, MDI1.lblstrCN.Text)

                tl_mesaj.Text = "Kayıt Başarılı !"
                MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
                lbldurum.Text = "-"
                belirle_vazgec()
                If frm_cksntliste.Visible Then frm_cksntliste.listeyukle()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Offers a receipt only for the two states that post to the customer. The amount is converted
    ''' with "* 1" before it is passed through yaz, and the customer balance label goes with it.
    ''' </summary>
    Public Sub makbuzyazdir()
        If cmbtur.Text = "Portföy" Then
            ' DefaultButton2 makes No the default. The last argument is
            ' True for a collection receipt and False for a payment receipt.
            ans = MsgBox("Tahsilat Makbuzu Yazdırılsın mı..?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
            If ans = vbYes Then
                frm_report2.Show()
                frm_report2.rpr_cekdekont(lblcsid.Text, yaz(txttutar.Text * 1), lblchbakiye.Text, True)
            End If
        ElseIf cmbtur.Text = "Verilen Yeni" Then
            ans = MsgBox("Tediye Makbuzu Yazdırılsın mı..?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
            If ans = vbYes Then
                frm_report2.Show()
                frm_report2.rpr_cekdekont(lblcsid.Text, yaz(txttutar.Text * 1), lblchbakiye.Text, False)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Reloads the account numbers for the typed bank, but only when the bank text is longer than 1
    ''' character.
    ''' </summary>
    Private Sub cmbbanka_LostFocus(sender As System.Object, e As System.EventArgs) Handles cmbbanka.LostFocus
        If cmbbanka.Text <> "" Then
            If Len(cmbbanka.Text) > 1 Then
                cmbhesap.Items.Clear()
                cmb_yuklebnkhesapKOD(cmbhesap, cmbbanka.Text)
            End If
        End If
    End Sub
    Private Sub cmbch_LostFocus(sender As System.Object, e As System.EventArgs) Handles cmbch.LostFocus
        tl_mesaj.Text = "Evrak girişi devam ediyor.."
        If cmbch.Text <> "" Then
            ' Looking up the customer on leaving the combo is what fills lblchkod, which
            ' kayitislemler requires.
            bilgial_chk()
        End If
    End Sub
    ''' <summary>
    ''' Finds the customer by exact name and copies its code, formatted balance and group number
    ''' into the labels; if several rows share the name, the first one read is used. When no row
    ''' matches, or grpint is not numeric, the exception leaves "0" in all three labels.
    ''' </summary>
    Public Sub bilgial_chk()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_chmst where ch_ad = @ch_ad", conS)
            cmd2S.Parameters.AddWithValue("@ch_ad", cmbch.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblchkod.Text = dread2S.Item("ch_kod").ToString
            lblchbakiye.Text = paraformat(dread2S.Item("bakiyech").ToString, "2", True)
            lblchgrpint.Text = dread2S.Item("grpint").ToString * 1
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblchkod.Text = "0"
            lblchbakiye.Text = "0"
            lblchgrpint.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    Private Sub btnhardok_Click(sender As System.Object, e As System.EventArgs) Handles btnhardok.Click
        ' Lays the document panel exactly over the entry group, using the same position and size;
        ' btngerdon hides it again.
        GroupEvrak.Visible = True
        GroupEvrak.Left = GroupSet1.Left
        GroupEvrak.Top = GroupSet1.Top
        GroupEvrak.Width = GroupSet1.Width
        GroupEvrak.Height = GroupSet1.Height

    End Sub
    Private Sub btngerdon_Click(sender As System.Object, e As System.EventArgs) Handles btngerdon.Click
        GroupEvrak.Visible = False
    End Sub
    Private Sub cmbtur_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbtur.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Only "Portföy" and "Verilen Yeni" records can be deleted, and only in view mode. Other
    ''' states show a message instead.
    ''' </summary>
    Private Sub cmm_sil_Click(sender As System.Object, e As System.EventArgs) Handles cmm_sil.Click
        Select Case cmbtur.Text
            Case "Portföy", "Verilen Yeni"
                If lbldurum.Text = "g" Then
                    silmesorusor()
                End If
            Case Else
                MsgBox(cmbtur.Text & " Türündeki Çek Silinemez !")
        End Select
    End Sub
    ''' <summary>
    ''' Requires a loaded customer and a record id, each at least 2 characters long, and
    ''' confirmation. It then removes the account postings and the record under the original
    ''' customer code and closes the form.
    ''' </summary>
    Public Sub silmesorusor()
        If Len(lblchkod.Text) < 2 Or cmbch.Text = "" Then
            MsgBox("Çek Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Len(lblcsid.Text) < 2 Then
            MsgBox("Çek Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ans = MsgBox(dtvade.Value.ToShortDateString & " Vadeli ," & txtcekno.Text & " Nolu, " & cmbbanka.Text & " Çeki Silinsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then
            Exit Sub
        End If
        delete_chhrk_karsikod(lblcsid.Text, lblilkchkod.Text)
        delete_cekdetayli(lblcsid.Text, lblilkchkod.Text, txttutar.Text, True)

        If frm_cksntliste.Visible Then frm_cksntliste.listeyukle()

        Me.Close()

    End Sub
    ''' <summary>
    ''' The state-changing menus pass their operation to frm_cksn_islem as a number: 0 from this
    ''' menu, 1 from takas, 2 from takasta tahsil, 3 from ciro and 4 from ödeme. Each one also
    ''' passes the record's current fields.
    ''' </summary>
    Private Sub cmm_p_tahsil_Click(sender As System.Object, e As System.EventArgs) Handles cmm_p_tahsil.Click
        If Len(lblcsid.Text) < 2 Then
            MsgBox("Çek Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        frm_cksn_islem.Show()
        frm_cksn_islem.belirle(0, lblchkod.Text, cmbch.Text, txtcekno.Text, dtvade.Value.ToShortDateString, lblcsid.Text, txttutar.Text, lbltakashesapno.Text, cmbhesap.Text)

    End Sub
    Private Sub cmm_t_portgeri_Click(sender As System.Object, e As System.EventArgs) Handles cmm_t_portgeri.Click
        If Len(lblcsid.Text) < 2 Then
            MsgBox("Çek Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ans = MsgBox("Seçili Çek Portföye Geri Alınıyor.." & vbNewLine & "İşlemi Onaylıyor musunuz ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then
            Exit Sub
        End If

        ' For "Tahsil Edilen", the branch depends on the takas account field. A value shorter than
        ' 2 characters, such as the "0" default saved for an empty field, takes the direct
        ' reversal. A longer value reverses through takas and returns the cheque to "Takasta".
        If cmbtur.Text = "Tahsil Edilen" Then
            If Len(lbltakashesapno.Text) < 2 Then
                tahsilden_geri_alportfoy()
            Else
                taktahsilden_geri_alportfoy()
            End If
        ElseIf cmbtur.Text = "Takasta" Then
            takastan_geri_alportfoy()
        ElseIf cmbtur.Text = "Ciro Edilen" Then
            cirodan_geri_alportfoy()
        End If

    End Sub
    ''' <summary>
    ''' Removes the "Ciro" history row under the original customer, sets the status back to
    ''' "Portföy", records a cheque movement on the current customer, and then deletes the account
    ''' postings linked through lblcirochkod.
    ''' </summary>
    Public Sub cirodan_geri_alportfoy()

        delete_cekhareketi(lblcsid.Text, "Ciro", lblilkchkod.Text)
        puch_cek_tipiCROGERI(lblcsid.Text, "Portföy", lblchkod.Text)
        push_chk_cekislem(lblcsid.Text, "Cek", "0", txttutar.Text, lblchkod.Text)

        delete_chhrk_cirocek(lblcsid.Text, lblcirochkod.Text)

        If frm_cksntliste.Visible Then frm_cksntliste.listeyukle()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Removes the "Takas" history row and sets the status back to "Portföy"; no account or bank
    ''' rows are touched.
    ''' </summary>
    Public Sub takastan_geri_alportfoy()

        delete_cekhareketi(lblcsid.Text, "Takas", lblilkchkod.Text)
        puch_cek_tipiTKSGERI(lblcsid.Text, "Portföy", lblchkod.Text)

        If frm_cksntliste.Visible Then frm_cksntliste.listeyukle()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Removes the "T.Tahsilat" history row, records the customer movement, and deletes the bank
    ''' and ggislem rows for this id (the "*" argument). It then sets the status to "Takasta" rather
    ''' than to "Portföy".
    ''' </summary>
    Public Sub taktahsilden_geri_alportfoy()

        MsgBox("Çek Takastan Tahsil Edilmiş !" & vbNewLine & "Çek Tekrar Takasta Moduna Çevrilecek.", MsgBoxStyle.Information)
        delete_cekhareketi(lblcsid.Text, "T.Tahsilat", lblilkchkod.Text)
        push_chk_cekislem(lblcsid.Text, "Cek", "0", txttutar.Text, lblchkod.Text)
        delete_bnkhrkKarsiKOD(lblcsid.Text, "*")
        delete_ggislemkarsikod(lblcsid.Text, "*")
        puch_cek_tipi(lblcsid.Text, "Takasta", "0", txttutar.Text, lblchkod.Text)

        If frm_cksntliste.Visible Then frm_cksntliste.listeyukle()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Removes the "Tahsilat" history row, records the customer movement, deletes the cash rows
    ''' tagged "CEK" and the ggislem rows, and sets the status to "Portföy".
    ''' </summary>
    Public Sub tahsilden_geri_alportfoy()

        delete_cekhareketi(lblcsid.Text, "Tahsilat", lblilkchkod.Text)
        push_chk_cekislem(lblcsid.Text, "Cek", "0", txttutar.Text, lblchkod.Text)
        delete_kasaislemKarsiKod(lblcsid.Text, "CEK")
        delete_ggislemkarsikod(lblcsid.Text, "*")
        puch_cek_tipi(lblcsid.Text, "Portföy", "0", txttutar.Text, lblchkod.Text)

        If frm_cksntliste.Visible Then frm_cksntliste.listeyukle()
        Me.Close()

    End Sub
    Private Sub cmm_p_takas_Click(sender As System.Object, e As System.EventArgs) Handles cmm_p_takas.Click
        If Len(lblcsid.Text) < 2 Then
            MsgBox("Çek Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        frm_cksn_islem.Show()
        frm_cksn_islem.belirle(1, lblchkod.Text, cmbch.Text, txtcekno.Text, dtvade.Value.ToShortDateString, lblcsid.Text, txttutar.Text, lbltakashesapno.Text, cmbhesap.Text)

    End Sub
    Private Sub cmm_t_tahsil_Click(sender As System.Object, e As System.EventArgs) Handles cmm_t_tahsil.Click
        If Len(lblcsid.Text) < 2 Then
            MsgBox("Çek Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        frm_cksn_islem.Show()
        frm_cksn_islem.belirle(2, lblchkod.Text, cmbch.Text, txtcekno.Text, dtvade.Value.ToShortDateString, lblcsid.Text, txttutar.Text, lbltakashesapno.Text, cmbhesap.Text)
    End Sub
    Private Sub txttutar_TextChanged(sender As System.Object, e As System.EventArgs) Handles txttutar.TextChanged

    End Sub
    Private Sub btnyeni_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles btnyeni.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub cmm_p_ciro_Click(sender As System.Object, e As System.EventArgs) Handles cmm_p_ciro.Click
        If Len(lblcsid.Text) < 2 Then
            MsgBox("Çek Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        frm_cksn_islem.Show()
        frm_cksn_islem.belirle(3, lblchkod.Text, cmbch.Text, txtcekno.Text, dtvade.Value.ToShortDateString, lblcsid.Text, txttutar.Text, lbltakashesapno.Text, cmbhesap.Text)

    End Sub
    Private Sub cmm_p_karsiliksiz_Click(sender As System.Object, e As System.EventArgs) Handles cmm_p_karsiliksiz.Click
        If Len(lblcsid.Text) < 2 Then
            MsgBox("Çek Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The confirmation warns that marking a cheque "Karşılıksız" cannot be undone; this form
        ' offers no action for that status.
        ans = MsgBox("Bu çek, Karşılıksız Olarak İşaretlenecek." & vbNewLine & "Bu İşlem Geri Alınamaz, Devam Edilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then
            Exit Sub
        End If

        karsiliksizislemi()
        ' The history row takes the current time, cut to 16 characters, with the amount in the
        ' sixteenth argument.
        xceksnt_detay(lblcsid.Text, txtcekno.Text, Now.ToString.Substring(0, 16), "Karşılıksız", cmbch.Text, lblchkod.Text, "Karşılıksız İşlemi.", "-", "0", "-", "0", "-", "-", "-", "0", txttutar.Text, sidolustur, False, MDI1.lblstrCN.Text)

        If frm_cksntliste.Visible Then frm_cksntliste.listeyukle()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Posts the returned amount to the customer with the amount in the fifth argument and a new
    ''' document number from belgenoolustur, then sets the status to "Karşılıksız".
    ''' </summary>
    Public Sub karsiliksizislemi()
        xcarihrk(lblchkod.Text, Now.ToString.Substring(0, 16), belgenoolustur(), "Karşılıksız Çek : " & txtcekno.Text, txttutar.Text, "0", "Karşılıksız Çek", "Plakasız", "CEK", lblcsid.Text, sidolustur(), "0", "0", dtvade.Value.ToShortDateString, "0", "0", cmbbanka.Text & " Çeki", "0", "0", "0", 0, 0, 0, 0, "Nakit", txttutar.Text, "1", "-", "0", "1", "-", "0", "1", cmbch.Text)
        puch_cek_tipiCROGERI(lblcsid.Text, "Karşılıksız", lblchkod.Text)
    End Sub
    Private Sub cmm_v_odeme_Click(sender As System.Object, e As System.EventArgs) Handles cmm_v_odeme.Click
        If Len(lblcsid.Text) < 2 Then
            MsgBox("Çek Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        frm_cksn_islem.Show()
        frm_cksn_islem.belirle(4, lblchkod.Text, cmbch.Text, txtcekno.Text, dtvade.Value.ToShortDateString, lblcsid.Text, txttutar.Text, lbltakashesapno.Text, cmbhesap.Text)
    End Sub
    Private Sub cmm_v_cekogeri_Click(sender As System.Object, e As System.EventArgs) Handles cmm_v_cekogeri.Click
        If Len(lblcsid.Text) < 2 Then
            MsgBox("Çek Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Reverses a paid given cheque. It removes the "Ödeme" history row, records the customer
        ' movement, sets the status to "Verilen Yeni", and deletes the bank and cash rows for this
        ' id.
        ans = MsgBox("Seçili Ödenmiş Evrak, Verilen Yeni olarak işaretlenecek." & vbNewLine & "Ödeme Bilgileri Geri Alınacak.İşlemi Onaylıyor musunuz ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then
            Exit Sub
        End If

        delete_cekhareketi(lblcsid.Text, "Ödeme", lblilkchkod.Text)
        push_chk_cekislem(lblcsid.Text, "Cek", "0", txttutar.Text, lblchkod.Text)
        puch_cek_tipiCROGERI(lblcsid.Text, "Verilen Yeni", lblchkod.Text)


        delete_bnkhrkKarsiKOD(lblcsid.Text, "*")
        delete_kasaislemKarsiKod(lblcsid.Text, "CEK")
        If frm_cksntliste.Visible Then frm_cksntliste.listeyukle()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Editing follows the same rules as delete: only "Portföy" or "Verilen Yeni", and only in view
    ''' mode.
    ''' </summary>
    Private Sub cmm_duzelt_Click(sender As System.Object, e As System.EventArgs) Handles cmm_duzelt.Click
        Select Case cmbtur.Text
            Case "Portföy", "Verilen Yeni"
                If lbldurum.Text = "g" Then
                    duzeltme_mod()
                End If

            Case Else
                MsgBox("Çek Durumu Bilgi Düzeltme İçin Uygun Değil !", MsgBoxStyle.Exclamation)
        End Select
    End Sub
    ''' <summary>
    ''' Unlocks the fields for editing but keeps the kind and status locked, because the edit path
    ''' rewrites the same id with the same posting rules. "d" sends kayitislemler down the rewrite
    ''' branch.
    ''' </summary>
    Public Sub duzeltme_mod()
        GroupSet1.Enabled = True
        cmbceksenet.Enabled = False
        cmbtur.Enabled = False
        btnyeni.Enabled = False
        cmm_yeni.Enabled = False
        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        cmmuygula.Enabled = False
        cmm_duzelt.Enabled = False
        cmm_sil.Enabled = False
        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True
        lbldurum.Text = "d"
        Try
            cmbbanka.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnxc1_Click(sender As System.Object, e As System.EventArgs) Handles btnxc1.Click
        ' Opens the same customer search as pressing F7 in cmbch.
        frm_aracari.Show()
        frm_aracari.belirle("CSNGRS")
    End Sub
    Private Sub cmbch_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbch.SelectedIndexChanged

    End Sub

End Class
