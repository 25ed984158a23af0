Public Class frm_povardkkt
    ''' <summary>
    ''' Index of the next row that kktislemdoldur adds. It is reset to 0 after the list is cleared,
    ''' so Items(ingCount) is always the row just added.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' Holds the islemtur of the reader row being read. It decides whether that row is listed at
    ''' all.
    ''' </summary>
    Dim ageislemtur As String       'O Andaki İşlem Türü
    ''' <summary>
    ''' Running totals kept as strings. listehesapla turns them into numbers with "* 1" on each
    ''' addition and formats them only at the end.
    ''' </summary>
    Dim topkkttah As String
    Dim topgunson As String
    '

    '------------gelenler
    Dim gelstokkod As String
    Dim gelstokbrf As String
    Dim gelstokmik As String
    ''' <summary>
    ''' Type written by satirekle: "KKT Satışlar" for the special card-sales entry, "C/H
    ''' KKT.Tahsilat" otherwise. listehesapla reads the same text from column 16.
    ''' </summary>
    Dim islemturux As String
    Dim gelenbelgeno As String
    ''' <summary>
    ''' Due date of a new row: the dttarih value plus lblvade days. For example, with lblvade = 30
    ''' it lands thirty days after the chosen date.
    ''' </summary>
    Dim islemvade As Date
    '-------------
    Private Sub frm_povardkkt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fixed size in pixels, set every time the form loads.
        Me.Width = 1080   '--------
        Me.Height = 692    '----------
        'cmbaktar
        cmbaktar.Items.Clear()
        ' "Nakit" is added first so that SelectedIndex = 0 selects it. The same text is the
        ' fallback value used in kktislemdoldur and satirekle.
        cmbaktar.Items.Add("Nakit")
        cmb_yukleakrstokKOD(cmbaktar)
        cmbaktar.SelectedIndex = 0
        'cmbpos - yükle
        cmb_yuklebnkPOShesap(cmbpos)
    End Sub

    Private Sub btnkapat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles btnkapat.KeyPress
        If e.KeyChar = ChrW(27) Then : e.Handled = True : Me.Close() : End If  'ESC
    End Sub
    ''' <summary>
    ''' Entry point for filling the form: it stores the shift id, ada, status and open date in
    ''' labels, loads the existing rows and totals, then fills the personnel and account combos.
    ''' Call it after the form is shown, because the query key is built from lblada and lblvrdid.
    ''' </summary>
    Public Sub belirle(ByVal vrd_id As String, ByVal ada_ As String, ByVal vrddurum_ As String, ByVal acl_tarih As String)
        lblvrdid.Text = vrd_id
        lblada.Text = ada_
        lblvrddurum.Text = vrddurum_
        lblvrdtarih.Text = acl_tarih
        kktislemdoldur()
        If lv1.Items.Count > 0 Then : listehesapla() : End If
        cmb_yuklevrdPersonel(cmbpers, lblvrdid.Text)
        '----------------
        cmbch.Items.Clear()
        cmbch.Items.Add("* * Kredi Kartlı Satışlar")
        cmb_yuklechkmst(cmbch)
        '---------------
        If vrddurum_.Substring(0, 1) = "A" Then
            Panel4.BackColor = System.Drawing.Color.Green
            Me.GroupIS.Enabled = True
            ' Focusing can fail while the form is not yet visible, so the error is swallowed.
            Try : cmbpers.Focus() : Catch es As Exception : End Try
        Else
            Panel4.BackColor = System.Drawing.Color.Red
            Me.GroupIS.Enabled = False
            Me.cmkaismenu.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds lv1 from tbl_pvrdtah for the current branch and the key lblada &amp; lblvrdid. Only
    ''' the two card transaction types are kept. Each row gets 17 columns: 0 prskod, 1 prsad, 2
    ''' poskod, 3 card type, 4 date, 5 chkod, 6 chad, 7 belgeno, 8 amount, 9 flag, 10 pos account,
    ''' 11 commission, 12 due date, 13 to 15 hidden, 16 type.
    ''' </summary>
    Public Sub kktislemdoldur()
        lv1.Items.Clear()
        ingCount = 0
        'sql
        sqlex = "SELECT *  From tbl_pvrdtah where sbid =" & CInt(My.Forms.MDI1.lb_sube.Text * 1) &
                    " and pvradaid =@pvradaid order by prskod,islemtur"
        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            ' The key is the plain concatenation of ada and shift id. push_vrd_kktler and
            ' delete_pv_kktsil_giris use the same concatenation.
            cmd2.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                ageislemtur = dread2("islemtur").ToString
                If ageislemtur = "KKT Satışlar" Or ageislemtur = "C/H KKT.Tahsilat" Then
                    lv1.Items.Add(dread2("prskod").ToString, 0)
                    lv1.Items(ingCount).SubItems.Add(dread2("prsad").ToString)
                    lv1.Items(ingCount).SubItems.Add(dread2("poskod").ToString)
                    lv1.Items(ingCount).SubItems.Add(dread2("karttipi").ToString)
                    ' Keeps only the first ten characters of the stored date text, dropping any
                    ' time part.
                    lv1.Items(ingCount).SubItems.Add(dread2("guncelgun").ToString.Substring(0, 10))
                    lv1.Items(ingCount).SubItems.Add(dread2("chkod").ToString)
                    lv1.Items(ingCount).SubItems.Add(dread2("chad").ToString)
                    lv1.Items(ingCount).SubItems.Add(dread2("belgeno").ToString)
                    lv1.Items(ingCount).SubItems.Add(paraformat(dread2("tutar").ToString, "2", True))
                    lv1.Items(ingCount).SubItems.Add("E")
                    lv1.Items(ingCount).SubItems.Add(dread2("poshesapno").ToString)
                    lv1.Items(ingCount).SubItems.Add(dread2("satkom").ToString)
                    lv1.Items(ingCount).SubItems.Add(dread2("posvade").ToString.Substring(0, 10))
                    '-----------------
                    gelstokkod = dread2("hvlhesap").ToString
                    ' A code shorter than two characters, including an empty one, is treated as
                    ' cash and shown as "Nakit".
                    If Len(gelstokkod) < 2 Then : gelstokkod = "Nakit" : End If
                    gelstokbrf = dread2("cekksdyr").ToString
                    mm = rakamkontrol(gelstokbrf, False)
                    ' When rakamkontrol returns 0 for the stored price, the price falls back to 1.
                    If mm = 0 Then : gelstokbrf = "1" : End If
                    gelstokmik = dread2("cekshb").ToString
                    mm = rakamkontrol(gelstokmik, False)
                    ' With no usable quantity, the amount itself becomes the quantity. At a price
                    ' of 1 this matches what satirekle stores for cash.
                    If mm = 0 Then : gelstokmik = dread2("tutar").ToString : End If
                    '---------
                    lv1.Items(ingCount).SubItems.Add(gelstokkod)
                    lv1.Items(ingCount).SubItems.Add(paraformat(gelstokbrf, "2", True))
                    lv1.Items(ingCount).SubItems.Add(paraformat(gelstokmik, "2", False))
                    '
                    lv1.Items(ingCount).SubItems.Add(dread2("islemtur").ToString)
                    ' Collection rows are tinted so they stand apart from plain card sales.
                    If ageislemtur = "C/H KKT.Tahsilat" Then : lv1.Items(ingCount).BackColor = Color.LavenderBlush : End If
                    '
                    ingCount = ingCount + 1
                End If
            Loop
            ' The reader is closed on both paths, because the shared connection cannot run the
            ' next command while a reader is still open on it.
            dread2.Close() : cmd2.Dispose()
        Catch ex As Exception
            dread2.Close() : cmd2.Dispose()
        End Try
        ' The count shown includes only the filtered rows, not every row the query returned.
        tl_mesaj.Text = lv1.Items.Count & " İşlem Listelendi."
    End Sub
    ''' <summary>
    ''' Sums column 8 by the type in column 16: "KKT Satışlar" goes to topgunson, "C/H KKT.Tahsilat"
    ''' to topkkttah, and other types are ignored. Example: rows of 100 (sale) and 50 (collection)
    ''' give 100 and 50.
    ''' </summary>
    Public Sub listehesapla()
        If lv1.Items.Count = 0 Then
            ' With an empty list the labels are set to "0" directly and no formatting is applied.
            lbltopkkttah.Text = "0" : lbltopgunson.Text = "0" : Exit Sub
        End If
        topkkttah = "0"
        topgunson = "0"
        For lie = 0 To lv1.Items.Count - 1
            If lv1.Items(lie).SubItems(16).Text = "KKT Satışlar" Then   'kkt satış
                topgunson = topgunson * 1 + lv1.Items(lie).SubItems(8).Text * 1
            ElseIf lv1.Items(lie).SubItems(16).Text = "C/H KKT.Tahsilat" Then 'chkkttah.
                topkkttah = topkkttah * 1 + lv1.Items(lie).SubItems(8).Text * 1
            End If
        Next lie
        '
        lbltopgunson.Text = paraformat(topgunson, "2", True)
        lbltopkkttah.Text = paraformat(topkkttah, "2", True)
    End Sub
    ''' <summary>
    ''' Pressing Enter walks the entry chain cmbpers → cmbpos → cmbkarttip → dttarih → cmbch →
    ''' txttutar → cmbaktar, and the last Enter calls satirekle. The LostFocus handlers along the
    ''' way load the codes and rates that satirekle checks.
    ''' </summary>
    Private Sub cmbpers_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbpers.KeyPress
        If e.KeyChar = Chr(13) Then : e.Handled = True : Me.cmbpos.Focus() : End If
    End Sub

    Private Sub cmbpos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbpos.KeyPress
        If e.KeyChar = Chr(13) Then : e.Handled = True : Me.cmbkarttip.Focus() : End If
    End Sub

    Private Sub cmbkarttip_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbkarttip.KeyPress
        If e.KeyChar = Chr(13) Then : e.Handled = True : Me.dttarih.Focus() : End If
    End Sub

    Private Sub dttarih_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dttarih.KeyPress
        If e.KeyChar = Chr(13) Then : e.Handled = True : Me.cmbch.Focus() : End If
    End Sub

    Private Sub cmbch_GotFocus(sender As Object, e As EventArgs) Handles cmbch.GotFocus
        tl_mesaj.Text = "F7 > Cari Bul / Ekle"
    End Sub

    Private Sub cmbch_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbch.KeyDown
        ' F7 opens the account search form with the "PVRKKTH" caller tag.
        If e.KeyCode = Keys.F7 Then : frm_aracari.Show() : Call frm_aracari.belirle("PVRKKTH") : End If
    End Sub

    Private Sub cmbch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbch.KeyPress
        If e.KeyChar = Chr(13) Then : e.Handled = True : txttutar.Focus() : End If
    End Sub

    ''' <summary>
    ''' Enter is handled first and moves focus. After that, only digits, backspace (8) and the comma
    ''' decimal mark reach the box.
    ''' </summary>
    Private Sub txttutar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = Chr(13) Then : e.Handled = True : cmbaktar.Focus() : End If
        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> Chr(8) Then
                If e.KeyChar <> "," Then : e.Handled = True : End If
            End If
        End If
    End Sub

    Private Sub cmbaktar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbaktar.KeyPress
        If e.KeyChar = Chr(13) Then : e.Handled = True : satirekle() : End If
    End Sub

    Private Sub btnekle_Click(sender As Object, e As EventArgs) Handles btnekle.Click
        satirekle()
    End Sub
    ''' <summary>
    ''' Checks the inputs, computes commission and hidden values, saves through save_vrd_tahsilat,
    ''' and appends the row only if the save succeeded. btnekle doubles as a lock: it is disabled
    ''' during the save, and the guard here stops Enter from starting a second save.
    ''' </summary>
    Public Sub satirekle()
        If Not btnekle.Enabled Then Exit Sub
        ' lblhesapkod must be at least two characters long, so the "0" that hesappbilgial writes
        ' on a failed lookup is rejected here.
        If Len(lblhesapkod.Text) < 2 Or cmbpos.Text = "" Or cmbkarttip.Text = "" Then
            MsgBox("Pos Seçimi !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        islemvade = dttarih.Value.AddDays(lblvade.Text * 1)
        If Len(lblchkod1.Text) < 2 Or cmbch.Text = "" Then
            MsgBox("C/H Seçimi !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        mm = rakamkontrol(txttutar.Text, False)
        If mm = 0 Then : txttutar.Text = "0" : End If
        ' Non-numeric text is first turned into "0", so both an empty entry and a zero amount end
        ' with this message.
        If txttutar.Text * 1 = 0 Then : MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation) : Exit Sub : End If
        mm = rakamkontrol(lblkomyuzde.Text, False)
        If mm = "0" Then : lblkomyuzde.Text = "0" : End If
        ' Commission is amount / 100 × percent. For example, 200 at 2.5 gives 5.
        lblsatirkomtutar.Text = ((txttutar.Text * 1) / 100) * lblkomyuzde.Text * 1   '------hesaplama
        '------------------
        If cmbch.Text = "* * Kredi Kartlı Satışlar" Then
            ' The card-sales entry always counts as cash: price 1 and quantity equal to the
            ' amount.
            cmbaktar.Text = "Nakit" : yanbfiyat = "1" : yanmiktar = txttutar.Text     '------toplam günsonuna gidecek değerler
        Else   '-------------
            If cmbaktar.Text = "Nakit" Then
                yanbfiyat = "1" : yanmiktar = txttutar.Text
            Else
                ' For a non-cash item, quantity = amount / unit price, rounded to three decimals.
                ' Example: 300 at price 25 gives 12.000. A price that is not numeric falls back to
                ' 1.
                yanbfiyat = get_akrstok_fiyat1(cmbaktar.Text)
                mm = rakamkontrol(yanbfiyat, False)
                If mm = "0" Then : yanbfiyat = "1" : End If
                yanmiktar = (txttutar.Text * 1) / yanbfiyat
                yanmiktar = paraformat(yanmiktar, "3", True)
            End If
        End If
        '------------------
        lblprskod.Text = get_PRSkod_addan(cmbpers.Text)
        '--------------------------------
        If cmbch.Text = "* * Kredi Kartlı Satışlar" Then
            islemturux = "KKT Satışlar"
        Else
            islemturux = "C/H KKT.Tahsilat"
        End If
        '-------------------------------- -----------------------KAYIT --------- KAYIT.........
        btnekle.Enabled = False
        ' Cleared before saving. If it is still 0 after save_vrd_tahsilat, the save is treated as
        ' failed and the button is re-enabled.
        int_chhrkkayit1 = 0
        '-------------------------
        gelenbelgeno = belgenoolustur()
        save_vrd_tahsilat(lblvrdid.Text, lblada.Text, lblprskod.Text, cmbpers.Text, lblchkod1.Text, cmbch.Text, islemturux, gelenbelgeno, txttutar.Text, islemturux, dttarih.Value.ToShortDateString, lblhesapkod.Text, lblhesapkod.Text, islemvade.ToShortDateString, lblsatirkomtutar.Text, "0", cmbkarttip.Text, "0", Date.Today.ToShortDateString, cmbaktar.Text, yanbfiyat, Date.Today.ToShortDateString, yanmiktar)
        '------
        If int_chhrkkayit1 = 0 Then
            btnekle.Enabled = True : MsgBox("Kayıt Başarısız !" & vbNewLine & My.Forms.MDI1.lblerr.Text, MsgBoxStyle.Exclamation) : Exit Sub
        End If
        '----------------------------------------------------------------------------------------
        lv1.Items.Add(lblprskod.Text, 0)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbpers.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblhesapkod.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbkarttip.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(dttarih.Value.ToShortDateString)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblchkod1.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbch.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(gelenbelgeno)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(paraformat(txttutar.Text * 1, "2", True))
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("E")
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblhesapkod.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblsatirkomtutar.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(islemvade.ToShortDateString)

        '---------bunlar gizli
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbaktar.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(yanbfiyat)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(yanmiktar)

        lv1.Items(lv1.Items.Count - 1).SubItems.Add(islemturux)
        ' Lets the list repaint before the totals are recalculated.
        Application.DoEvents()

        listehesapla()


        ' Resets the per-row inputs. cmbch keeps its text, but lblchkod1 is emptied, so it is
        ' filled again only when cmbch next loses focus. lblvade and lblkomyuzde go back to 0
        ' until a card type is looked up again.
        Try
            lblchkod1.Text = ""
            lblchbakiye1.Text = ""

            lblhesapkod.Text = ""

            txttutar.Text = ""
            lblvade.Text = "0"
            lblkomyuzde.Text = "0"
            lblsatirkomtutar.Text = "0"

            btnekle.Enabled = True

            cmbpos.Focus()
        Catch es As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the account by its display name. If no row matches, Read returns False, the field
    ''' access throws, and the catch sets both labels to "0".
    ''' </summary>
    Public Sub bilgial_chk()
        '-------------
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_chmst where ch_ad =@chad", conS)
            cmd2S.Parameters.AddWithValue("@chad", cmbch.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblchkod1.Text = dread2S("ch_kod").ToString() : lblchbakiye1.Text = paraformat(dread2S("bakiyech").ToString, "2", True)
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            lblchkod1.Text = "0" : lblchbakiye1.Text = "0"
            dread2S.Close() : cmd2S.Dispose()
        End Try
        '-------------------
        tl_mesaj.Text = cmbch.Text
        ' Names longer than 20 characters are cut to 20 before the balance is appended. A
        ' 25-character name shows its first 20 characters, then ".. Bakiye : ".
        If Len(tl_mesaj.Text) > 20 Then : tl_mesaj.Text = tl_mesaj.Text.Substring(0, 20) : End If
        tl_mesaj.Text = tl_mesaj.Text & ".. Bakiye : " & lblchbakiye1.Text & " TL"
    End Sub

    Private Sub cmbch_LostFocus(sender As Object, e As EventArgs) Handles cmbch.LostFocus
        tl_mesaj.Text = "Giriş Devam Ediyor.."
        If cmbch.Text = "" Then : Else
            If cmbch.Text = "* * Kredi Kartlı Satışlar" Then
                ' The special card-sales entry has no account record. "**" stands in as a code
                ' that still passes the two-character check in satirekle.
                lblchkod1.Text = "**" : lblchbakiye1.Text = "0"
            Else
                bilgial_chk()
            End If
        End If
    End Sub

    Private Sub cmbpos_LostFocus(sender As Object, e As EventArgs) Handles cmbpos.LostFocus
        ' The account code is looked up only for a non-empty POS name. Card types are reloaded
        ' only when a code came back.
        If cmbpos.Text = "" Then : Exit Sub : End If
        hesappbilgial()
        If Len(lblhesapkod.Text) > 0 Then
            cmbkarttip.Items.Clear()
            cmb_yuklebnkPOSKriter(cmbkarttip, lblhesapkod.Text)
        End If
    End Sub
    ''' <summary>
    ''' Sets lblhesapkod from tbl_bnkhsp by account name, or to "0" when the lookup fails.
    ''' </summary>
    Public Sub hesappbilgial()
        '--------------
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_bnkhsp where hsp_ad =@hspad", conS)
            cmd2S.Parameters.AddWithValue("@hspad", cmbpos.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblhesapkod.Text = dread2S("hsp_kod").ToString()
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            lblhesapkod.Text = "0"
            dread2S.Close() : cmd2S.Dispose()
        End Try
        '------------
    End Sub
    Private Sub cmbkarttip_LostFocus(sender As Object, e As EventArgs) Handles cmbkarttip.LostFocus
        ' Skipped when no card type is chosen or the POS lookup failed ("0"), leaving the current
        ' vade and commission unchanged.
        If cmbkarttip.Text = "" Or lblhesapkod.Text = "0" Then : Exit Sub : End If
        POSkriterbilgial()
    End Sub
    ''' <summary>
    ''' Reads the day count and commission percent for the POS and card type pair. Both become "0"
    ''' when there is no match.
    ''' </summary>
    Public Sub POSkriterbilgial()
        '---------------
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_bnkposdkrt where poskod =@poskod and kriter =@kriter", conS)
            cmd2S.Parameters.AddWithValue("@poskod", lblhesapkod.Text)
            cmd2S.Parameters.AddWithValue("@kriter", cmbkarttip.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblvade.Text = dread2S("vade").ToString() : lblkomyuzde.Text = dread2S("satkom").ToString
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            lblvade.Text = "0" : lblkomyuzde.Text = "0"
            dread2S.Close() : cmd2S.Dispose()
        End Try
        '------------
    End Sub

    Private Sub cmbch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbch.SelectedIndexChanged

    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        kapanisislem()
    End Sub

    Private Sub cmm_kaykapat_Click(sender As Object, e As EventArgs) Handles cmm_kaykapat.Click
        kapanisislem()
    End Sub
    ''' <summary>
    ''' Only an open shift ("A") pushes the two totals under the ada &amp; shift id key; an empty
    ''' list sends zeros. The open frm_povardislem is refreshed, then the form closes in every case.
    ''' </summary>
    Public Sub kapanisislem()
        If lblvrddurum.Text.Substring(0, 1) = "A" Then
            If lv1.Items.Count > 0 Then
                ' The totals are sent as the formatted label texts that listehesapla produced.
                push_vrd_kktler(lblada.Text & lblvrdid.Text, lbltopkkttah.Text, lbltopgunson.Text)
            ElseIf lv1.Items.Count = 0 Then
                push_vrd_kktler(lblada.Text & lblvrdid.Text, "0", "0")
            End If
            If My.Forms.frm_povardislem.Visible = True Then : Call My.Forms.frm_povardislem.belirle(lblvrdid.Text, lblada.Text) : End If
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Saves again every row whose column 9 is "Y", mapping the columns back into the
    ''' save_vrd_tahsilat argument order. The progress bar runs from 0 up to count - 1.
    ''' </summary>
    Public Sub kktbilgileri_kaydet()
        If lv1.Items.Count = 0 Then : Exit Sub : End If
        tbar1.Maximum = lv1.Items.Count
        For lin = 0 To lv1.Items.Count - 1
            tbar1.Value = lin
            With lv1.Items(lin)
                If .SubItems(9).Text = "Y" Then : save_vrd_tahsilat(lblvrdid.Text, lblada.Text, .Text, .SubItems(1).Text, .SubItems(5).Text, .SubItems(6).Text, .SubItems(16).Text, .SubItems(7).Text, .SubItems(8).Text, .SubItems(16).Text, .SubItems(4).Text, .SubItems(10).Text, .SubItems(10).Text, .SubItems(12).Text, .SubItems(11).Text, "0", .SubItems(3).Text, "0", Date.Today.ToShortDateString, .SubItems(13).Text, .SubItems(14).Text, Date.Today.ToShortDateString, .SubItems(15).Text) : End If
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
    ''' Removes the selected row. A closed shift ("K") and an empty selection are refused, and the
    ''' user must confirm. The database delete is keyed by shift key, prskod, chkod, poskod and
    ''' belgeno; the row and totals are updated only after it.
    ''' </summary>
    Public Sub secsatsil()
        If lv1.Items.Count = 0 Then : Exit Sub : End If
        If lblvrddurum.Text.Substring(0, 1) = "K" Then : MsgBox("Vardiya Kapalı !", MsgBoxStyle.Exclamation) : Exit Sub : End If
        mm = 0 : Call satsecildimi() : If mm = 0 Then : Exit Sub : End If
        ans = MsgBox("Giriş Silinsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then : Exit Sub : End If
        delete_pv_kktsil_giris(lblada.Text & lblvrdid.Text, lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(5).Text, lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(7).Text)
        lv1.Items.Remove(lv1.SelectedItems.Item(0))
        listehesapla()
    End Sub
    ''' <summary>
    ''' Sets mm to 1 when an item is selected. Reading SelectedItems(0) with nothing selected
    ''' throws, and the catch sets mm to 0.
    ''' </summary>
    Public Sub satsecildimi()
        Try
            kk = lv1.SelectedItems(0).Text : mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub btnxc1_Click(sender As Object, e As EventArgs) Handles btnxc1.Click
        ' Opens the same account search as F7 in cmbch.
        frm_aracari.Show() : Call frm_aracari.belirle("PVRKKTH")
    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged

    End Sub

End Class
