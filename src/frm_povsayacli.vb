''' <summary>
''' Lets a user enter or import end-of-shift meter readings for the shift passed to belirle, and
''' saves them when the form closes. belirle fills the meter list lv1 and the staff list lvprs for a
''' key made by joining the ada and shift id. The entry boxes edit one lv1 row at a time, and the
''' text index in lblseindex tracks which row. The automation panel reads a fixed-width text file
''' into lvilk and parses it by the device type loaded in otomobilgioku; it then adds the file's
''' litres onto lv1, totals each staff member's sales and can write receipt records. lv1 columns are
''' positional: 2 pompa, 3 tabanca, 4 type, 8 unit price, 9 Endeks-1, 10 Endeks-2, 11 aktarma, 12
''' quantity, 13 amount, 15 discount, 16 net.
''' </summary>
Public Class frm_povsayacli
    ''' <summary>
    ''' Counter used as the index of the row just added while lv1 or lvprs is refilled; both fills
    ''' clear their list first, so the counter and the item index stay equal.
    ''' </summary>
    Dim ingCount As Decimal
    Dim intCount As Decimal
    ''' <summary>
    ''' Index counter for lvilk rows during dosyatara; it counts only the lines kept, and matches
    ''' the item index because lvilk is cleared before each read.
    ''' </summary>
    Dim inotocount As Decimal
    ''' <summary>
    ''' Tabanca number from an import row as text, forced to "0" when it isn't numeric, so it can't
    ''' match any meter.
    ''' </summary>
    Dim GLL_TABANCA As String
    Dim aramiktar As String
    ''' <summary>
    ''' Running totals of amount, discount and quantity in listehesapla, kept as text and converted
    ''' with * 1 on each step.
    ''' </summary>
    Dim d_toplamsat As String
    Dim d_iskonto As String
    Dim d_satmiktar As String
    Dim strLine As String
    Dim ogenlitre As String
    Dim ogentutar As String
    ''' <summary>
    ''' Index of the first lvilk row that the analysis and transfer loops read, kept as text; it is
    ''' set to "1" when a file is accepted, so the first kept line is skipped.
    ''' </summary>
    Dim OTOOKUBASLA As String
    Dim nsatir As String
    ''' <summary>
    ''' Fields cut from one import line by a parser: they are trimmed, then litre, price and amount
    ''' are scaled and formatted before being written back into lvilk.
    ''' </summary>
    Dim jtarih As String
    Dim jlitre As String
    Dim jtabanca As String
    Dim jchkod As String
    Dim jfiyat As String
    Dim olfisid As String
    Dim jchad As String
    Dim jcpu As String
    Dim jplaka As String
    Dim jfisno As String
    Dim jyakit As String
    Dim jtutar As String
    ''' <summary>
    ''' Account codes, document number and the product, quantity and price values handed to the
    ''' receipt saves in ttslerkaydet.
    ''' </summary>
    Dim gelenchkod As String
    Dim gelenchkod1 As String
    Dim otobelgeno As String
    Dim gelkod1 As String
    Dim gelkod2 As String
    Dim gelkod3 As String
    Dim gelmik1 As String
    Dim gelmik2 As String
    Dim gelmik3 As String
    Dim gelbrf1 As String
    Dim gelbrf2 As String
    Dim gelbrf3 As String
    ''' <summary>
    ''' Command and reader for the automation-settings table, which otomobilgioku reads through
    ''' conAC.
    ''' </summary>
    Dim CmdAc2 As OleDb.OleDbCommand
    Dim DreadAC2 As OleDb.OleDbDataReader
    ''' <summary>
    ''' Reader for the import file in dosyatara; it is a field so that the Catch can still try to
    ''' close it.
    ''' </summary>
    Dim objStreamReader As System.IO.StreamReader

    ''' <summary>
    ''' Fixes the form size, hides the automation panel until btnotomas opens it, and loads the
    ''' firm's automation settings.
    ''' </summary>
    Private Sub frm_povsayacli_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Height = 692
        Me.Width = 1024
        GroupOto.Visible = False
        '-
        otomobilgioku()
    End Sub
    ''' <summary>
    ''' Reads the automation-settings row for the firm in MDI1.Labelfirmakul into hidden labels:
    ''' device type, file path, the price-from-file flag, the divisors for price, amount and litres,
    ''' and the fallback account code for receipts.
    ''' </summary>
    Sub otomobilgioku()
        Try
            ' ? is a positional OleDb placeholder, so the order of the Parameters calls is what
            ' binds the value, not the name.
            CmdAc2 = New OleDb.OleDbCommand("Select * From TBL_OTMTAN where fids = ?", conAC)
            CmdAc2.Parameters.AddWithValue("@fids", MDI1.Labelfirmakul.Text)
            DreadAC2 = CmdAc2.ExecuteReader()
            ' With no matching row for the firm, reading a field throws and the Catch applies its
            ' fallbacks.
            DreadAC2.Read()
            Labelotip.Text = DreadAC2("OTOTIP").ToString
            Labelotoyol.Text = DreadAC2("VRDSRC").ToString
            Labelakfiyat.Text = DreadAC2("AKTFYT").ToString
            ' Multiplying by 1 forces a numeric conversion, so a divisor that isn't a number fails
            ' here into the Catch rather than later during parsing.
            Labelcrpbfiyat.Text = DreadAC2("CRPBFY").ToString * 1
            Labelcrptutar.Text = DreadAC2("CRPTTR").ToString * 1
            Labelcrplitre.Text = DreadAC2("CRPLTR").ToString * 1
            lblttskod.Text = DreadAC2("TTSCHK").ToString
            '-
            DreadAC2.Close()
            CmdAc2.Dispose()
        Catch ex As Exception
            ' A type of "?" is shorter than three characters, so btnotomas refuses to open the
            ' automation panel; a fallback code of "0" has length 1, so ttslerkaydet then skips
            ' rows with no mapped account.
            Labelotip.Text = "?"
            lblttskod.Text = "0"
            DreadAC2.Close()
            CmdAc2.Dispose()
        End Try
        ' The flag is read as text, so only "True" ticks chk_ak; with it ticked, dongubasla takes
        ' unit price and amounts from the file instead of multiplying by the meter price.
        If Labelakfiyat.Text = "True" Then
            chk_ak.Checked = True
        Else
            chk_ak.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' Entry point for other forms: it stores the shift identity in labels, loads meters and staff,
    ''' totals the list, and unlocks editing only when the status starts with "A". The status must
    ''' not be empty, because its first character is read.
    ''' </summary>
    Sub belirle(ByVal vrd_ada_id As String, ByVal ada_ As String, ByVal vrddurum_ As String, ByVal acl_tarih As String)
        lblvrdid.Text = vrd_ada_id
        lblada.Text = ada_
        lblvrddurum.Text = vrddurum_
        lblvrdtarih.Text = acl_tarih
        '-
        sayacdoldur()
        personeldoldur()
        ' The totals and the first-row selection below both read lv1, so both loads have to come
        ' first.
        If lv1.Items.Count > 0 Then
            listehesapla()
        End If
        ' A status not starting with "A" (btnekle treats "K" as closed) paints the panel red and
        ' disables entry, the row menu and the automation button.
        If vrddurum_.Substring(0, 1) = "A" Then
            Panel4.BackColor = Color.Green
            btnotomas.Enabled = True
            GroupIS.Enabled = True
            If lv1.Items.Count > 0 Then
                ilksasec()
            End If
        Else
            Panel4.BackColor = Color.Red
            GroupIS.Enabled = False
            cmkaismenu.Enabled = False
            btnotomas.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Lists the shift's staff into lvprs: column 0 holds the staff code, column 1 the code that
    ''' persatkaydet matches against an import row's column 4, and column 2 the saved meter-sales
    ''' total.
    ''' </summary>
    Sub personeldoldur()
        lvprs.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_pvrdprs where pvradaid = @pvradaid order by prsad", conS)
            ' The shift key is the ada label text followed directly by the shift id; every query
            ' and push in this form uses the same joined key.
            cmd2S.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread2S = cmd2S.ExecuteReader()

            Do While dread2S.Read = True
                lvprs.Items.Add(dread2S("prskod").ToString, 0)

                lvprs.Items(CInt(ingCount)).SubItems.Add(dread2S("prsotokod").ToString)
                lvprs.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("xsayacli").ToString, "2", True))
                ingCount = ingCount + 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Shows the lv1 row at index lblseindex in the entry boxes and focuses Endeks-2; any failure
    ''' while reading the row, such as an index past the end, resets the index to 0.
    ''' </summary>
    Sub satirbilgigoster()

        lv1.Items(CInt(lblseindex.Text * 1)).Selected = True
        ' The message is 1-based: index 2 of 10 rows reads "3 / 10".
        tl_mesaj.Text = lblseindex.Text * 1 + 1 & " / " & lv1.Items.Count & " Sayaç Bilgisi Giriliyor.."
        Try
            lv1.Items(CInt(lblseindex.Text * 1)).EnsureVisible()
        Catch ex As Exception
        End Try
        Try
            lblsyckod.Text = lv1.Items(CInt(lblseindex.Text * 1)).Text
            lblsycad.Text = lv1.Items(CInt(lblseindex.Text * 1)).SubItems(1).Text
            lblsyctur.Text = lv1.Items(CInt(lblseindex.Text * 1)).SubItems(4).Text
            lblsyciskyuzde.Text = lv1.Items(CInt(lblseindex.Text * 1)).SubItems(5).Text
            lblstkkod.Text = lv1.Items(CInt(lblseindex.Text * 1)).SubItems(6).Text
            txtbfiyat.Text = lv1.Items(CInt(lblseindex.Text * 1)).SubItems(8).Text
            lblendeks1.Text = lv1.Items(CInt(lblseindex.Text * 1)).SubItems(9).Text
            txtendeks2.Text = lv1.Items(CInt(lblseindex.Text * 1)).SubItems(10).Text
            txtaktarma.Text = lv1.Items(CInt(lblseindex.Text * 1)).SubItems(11).Text
            txtsatmiktar.Text = lv1.Items(CInt(lblseindex.Text * 1)).SubItems(12).Text
            lbltutar.Text = lv1.Items(CInt(lblseindex.Text * 1)).SubItems(13).Text
            Try
                txtendeks2.SelectAll()
                txtendeks2.Focus()
            Catch ex As Exception

            End Try
        Catch ex As Exception
            lblseindex.Text = "0"
        End Try
    End Sub
    ''' <summary>
    ''' Starts editing at the first meter.
    ''' </summary>
    Sub ilksasec()
        lblseindex.Text = "0"
        satirbilgigoster()
    End Sub
    ''' <summary>
    ''' Reloads lv1 from tbl_pvrdsyc for the current branch and shift, ordered by meter code; the
    ''' column order set here is the layout that every other method indexes by position.
    ''' </summary>
    Sub sayacdoldur()
        lv1.Items.Clear()
        ingCount = 0
        Dim sbid As Integer = CInt(MDI1.lb_sube.Text * 1)
        sqlex = "SELECT *  From tbl_pvrdsyc where sbid = @sbid and pvradaid = @pvradaid order by sykod"
        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@sbid", sbid)
            cmd2.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader()

            Do While dread2.Read = True
                lv1.Items.Add(dread2("sykod").ToString, 0)

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("syad").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("pompa").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("tabanca").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("syctur").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("syciskyzde").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("stkkod").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("stkad").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("birimfiyat").ToString, "3", False))
                ' The index values are converted to numbers and back, which drops any formatting
                ' so that later * 1 arithmetic can read them directly.
                lv1.Items(CInt(ingCount)).SubItems.Add(CStr(dread2("endeks1").ToString * 1))
                lv1.Items(CInt(ingCount)).SubItems.Add(CStr(dread2("endeks2").ToString * 1))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("aktarma").ToString, "2", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("miktar").ToString, "3", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("tutar").ToString, "3", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("guncelsaat").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("iskonto").ToString, "3", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("iskontolututar").ToString, "3", False))
                ' Meters whose type starts with "Az" are highlighted; the calculations treat any
                ' type not starting with "Ar" as counting down.
                If dread2("syctur").ToString.Substring(0, 2) = "Az" Then
                    lv1.Items(CInt(ingCount)).BackColor = Color.LightPink
                End If
                ingCount = ingCount + 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            dread2.Close()
            cmd2.Dispose()
        End Try
        tl_mesaj.Text = lv1.Items.Count & " Sayaç Listelendi."
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        kapanisislem()
    End Sub
    ''' <summary>
    ''' Saves only for an open shift that has meters: each row first, then the shift's net total
    ''' from lbltoplamiskontolu, which holds the result of the last listehesapla. The calling form
    ''' is refreshed if it is open, and the form then closes.
    ''' </summary>
    Sub kapanisislem()
        If lblvrddurum.Text.Substring(0, 1) = "A" Then
            If lv1.Items.Count > 0 Then
                sayacbilgileri_kaydet()
                ' Lets the UI repaint between the per-row pushes and the total push.
                Application.DoEvents()
                push_vrd_sayaclisatis(lblada.Text & lblvrdid.Text, lbltoplamiskontolu.Text)
            End If
            If frm_povardislem.Visible Then
                frm_povardislem.belirle(lblvrdid.Text, lblada.Text)
            End If
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Pushes each lv1 row's code, stock code, price, Endeks-2, aktarma, quantity, amount, time,
    ''' discount and net under the shift key, advancing tbar1 as it goes.
    ''' </summary>
    Sub sayacbilgileri_kaydet()
        tbar1.Maximum = lv1.Items.Count
        For rr = 0 To lv1.Items.Count - 1
            tbar1.Value = rr
            With lv1.Items(rr)
                push_vrd_sayacbilgi(lblada.Text & lblvrdid.Text, .Text, .SubItems(6).Text, .SubItems(8).Text,
                                    .SubItems(10).Text, .SubItems(11).Text, .SubItems(12).Text, .SubItems(13).Text,
                                    .SubItems(14).Text, .SubItems(15).Text, .SubItems(16).Text)
            End With
        Next
    End Sub

    ''' <summary>
    ''' Selecting a row moves editing to it; a click that leaves nothing selected is ignored.
    ''' </summary>
    Private Sub lv1_Click(sender As Object, e As EventArgs) Handles lv1.Click
        mm = 0
        saysecildimi()
        If mm = 0 Then
            Exit Sub
        End If
        lblseindex.Text = lv1.SelectedItems(0).Index
        satirbilgigoster()
    End Sub
    ''' <summary>
    ''' Sets mm to 1 when lv1 has a selection and to 0 otherwise; it detects the empty case through
    ''' the exception that SelectedItems(0) raises.
    ''' </summary>
    Sub saysecildimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus to aktarma. The filter then lets through only digits, backspace and the
    ''' comma decimal separator, so a dot can't be typed.
    ''' </summary>
    Private Sub txtendeks2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtendeks2.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtaktarma.SelectAll()
            txtaktarma.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If e.KeyChar <> ","c Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to the quantity box; the same digit-and-comma filter follows.
    ''' </summary>
    Private Sub txtaktarma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtaktarma.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtsatmiktar.SelectAll()
            txtsatmiktar.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If e.KeyChar <> ","c Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus to the add button, so price → Endeks-2 → aktarma → quantity → add can all
    ''' be typed without the mouse.
    ''' </summary>
    Private Sub txtsatmiktar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtsatmiktar.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            btnekle.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If e.KeyChar <> ","c Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus to Endeks-2.
    ''' </summary>
    Private Sub txtbfiyat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbfiyat.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtendeks2.SelectAll()
            txtendeks2.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If e.KeyChar <> ","c Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Leaving Endeks-2, price or aktarma derives the quantity from the readings; leaving the
    ''' quantity box derives Endeks-2 from the quantity instead.
    ''' </summary>
    Private Sub txtendeks2_LostFocus(sender As Object, e As EventArgs) Handles txtendeks2.LostFocus
        sathesapla1()
        '-

    End Sub
    ''' <summary>
    ''' Works from the quantity: it rebuilds Endeks-2 from Endeks-1, quantity and aktarma, then sets
    ''' amount = quantity × price. Example: Endeks-1 1000, quantity 130 and aktarma 20 give Endeks-2
    ''' 1150 on an "Ar" meter and 850 on the other type.
    ''' </summary>
    Sub sathesapla2()
        ' Each box that rakamkontrol does not accept as a number is set to "0" before any
        ' arithmetic.
        mm = rakamkontrol(txtbfiyat.Text, False)
        If mm = 0 Then
            txtbfiyat.Text = "0"
        End If
        mm = rakamkontrol(txtaktarma.Text, False)
        If mm = 0 Then
            txtaktarma.Text = "0"
        End If
        mm = rakamkontrol(txtsatmiktar.Text, False)
        If mm = 0 Then
            txtsatmiktar.Text = "0"
        End If
        If lblsyctur.Text.Substring(0, 2) = "Ar" Then

            txtendeks2.Text = (lblendeks1.Text * 1) + (txtsatmiktar.Text * 1) + (txtaktarma.Text * 1)
        Else

            txtendeks2.Text = (lblendeks1.Text * 1) - (txtsatmiktar.Text * 1) - (txtaktarma.Text * 1)
        End If
        ' Amount is quantity × unit price, e.g. 130 × 2,5 = 325, formatted to 3 decimals.
        lbltutar.Text = (txtsatmiktar.Text * txtbfiyat.Text)
        lbltutar.Text = paraformat(lbltutar.Text, "3", False)
    End Sub
    ''' <summary>
    ''' Works from the readings: quantity = the gap between Endeks-2 and Endeks-1, minus aktarma.
    ''' Example: Endeks-1 1000, Endeks-2 1150 and aktarma 20 give 130 on an "Ar" meter; on a
    ''' decreasing meter, Endeks-1 1000, Endeks-2 850 and aktarma 20 also give 130.
    ''' </summary>
    Sub sathesapla1()
        mm = rakamkontrol(txtbfiyat.Text, False)
        If mm = 0 Then
            txtbfiyat.Text = "0"
        End If
        mm = rakamkontrol(txtendeks2.Text, False)
        If mm = 0 Then
            txtendeks2.Text = "0"
        End If
        mm = rakamkontrol(txtaktarma.Text, False)
        If mm = 0 Then
            txtaktarma.Text = "0"
        End If
        ' An Endeks-2 on the wrong side of Endeks-1 is rejected with a message and reset to
        ' Endeks-1, which leaves the quantity at minus aktarma.
        If lblsyctur.Text.Substring(0, 2) = "Ar" Then
            If (txtendeks2.Text * 1) < (lblendeks1.Text * 1) Then
                MsgBox("Geçersiz Endeks-2", MsgBoxStyle.Exclamation)
                txtendeks2.Text = lblendeks1.Text
            End If

            txtsatmiktar.Text = (txtendeks2.Text * 1) - (lblendeks1.Text * 1) - (txtaktarma.Text * 1)
        Else
            If (txtendeks2.Text * 1) > (lblendeks1.Text * 1) Then
                MsgBox("Geçersiz Endeks-2", MsgBoxStyle.Exclamation)
                txtendeks2.Text = lblendeks1.Text
            End If

            txtsatmiktar.Text = (lblendeks1.Text * 1) - (txtendeks2.Text * 1) - (txtaktarma.Text * 1)
        End If
        lbltutar.Text = (txtsatmiktar.Text * txtbfiyat.Text)
        lbltutar.Text = paraformat(lbltutar.Text, "3", False)
    End Sub

    Private Sub txtbfiyat_LostFocus(sender As Object, e As EventArgs) Handles txtbfiyat.LostFocus
        sathesapla1()
        '-
    End Sub

    Private Sub txtaktarma_LostFocus(sender As Object, e As EventArgs) Handles txtaktarma.LostFocus
        sathesapla1()
        '-
    End Sub
    Private Sub txtsatmiktar_LostFocus(sender As Object, e As EventArgs) Handles txtsatmiktar.LostFocus
        sathesapla2()
        '-
    End Sub

    ''' <summary>
    ''' Commits the entry boxes to the current row. It refuses when the status is "K"; otherwise it
    ''' recomputes from the quantity box, so at this point that box wins over an edited Endeks-2.
    ''' </summary>
    Private Sub btnekle_Click(sender As Object, e As EventArgs) Handles btnekle.Click
        If lblvrddurum.Text.Substring(0, 1) = "K" Then
            MsgBox("Vardiya Kapalı !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        sathesapla2()
        '-
        mm = rakamkontrol(lblsyciskyuzde.Text, False)
        If mm = 0 Then
            lblsyciskyuzde.Text = "0"
        End If
        ' Discount = amount ÷ 100 × percent, e.g. an amount of 500 at 2% gives 10; a percent that
        ' is zero or not numeric gives 0.
        If lblsyciskyuzde.Text * 1 > 0 Then
            lblsatisktutar.Text = ((lbltutar.Text * 1 / 100) * lblsyciskyuzde.Text)
        Else
            lblsatisktutar.Text = "0"
        End If
        '-
        satirbilgiguncelle(CInt(lblseindex.Text * 1))
    End Sub
    ''' <summary>
    ''' Writes price, Endeks-2, aktarma, quantity, amount, current time, discount and net (amount −
    ''' discount) into the row, refreshes the totals and moves to the next row.
    ''' </summary>
    Sub satirbilgiguncelle(ByVal sira_ As Integer)
        lv1.Items(sira_).SubItems(8).Text = paraformat(txtbfiyat.Text, "3", False)
        lv1.Items(sira_).SubItems(10).Text = txtendeks2.Text
        lv1.Items(sira_).SubItems(11).Text = txtaktarma.Text
        lv1.Items(sira_).SubItems(12).Text = txtsatmiktar.Text

        lv1.Items(sira_).SubItems(13).Text = lbltutar.Text
        lv1.Items(sira_).SubItems(14).Text = Now.ToShortTimeString.ToString
        lv1.Items(sira_).SubItems(15).Text = lblsatisktutar.Text
        lv1.Items(sira_).SubItems(16).Text = ((lbltutar.Text * 1) - (lblsatisktutar.Text * 1))
        listehesapla()
        ' Past the last row the selection throws, a message says the list has ended, and editing
        ' wraps back to row 0.
        lblseindex.Text = lblseindex.Text * 1 + 1
        Try
            lv1.Items(CInt(lblseindex.Text * 1)).Selected = True
        Catch ex As Exception
            MsgBox("Liste Sonu !")
            lblseindex.Text = "0"
        End Try
        satirbilgigoster()
    End Sub
    ''' <summary>
    ''' Sums amount (13), discount (15) and quantity (12) over every lv1 row into the total labels,
    ''' with net = amount − discount. Example: amounts 300 and 200 with discounts 6 and 0 give 500,
    ''' 6 and 494.
    ''' </summary>
    Sub listehesapla()
        d_toplamsat = "0"
        d_iskonto = "0"
        d_satmiktar = "0"
        If lv1.Items.Count = 0 Then
            lbltoplamsat.Text = "0"
            lbltoplamisk.Text = "0"
            lbltoplamiskontolu.Text = "0"
            lbltopmiktar.Text = "0"
        Else
            For rr = 0 To lv1.Items.Count - 1
                d_toplamsat = d_toplamsat * 1 + lv1.Items(rr).SubItems(13).Text * 1
                d_iskonto = d_iskonto * 1 + lv1.Items(rr).SubItems(15).Text * 1
                d_satmiktar = d_satmiktar * 1 + lv1.Items(rr).SubItems(12).Text * 1
            Next
            lbltoplamsat.Text = paraformat(d_toplamsat * 1, "2", True)
            lbltoplamisk.Text = paraformat(d_iskonto * 1, "2", True)
            lbltoplamiskontolu.Text = paraformat((d_toplamsat * 1) - (d_iskonto * 1), "2", True)
            lbltopmiktar.Text = paraformat(d_satmiktar * 1, "2", False)

        End If
    End Sub

    Private Sub cmm_kaykapat_Click(sender As Object, e As EventArgs) Handles cmm_kaykapat.Click
        kapanisislem()
    End Sub

    ''' <summary>
    ''' Enters automation mode. It refuses if the type label is shorter than three characters, as
    ''' with the "?" set when loading the settings failed; otherwise it shows the import panel and
    ''' disables manual editing and closing until Button1 or Button2 restores them.
    ''' </summary>
    Private Sub btnotomas_Click(sender As Object, e As EventArgs) Handles btnotomas.Click
        If Len(Labelotip.Text) < 3 Then
            MsgBox("Otomasyon Parametreleri Tanımlı Değil !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        GroupOto.Visible = True
        cmkaismenu.Enabled = False
        btnotomas.Enabled = False
        btnkapat.Enabled = False
        GroupIS.Enabled = False
        lv1.Enabled = False
        btndosec.Focus()
    End Sub

    ''' <summary>
    ''' Esc closes the form directly and bypasses kapanisislem, so nothing is saved.
    ''' </summary>
    Private Sub btnkapat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles btnkapat.KeyPress
        If AscW(e.KeyChar) = 27 Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The same Esc shortcut, from the meter list.
    ''' </summary>
    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        If AscW(e.KeyChar) = 27 Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Opens the staff-distribution form for this shift with the net total from the last
    ''' listehesapla.
    ''' </summary>
    Private Sub cmmpersatdaggir_Click(sender As Object, e As EventArgs) Handles cmmpersatdaggir.Click
        frm_povardpersatdag.Show()
        frm_povardpersatdag.belirle(lblada.Text & lblvrdid.Text, lbltoplamiskontolu.Text)
    End Sub

    ''' <summary>
    ''' Import flow: pick a file, read its long lines into lvilk with dosyatara, then parse them by
    ''' device type. The import counts as valid only when both lv1 and lvilk have rows.
    ''' </summary>
    Private Sub btndosec_Click(sender As Object, e As EventArgs) Handles btndosec.Click
        Labelobasarili.Text = "0"
        btndosec.Enabled = False
        OpenF.InitialDirectory = "./"
        intCount = 0
        OpenF.FileName = "Text dosyası aç..."
        OpenF.Filter = "Tüm Dosyalar (*.*) | *.*"
        ' If the dialog is cancelled, FileName keeps the placeholder text, dosyatara fails to open
        ' it and lvilk stays empty, so the invalid-file branch runs.
        OpenF.ShowDialog()
        '-
        lvilk.Items.Clear()
        tlm2.Text = "Dosya Analizi Başladı.."
        lblakdosya.Text = OpenF.FileName
        tl_mesaj.Text = "Lütfen Bekleyiniz.."
        Application.DoEvents()
        '-
        dosyatara()
        tlm2.Text = "Dosya Analizi Devam Ediyor.."
        If lv1.Items.Count > 0 And lvilk.Items.Count > 0 Then
            OTOOKUBASLA = "1"
            tl_mesaj.Text = "Lütfen Bekleyiniz.."
            tlm2.Text = "Dosya Analizi Devam Ediyor.."
            ' A type other than the two handled here leaves lvilk unparsed, and Labelobasarili
            ' stays "0".
            If Labelotip.Text = "Turpak" Then
                OTOOKUBASLA = "1"
                dosyaanal_TURPAK()
            ElseIf Labelotip.Text = "Mepsan" Then
                OTOOKUBASLA = "1"
                dosyaanal_MEPSAN()
            End If
            Application.DoEvents()
            '-
            tlm2.Text = "Dosya Analizi Tamamlandı.."
        Else
            tl_mesaj.Text = "Geçersiz Dosya.."
            tlm2.Text = "Geçersiz Dosya.."
            MsgBox("Geçersiz veya Bozuk Dosya !", MsgBoxStyle.Exclamation)
        End If
        btndosec.Enabled = True
    End Sub

    ''' <summary>
    ''' Parses each lvilk row from index OTOOKUBASLA at fixed character offsets, scales the numbers
    ''' by the divisors loaded in otomobilgioku, writes the fields into columns 1–14 and totals
    ''' litres and amount. Any exception, such as a line too short for an offset, aborts the whole
    ''' pass with a message and marks it unsuccessful.
    ''' </summary>
    Sub dosyaanal_MEPSAN()
        ogenlitre = "0"
        ogentutar = "0"
        Try
            tbar1.Maximum = lvilk.Items.Count
            For rr = CInt(OTOOKUBASLA * 1) To lvilk.Items.Count - 1
                tbar1.Value = rr
                nsatir = lvilk.Items(rr).Text
                If Len(nsatir) > 5 Then

                    jtarih = nsatir.Substring(7, 10)
                    ' In this format the account name and the account code are cut from the same
                    ' six characters.
                    jchad = nsatir.Substring(34, 6)
                    jchkod = nsatir.Substring(34, 6)
                    jplaka = nsatir.Substring(84, 10)
                    jyakit = nsatir.Substring(40, 12)
                    jlitre = nsatir.Substring(53, 12)
                    jfiyat = nsatir.Substring(66, 8)
                    jtutar = nsatir.Substring(75, 8)
                    jtabanca = nsatir.Substring(30, 2)
                    jcpu = nsatir.Substring(27, 2)
                    jfisno = nsatir.Substring(0, 6)
                    '-
                    jtarih = Trim(jtarih)
                    jchad = Trim(jchad)
                    jchkod = Trim(jchkod)
                    jplaka = Trim(jplaka)
                    jyakit = Trim(jyakit)
                    jlitre = Trim(jlitre)
                    jfiyat = Trim(jfiyat)
                    jtutar = Trim(jtutar)
                    jtabanca = Trim(jtabanca)
                    jcpu = Trim(jcpu)
                    jfisno = Trim(jfisno)

                    ' Dots become commas before the numeric conversion, matching the comma decimal
                    ' separator that the entry boxes use.
                    jlitre = Trim(Replace(jlitre, ".", ",")) * 1
                    jfiyat = Trim(Replace(jfiyat, ".", ",")) * 1
                    jtutar = Trim(Replace(jtutar, ".", ",")) * 1

                    ' Raw values are divided by the configured divisor; e.g. a raw 12345 with
                    ' divisor 100 becomes 123,45.
                    jlitre = jlitre * 1 / Labelcrplitre.Text * 1
                    jfiyat = jfiyat * 1 / Labelcrpbfiyat.Text * 1
                    jtutar = jtutar * 1 / Labelcrptutar.Text * 1

                    ' The totals add the scaled values before they are formatted to four decimals.
                    ogenlitre = ogenlitre * 1 + jlitre * 1
                    ogentutar = ogentutar * 1 + jtutar * 1
                    jlitre = paraformat(jlitre, "4", False)
                    jfiyat = paraformat(jfiyat, "4", False)
                    jtutar = paraformat(jtutar, "4", False)
                    ' A row is ticked and highlighted when its account code has at least five
                    ' characters and does not start with "C0000"; only ticked rows become receipts
                    ' in ttslerkaydet.
                    If Len(jchkod) > 4 Then
                        If jchkod.Substring(0, 5) <> "C0000" Then
                            lvilk.Items(rr).BackColor = Color.Yellow
                            lvilk.Items(rr).Checked = True
                        Else

                            lvilk.Items(rr).Checked = False
                        End If
                    Else

                        lvilk.Items(rr).Checked = False
                    End If
                    lvilk.Items(rr).SubItems(1).Text = jtarih
                    lvilk.Items(rr).SubItems(2).Text = jchad
                    lvilk.Items(rr).SubItems(3).Text = jchkod
                    lvilk.Items(rr).SubItems(4).Text = jplaka
                    lvilk.Items(rr).SubItems(5).Text = jyakit
                    lvilk.Items(rr).SubItems(6).Text = jlitre
                    lvilk.Items(rr).SubItems(7).Text = jfiyat
                    lvilk.Items(rr).SubItems(8).Text = jtutar
                    lvilk.Items(rr).SubItems(9).Text = jtabanca
                    lvilk.Items(rr).SubItems(10).Text = jcpu
                    lvilk.Items(rr).SubItems(11).Text = jfisno
                    lvilk.Items(rr).SubItems(12).Text = "0"
                    ' Column 13 gets the stock code mapped from the file's fuel code, and column
                    ' 14 the account mapped from its account code, replacing the fallback that
                    ' dosyatara stored there.
                    lvilk.Items(rr).SubItems(13).Text = get_AKRstokkod_otokoddan(jyakit)
                    lvilk.Items(rr).SubItems(14).Text = get_chkod_otokoddan(jchkod)
                End If
            Next
            Labelosatlitre.Text = paraformat(ogenlitre, "3", False)
            lbltopototutar.Text = paraformat(ogentutar, "3", True)
            tl_mesaj.Text = "Ön Yükleme Başarılı !"
            Labelobasarili.Text = "1"
        Catch ex As Exception
            MsgBox("Analiz Hatası !" & vbNewLine & Err.Description)
            Labelobasarili.Text = "0"
            tl_mesaj.Text = "Analiz Hatası !"
        End Try
    End Sub
    ''' <summary>
    ''' Same pass as the other parser, but for this format, with its own offsets and no dot-to-comma
    ''' swap.
    ''' </summary>
    Sub dosyaanal_TURPAK()
        ogenlitre = "0"
        ogentutar = "0"
        Try
            tbar1.Maximum = lvilk.Items.Count
            For rr = CInt(OTOOKUBASLA * 1) To lvilk.Items.Count - 1
                tbar1.Value = rr
                nsatir = lvilk.Items(rr).Text
                If Len(nsatir) > 5 Then

                    jtarih = nsatir.Substring(0, 16)
                    jchad = nsatir.Substring(20, 30)
                    jchkod = nsatir.Substring(50, 7)
                    jplaka = nsatir.Substring(57, 10)
                    jyakit = nsatir.Substring(67, 11)
                    jlitre = nsatir.Substring(79, 6)
                    jfiyat = nsatir.Substring(86, 4)
                    jtutar = nsatir.Substring(91, 8)
                    ' When the marker file exists, the tabanca, CPU and receipt-number fields sit
                    ' one character further right.
                    If System.IO.File.Exists("C:\Ati\IXVOZA\ATI\Otoformat2.txt") Then
                        jtabanca = nsatir.Substring(101, 2)
                        jcpu = nsatir.Substring(104, 2)
                        jfisno = nsatir.Substring(107, 6)
                    Else
                        jtabanca = nsatir.Substring(100, 2)
                        jcpu = nsatir.Substring(103, 2)
                        jfisno = nsatir.Substring(106, 6)
                    End If
                    '-
                    jtarih = Trim(jtarih)
                    jchad = Trim(jchad)
                    jchkod = Trim(jchkod)
                    jplaka = Trim(jplaka)
                    jyakit = Trim(jyakit)
                    jlitre = Trim(jlitre)
                    jfiyat = Trim(jfiyat)
                    jtutar = Trim(jtutar)
                    jtabanca = Trim(jtabanca)
                    jcpu = Trim(jcpu)
                    jfisno = Trim(jfisno)
                    jlitre = jlitre * 1 / Labelcrplitre.Text * 1
                    jfiyat = jfiyat * 1 / Labelcrpbfiyat.Text * 1
                    jtutar = jtutar * 1 / Labelcrptutar.Text * 1
                    ogenlitre = ogenlitre * 1 + jlitre * 1
                    ogentutar = ogentutar * 1 + jtutar * 1
                    jlitre = paraformat(jlitre, "4", False)
                    jfiyat = paraformat(jfiyat, "4", False)
                    jtutar = paraformat(jtutar, "4", False)
                    If Len(jchkod) > 4 Then
                        If jchkod.Substring(0, 5) <> "C0000" Then
                            lvilk.Items(rr).BackColor = Color.Yellow
                            lvilk.Items(rr).Checked = True
                        Else

                            lvilk.Items(rr).Checked = False
                        End If
                    Else

                        lvilk.Items(rr).Checked = False
                    End If
                    lvilk.Items(rr).SubItems(1).Text = jtarih
                    lvilk.Items(rr).SubItems(2).Text = jchad
                    lvilk.Items(rr).SubItems(3).Text = jchkod
                    lvilk.Items(rr).SubItems(4).Text = jplaka
                    lvilk.Items(rr).SubItems(5).Text = jyakit
                    lvilk.Items(rr).SubItems(6).Text = jlitre
                    lvilk.Items(rr).SubItems(7).Text = jfiyat
                    lvilk.Items(rr).SubItems(8).Text = jtutar
                    lvilk.Items(rr).SubItems(9).Text = jtabanca
                    lvilk.Items(rr).SubItems(10).Text = jcpu
                    lvilk.Items(rr).SubItems(11).Text = jfisno
                    lvilk.Items(rr).SubItems(12).Text = "0"
                    lvilk.Items(rr).SubItems(13).Text = get_AKRstokkod_otokoddan(jyakit)
                    lvilk.Items(rr).SubItems(14).Text = get_chkod_otokoddan(jchkod)
                End If
            Next
            Labelosatlitre.Text = paraformat(ogenlitre, "3", False)
            lbltopototutar.Text = paraformat(ogentutar, "3", True)
            tl_mesaj.Text = "Ön Yükleme Başarılı !"
            Labelobasarili.Text = "1"
        Catch ex As Exception
            MsgBox("Analiz Hatası !" & vbNewLine & Err.Description)
            Labelobasarili.Text = "0"
            tl_mesaj.Text = "Analiz Hatası !"
        End Try
    End Sub
    ''' <summary>
    ''' Reads the chosen file as Turkish ISO-8859-9 and adds each line whose trimmed length exceeds
    ''' 20 as an lvilk row. Column 0 holds the raw line, column 1 its length, columns 2–13 a "0"
    ''' placeholder and column 14 the fallback account, so the parsers can assign by index.
    ''' </summary>
    Sub dosyatara()
        inotocount = 0
        Try
            objStreamReader = New System.IO.StreamReader(OpenF.FileName, System.Text.Encoding.GetEncoding("iso-8859-9"))
            strLine = objStreamReader.ReadLine
            Do Until strLine Is Nothing
                '-
                If Len(Trim(strLine)) > 20 Then
                    lvilk.Items.Add(strLine)
                    lvilk.Items(CInt(inotocount)).SubItems.Add(Len(Trim(strLine)))
                    lvilk.Items(CInt(inotocount)).SubItems.Add("0")
                    lvilk.Items(CInt(inotocount)).SubItems.Add("0")
                    lvilk.Items(CInt(inotocount)).SubItems.Add("0")
                    lvilk.Items(CInt(inotocount)).SubItems.Add("0")
                    lvilk.Items(CInt(inotocount)).SubItems.Add("0")
                    lvilk.Items(CInt(inotocount)).SubItems.Add("0")
                    lvilk.Items(CInt(inotocount)).SubItems.Add("0")
                    lvilk.Items(CInt(inotocount)).SubItems.Add("0")
                    lvilk.Items(CInt(inotocount)).SubItems.Add("0")
                    lvilk.Items(CInt(inotocount)).SubItems.Add("0")
                    lvilk.Items(CInt(inotocount)).SubItems.Add("0")
                    lvilk.Items(CInt(inotocount)).SubItems.Add("0")
                    lvilk.Items(CInt(inotocount)).SubItems.Add(lblttskod.Text)
                    inotocount = inotocount * 1 + 1
                End If
                '-
                strLine = objStreamReader.ReadLine
            Loop
            objStreamReader.Close()
        Catch ex As Exception
            ' The Close can itself fail, for instance when the reader was never created, and that
            ' case is reported as a cancelled operation.
            Try
                objStreamReader.Close()
            Catch ex2 As Exception
                MsgBox("İşlemden Vazgeçildi !")
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Leaves automation mode without importing, re-enabling what btnotomas disabled.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        GroupOto.Visible = False
        cmkaismenu.Enabled = True
        btnotomas.Enabled = True
        btnkapat.Enabled = True
        GroupIS.Enabled = True
        lv1.Enabled = True
        Try
            lv1.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the import: optional reset, transfer of litres into lv1, new totals, per-staff sales
    ''' and, if chktts is ticked, the receipts. It does not check Labelobasarili, so it works on
    ''' whatever lvilk currently holds.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If lvilk.Items.Count < 1 Then
            MsgBox("Gelen Veri Listesi Boş !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The reset must run before dongubasla. That step carries on from the current Endeks-2
        ' and quantity, so importing the same file twice without a reset counts the sales twice.
        ans = MsgBox("Daha Önce girilen Endeksler Sıfırlansın mı ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans * 1 = vbYes Then
            listesayacensifirla()
        End If
        '-
        dongubasla()
        listehesapla()
        Application.DoEvents()
        '-
        persatkaydet()
        Application.DoEvents()
        '-
        If chktts.Checked Then
            ttslerkaydet()
        End If
        '-
        GroupOto.Visible = False
        cmkaismenu.Enabled = True
        btnotomas.Enabled = True
        btnkapat.Enabled = True
        GroupIS.Enabled = True
        lv1.Enabled = True
        Try
            lv1.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Removes this shift's automation receipts: headers with staff code "OTM" and details whose
    ''' fisid starts with "OT", the same markers that ttslerkaydet writes. Errors from each delete
    ''' are swallowed.
    ''' </summary>
    Sub ttsfislerisil()
        Try
            cmdDEL = New SqlClient.SqlCommand("delete from tbl_pvrdvrsmst where prskod ='OTM' and pvradaid = @pvradaid", conR)
            cmdDEL.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            cmdDEL.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            cmdDEL = New SqlClient.SqlCommand("delete from tbl_pvrdvrsdty where left(fisid,2) ='OT' and pvradaid = @pvradaid", conR)
            cmdDEL.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            cmdDEL.ExecuteNonQuery()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes one receipt header and one detail for each ticked lvilk row from OTOOKUBASLA on,
    ''' after an optional delete of earlier automation receipts.
    ''' </summary>
    Sub ttslerkaydet()
        If lvilk.Items.Count < 1 Then
            Exit Sub
        End If
        ans = MsgBox("Daha Önce aktarılan TTS Fişleri Sıfırlansın mı ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans * 1 = vbYes Then
            ttsfislerisil()
        End If
        '-
        For rr = CInt(OTOOKUBASLA * 1) To lvilk.Items.Count - 1
            If lvilk.Items(rr).Checked = True Then

                ' The account is mapped again from column 3. A result shorter than two characters
                ' falls back to lblttskod, and if that is also too short the row is skipped.
                gelenchkod = get_chkod_otokoddan(Trim(lvilk.Items(rr).SubItems(3).Text))
                If Len(gelenchkod) < 2 Then
                    gelenchkod = lblttskod.Text
                End If
                If Len(gelenchkod) > 1 Then
                    otobelgeno = Trim(lvilk.Items(rr).SubItems(11).Text)
                    ' Column 14 still holding "0" means no account was mapped, so the fallback
                    ' code is stored there for the header.
                    If lvilk.Items(rr).SubItems(14).Text = "0" Then
                        lvilk.Items(rr).SubItems(14).Text = lblttskod.Text
                    End If
                    ' When a lookup by the file's receipt number returns a code of two or more
                    ' characters, a fresh number from belgenoolustur is used instead.
                    gelenchkod1 = get_vrd_fisnodanchkod(otobelgeno)
                    If Len(gelenchkod1) > 1 Then
                        otobelgeno = belgenoolustur()
                    End If
                    gelkod1 = lvilk.Items(rr).SubItems(13).Text
                    gelmik1 = Trim(lvilk.Items(rr).SubItems(6).Text) * 1
                    gelbrf1 = Trim(lvilk.Items(rr).SubItems(7).Text) * 1
                    olfisid = "OT" & sidolustur()
                    ' Cleared before the save, so the check below reflects only this row's header.
                    int_vrd_vrsfisMST = 0
                    save_vrd_vrsfisMST(lblvrdid.Text,
                                                   lblada.Text,
                                                   "OTM",
                                                   "OTOMASYON",
                                                   "C/H",
                                                   lvilk.Items(rr).SubItems(14).Text,
                                                   lvilk.Items(rr).SubItems(2).Text,
                                                   lvilk.Items(rr).SubItems(4).Text,
                                                   lvilk.Items(rr).SubItems(14).Text,
                                                   otobelgeno,
                                                   lvilk.Items(rr).SubItems(1).Text,
                                                   lvilk.Items(rr).SubItems(1).Text, lvilk.Items(rr).SubItems(8).Text, "0",
                                                   lvilk.Items(rr).SubItems(3).Text,
                                                   olfisid, "0", gelkod1, gelmik1, gelbrf1, "-", "0", "1", "-", "0", "1")

                    If int_vrd_vrsfisMST = 0 Then
                        MsgBox("Fiş Kaydı Başarısız !" & vbNewLine & "Daha Fazla Bilgi İçin Log Dosyalarını Kontrol Edebilirsiniz.", MsgBoxStyle.Exclamation)
                    Else

                        save_vrd_vrsdetay(lblvrdid.Text,
                                             lblada.Text,
                                             otobelgeno,
                                             gelkod1,
                                             lvilk.Items(rr).SubItems(5).Text,
                                             gelmik1,
                                             gelbrf1, lvilk.Items(rr).SubItems(8).Text,
                                             gelbrf1, gelbrf1, "0", olfisid, "A")

                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Totals the imported amount (column 8) for each staff member whose lvprs column 1 equals the
    ''' import row's column 4, then pushes each staff total, zeros included, under the shift key.
    ''' </summary>
    Sub persatkaydet()
        If lvprs.Items.Count = 0 Then
            Exit Sub
        End If
        If lvilk.Items.Count < 1 Then
            Exit Sub
        End If
        '-
        For rr = 0 To lvprs.Items.Count - 1
            ' Totals restart at zero, so the lvprs figures reflect only this import, and staff
            ' with no matching rows end at 0.
            lvprs.Items(rr).SubItems(2).Text = "0"
        Next

        For rr = CInt(OTOOKUBASLA * 1) To lvilk.Items.Count - 1

            For dd = 0 To lvprs.Items.Count - 1
                If lvprs.Items(dd).SubItems(1).Text = Trim(lvilk.Items(rr).SubItems(4).Text) Then
                    lvprs.Items(dd).SubItems(2).Text = lvprs.Items(dd).SubItems(2).Text * 1 + lvilk.Items(rr).SubItems(8).Text * 1
                End If
            Next
        Next
        For rr = 0 To lvprs.Items.Count - 1
            push_prs_sycsatislar(lblada.Text & lblvrdid.Text, lvprs.Items(rr).Text, lvprs.Items(rr).SubItems(2).Text)
        Next
    End Sub

    ''' <summary>
    ''' Adds imported litres onto each meter row whose tabanca (column 3) equals the file's TBC
    ''' value and whose pompa (column 2) equals the file's CPU value; Endeks-2 goes up by them on a
    ''' meter whose type starts with "Ar" and down on the other (decreasing) kind. Meters with
    ''' tabanca 0 never match. Import rows are read from index OTOOKUBASLA on, so an import with
    ''' only one kept line transfers nothing. Values are added, not replaced, which is why Button1
    ''' offers a reset first.
    ''' </summary>
    Sub dongubasla()
        If lv1.Items.Count = 0 Or lvilk.Items.Count = 0 Or lvilk.Items.Count = 1 Then
            Exit Sub
        End If
        tbar1.Maximum = lv1.Items.Count
        ' Without chk_ak, only litres come from the file; amounts are then recomputed from each
        ' meter's own price.
        If chk_ak.Checked = False Then
            For rr = 0 To lv1.Items.Count - 1
                tbar1.Value = rr
                For dd = CInt(OTOOKUBASLA * 1) To lvilk.Items.Count - 1
                    If lv1.Items(rr).SubItems(3).Text * 1 <> 0 Then
                        If lvilk.Items(dd).SubItems(9).Text * 1 = lv1.Items(rr).SubItems(3).Text * 1 Then
                            If lvilk.Items(dd).SubItems(10).Text * 1 = lv1.Items(rr).SubItems(2).Text * 1 Then
                                ' Example: Endeks-2 at 1000 on an "Ar" meter plus 40 L becomes
                                ' 1040, and the quantity rises by 40; on a meter of the other
                                ' type, Endeks-2 would become 960.
                                lv1.Items(rr).SubItems(10).Text = lv1.Items(rr).SubItems(10).Text * 1 + If(lv1.Items(rr).SubItems(4).Text.Substring(0, 2) = "Ar", 1, -1) * lvilk.Items(dd).SubItems(6).Text * 1
                                lv1.Items(rr).SubItems(12).Text = lv1.Items(rr).SubItems(12).Text * 1 + lvilk.Items(dd).SubItems(6).Text * 1
                            End If
                        End If
                    End If
                Next
            Next
            ' Every row, matched or not, gets amount = quantity × price, and column 16 is set to
            ' the same value while column 15 keeps its old content.
            For rr = 0 To lv1.Items.Count - 1
                lv1.Items(rr).SubItems(13).Text = paraformat(lv1.Items(rr).SubItems(12).Text * lv1.Items(rr).SubItems(8).Text, "4", False)
                lv1.Items(rr).SubItems(16).Text = paraformat(lv1.Items(rr).SubItems(12).Text * lv1.Items(rr).SubItems(8).Text, "4", False)
            Next
        Else
            For rr = 0 To lv1.Items.Count - 1
                tbar1.Value = rr
                For dd = CInt(OTOOKUBASLA * 1) To lvilk.Items.Count - 1
                    If lv1.Items(rr).SubItems(3).Text * 1 <> 0 Then
                        Try
                            ' A tabanca field that isn't numeric becomes 0 instead of aborting the
                            ' loop.
                            GLL_TABANCA = lvilk.Items(dd).SubItems(9).Text * 1
                        Catch ex As Exception
                            GLL_TABANCA = "0"
                        End Try
                        If GLL_TABANCA * 1 = lv1.Items(rr).SubItems(3).Text * 1 Then
                            If lvilk.Items(dd).SubItems(10).Text * 1 = lv1.Items(rr).SubItems(2).Text * 1 Then
                                lv1.Items(rr).SubItems(10).Text = lv1.Items(rr).SubItems(10).Text * 1 + If(lv1.Items(rr).SubItems(4).Text.Substring(0, 2) = "Ar", 1, -1) * lvilk.Items(dd).SubItems(6).Text * 1
                                lv1.Items(rr).SubItems(12).Text = lv1.Items(rr).SubItems(12).Text * 1 + lvilk.Items(dd).SubItems(6).Text * 1
                                ' The meter takes the unit price of the last matching row, which
                                ' the averaging loop below then replaces.
                                lv1.Items(rr).SubItems(8).Text = lvilk.Items(dd).SubItems(7).Text * 1
                                lv1.Items(rr).SubItems(13).Text = lv1.Items(rr).SubItems(13).Text * 1 + lvilk.Items(dd).SubItems(8).Text * 1
                                lv1.Items(rr).SubItems(16).Text = lv1.Items(rr).SubItems(16).Text * 1 + lvilk.Items(dd).SubItems(8).Text * 1
                            End If
                        End If
                    End If
                Next
            Next
            ' The unit price is rebuilt as amount ÷ quantity. For example, 250 for 100 L plus 130
            ' for 50 L gives 380 ÷ 150 = 2,5333. A meter with no quantity keeps its own price.
            For rr = 0 To lv1.Items.Count - 1
                If lv1.Items(rr).SubItems(12).Text * 1 <> 0 Then lv1.Items(rr).SubItems(8).Text = paraformat((lv1.Items(rr).SubItems(13).Text * 1) / (lv1.Items(rr).SubItems(12).Text * 1), "4", False)
            Next

        End If
        MsgBox("Satışlar Transfer Edildi..")
    End Sub
    ''' <summary>
    ''' Resets before a fresh transfer: Endeks-2 goes back to Endeks-1, and aktarma, quantity,
    ''' amount, discount and net go to 0, while price, time and codes stay.
    ''' </summary>
    Sub listesayacensifirla()
        For rr = 0 To lv1.Items.Count - 1
            lv1.Items(rr).SubItems(10).Text = lv1.Items(rr).SubItems(9).Text
            lv1.Items(rr).SubItems(11).Text = "0"
            lv1.Items(rr).SubItems(12).Text = "0"
            lv1.Items(rr).SubItems(13).Text = "0"
            lv1.Items(rr).SubItems(15).Text = "0"
            lv1.Items(rr).SubItems(16).Text = "0"
        Next
    End Sub
End Class
