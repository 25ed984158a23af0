' Sets up and drives the goods purchase and return invoice entry form: on load it sizes the form,
' fills the fixed invoice-type and depot lists, fills the stock, vendor and expense lists through
' helpers, and puts the form in its idle state. belirle opens a saved invoice by putting its id
' and account code into labels and then calling the header, line and expense loaders, which read
' those labels. The three loaders share the cmd2S, dread2S and ingCount fields, so they must run
' one after another. xacilisset and xyeniset switch the form between idle and entry states, and
' lbldurum records which one is active. The KeyPress handlers move focus to the next field on
' Enter and limit the numeric boxes to digits, backspace and comma.
Partial Public Class frm_fatal_emt
    Inherits System.Windows.Forms.Form

    Private Sub frm_fatal_emt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Width = 1020
        Me.Height = 700

        'comboları ayarla
        cmbfattur.Items.Clear()
        ' Index 0, "Emtia Alış", is the default; belirle later replaces the text with the type
        ' stored for the invoice being opened.
        cmbfattur.Items.Add("Emtia Alış")
        cmbfattur.Items.Add("Emtia İade")
        cmbfattur.SelectedIndex = 0

        cmbdepo.Items.Clear()
        ' Depots are plain text items "1" to "6"; belirle picks one by setting the Text, so the
        ' value it receives must match one of these strings.
        cmbdepo.Items.Add("1")
        cmbdepo.Items.Add("2")
        cmbdepo.Items.Add("3")
        cmbdepo.Items.Add("4")
        cmbdepo.Items.Add("5")
        cmbdepo.Items.Add("6")
        cmbdepo.SelectedIndex = 0

        'combo yükle
        GroupMasraf.Left = GroupSet3.Left
        ' The expense group is placed exactly over GroupSet3. xacilisset hides it, so the two
        ' share one spot on the form.
        GroupMasraf.Top = GroupSet3.Top

        ' The three list fills run before xacilisset, so the lists are already filled when the
        ' user starts a new invoice.
        cmb_yukleemtstok(cmbstok)

        cmb_yuklechkmstSatici(cmbch)

        cmb_ggyukle_giderFM(cmbmasraf)

        ' Load ends in the idle state: entry groups are disabled and only New and Close are
        ' available.
        xacilisset()

    End Sub

    ''' <summary>
    ''' Opens a saved invoice from its id, type, account code and account name. lblfatid and
    ''' lblchkod must be set first because fatustbilgial filters on both, and fatdetayyukle and
    ''' fatumasrafyukle filter on lblfatid. lblilkchkod keeps the account code as it was when the
    ''' invoice opened.
    ''' </summary>
    Sub belirle(ByVal fatid_ As String, ByVal fattur_ As String, ByVal chkod_ As String, ByVal chad_ As String)
        lblfatid.Text = fatid_
        cmbfattur.Text = fattur_
        lblchkod.Text = chkod_
        cmbch.Text = chad_
        lblilkchkod.Text = chkod_
        ' Row 0 of lvbilgi receives the account code here, while xyeniset resets the same row to
        ' "-".
        lvbilgi.Items(0).SubItems(1).Text = chkod_
        fatustbilgial()
        lvilk.Items.Clear()
        fatdetayyukle()

        ' The invoice keeps its depot only on its stock movements (dprint), so the depot box is
        ' set from them for the edit and delete that follow.
        cmbdepo.Text = get_emtdepo(fatid_, cmbdepo.Text)

        ' Edit and delete become available only after an invoice is loaded. Both xacilisset and
        ' xyeniset turn them off again.
        cmmduzelt.Enabled = True
        cmmsill.Enabled = True
        ' Expenses load last. They use conR, while the header and line loaders use conS.
        fatumasrafyukle()
    End Sub

    ''' <summary>
    ''' Adds one lvmasraf row for each tbl_ftremasraf record of the invoice, with the columns name,
    ''' VAT percent, amount, code and VAT amount. ingCount is the index of the row just added, and
    ''' that only holds because the list is cleared first.
    ''' </summary>
    Sub fatumasrafyukle()
        lvmasraf.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_ftremasraf where ftr_ids = @ftr_ids", conR)
            cmd2S.Parameters.AddWithValue("@ftr_ids", lblfatid.Text)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                lvmasraf.Items.Add(dread2S("msrad").ToString, 0)
                ' Passing the percent through CDbl drops the stored formatting, so a stored 18.00
                ' shows as 18. A non-numeric value throws and ends the loop in the catch.
                lvmasraf.Items.Item(CInt(ingCount)).SubItems.Add(CDbl(dread2S("msrkdvyzde").ToString) * 1)
                lvmasraf.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread2S("msrtutar").ToString, "2", True))
                lvmasraf.Items.Item(CInt(ingCount)).SubItems.Add(dread2S("msrkod").ToString)
                lvmasraf.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread2S("msrkdvtutar").ToString, "2", True))
                ingCount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Fills two lists from the tbl_ftremald lines of the invoice. lvilk keeps only the stock code
    ''' and quantity as read. lv1 receives the full column set, which must keep this order because
    ''' other columns are found by position.
    ''' </summary>
    Sub fatdetayyukle()
        lv1.Items.Clear()
        lvilk.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_ftremald where ftr_ids = @ftr_ids", conS)
            cmd2S.Parameters.AddWithValue("@ftr_ids", lblfatid.Text)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                ' lvilk is filled in step with lv1, so the rows of both lists share the same
                ' index, ingCount.
                lvilk.Items.Add(dread2S("stokkod").ToString)
                lvilk.Items.Item(CInt(ingCount)).SubItems.Add(dread2S("miktar").ToString)
                lv1.Items.Add(dread2S("stokkod").ToString, 0)
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S("stokad").ToString)
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S("barkod").ToString)
                ' The unit column is always "Adet", whatever the stored line holds.
                lv1.Items.Item(CInt(ingCount)).SubItems.Add("Adet")
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread2S("miktar").ToString, "3", False))
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread2S("alisfiyat").ToString, "3", False))
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread2S("striskyuzde1").ToString, "3", False))
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread2S("strisktutar1").ToString, "2", True))
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread2S("strkdvyuzde").ToString, "2", False))
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread2S("birimotv").ToString, "4", False))
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread2S("strtutar").ToString, "2", True))
                ' Quantity and purchase price are written a second time, after the line total, so
                ' each lv1 row carries them in two positions.
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread2S("miktar").ToString, "3", False))
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread2S("alisfiyat").ToString, "3", False))
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread2S("strkdvtutar").ToString, "3", False))
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread2S("guncelsatisfiyat").ToString, "3", False))
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread2S("satirotv").ToString, "3", False))
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread2S("irs_id").ToString)
                ' Every loaded line ends with the constant "1" as its last column.
                lv1.Items.Item(CInt(ingCount)).SubItems.Add("1")
                ingCount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
            ' The line count shows in the status bar only after a load with no error.
            tl_mesaj.Text = lv1.Items.Count & " Detay "
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Reads the header record that matches both the invoice id and the account code, fills the
    ''' header fields and totals from it, and reads only the first matching row.
    ''' </summary>
    Sub fatustbilgial()

        Try

            cmd2S = New SqlClient.SqlCommand("Select * From tbl_ftremalm where ftr_ids = @ftr_ids and chkod = @chkod", conS)
            cmd2S.Parameters.AddWithValue("@ftr_ids", lblfatid.Text)
            cmd2S.Parameters.AddWithValue("@chkod", lblchkod.Text)
            dread2S = cmd2S.ExecuteReader
            ' The result of Read is not checked. When no row matches, the first column access
            ' throws and control jumps to the catch, which resets the defaults.
            dread2S.Read()

            lvbilgi.Items(1).SubItems(1).Text = paraformat(dread2S("chguncelbky").ToString, "2", True)

            txtfatno.Text = dread2S("ftr_no").ToString
            Try
                ' A date that cannot be parsed leaves the picker at its current value, and the
                ' rest of the header still loads.
                dttarih.Value = CDate(dread2S("ftr_tarih").ToString)
            Catch ex As Exception

            End Try
            Try
                dtvade.Value = CDate(dread2S("ftr_vade").ToString)
            Catch ex As Exception

            End Try

            txtozelkod.Text = dread2S("ftr_ozelkod").ToString
            ' An empty or non-numeric alt_iskyuzde is shown as "0" so the rest of the header
            ' still loads.
            Try
                txtiskonto.Text = CDbl(dread2S("alt_iskyuzde").ToString) * 1
            Catch ex As Exception
                txtiskonto.Text = "0"
            End Try
            lblaciklama.Text = dread2S("aciklama").ToString
            lblekirsno.Text = dread2S("irs_no").ToString

            ' lvtoplam rows map as follows: 0 alt_ara, 1 alt_otvtutar, 2 alt_isktutar, 3
            ' alt_iskontolu, 4 alt_masraf, 5 alt_kdv, 6 alt_artieksi, 7 alt_geneltoplam. Rows 1
            ' and 2 are filled out of the order in which they are read here.
            lvtoplam.Items(0).SubItems(1).Text = paraformat(dread2S("alt_ara").ToString, "2", True)
            lvtoplam.Items(2).SubItems(1).Text = paraformat(dread2S("alt_isktutar").ToString, "2", True)
            lvtoplam.Items(1).SubItems(1).Text = paraformat(dread2S("alt_otvtutar").ToString, "2", True)
            lvtoplam.Items(3).SubItems(1).Text = paraformat(dread2S("alt_iskontolu").ToString, "2", True)
            lvtoplam.Items(4).SubItems(1).Text = paraformat(dread2S("alt_masraf").ToString, "2", True)
            lvtoplam.Items(5).SubItems(1).Text = paraformat(dread2S("alt_kdv").ToString, "2", True)
            lvtoplam.Items(6).SubItems(1).Text = paraformat(dread2S("alt_artieksi").ToString, "2", True)
            lvtoplam.Items(7).SubItems(1).Text = paraformat(dread2S("alt_geneltoplam").ToString, "2", True)

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            ' The catch overwrites lblchkod with "0", replacing the code belirle set, and puts
            ' defaults in place: term 30, discount 0 and term type 1.
            lblchkod.Text = "0"
            lblchgrpint1.Text = "0"
            lblchvade.Text = "30"
            txtiskonto.Text = "0"
            lblvadeturu.Text = "1"
            dread2S.Close()
            cmd2S.Dispose()
        End Try

    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        ' The prompt appears only when lv1 has lines and lbldurum is "y", which xyeniset sets.
        ' belirle leaves lbldurum unchanged. Answering No keeps the form open.
        If lv1.Items.Count > 0 Then
            If lbldurum.Text = "y" Then
                ans = MsgBox("Fatura Henüz Kaydedilmemiş." & vbNewLine & "Şimdi Çıkılsın mı ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Onay")
                If ans = vbNo Then
                    Exit Sub
                End If
            End If
        End If
        xmesaj(Me.Text, "Kapatıldı !", False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The idle state, used by Load and by both cancel handlers. It disables the entry groups and
    ''' the save, edit and delete commands but leaves field values and list contents as they are.
    ''' </summary>
    Sub xacilisset()
        cmmekk.Enabled = False

        GroupSet1.Enabled = False
        GroupSet2.Enabled = False
        GroupSet3.Enabled = False
        GroupSet4.Enabled = False

        cmm_yeni.Enabled = True
        btnyeni.Enabled = True
        cmm_kaydet.Enabled = False
        btnkaydet.Enabled = False
        btnkapat.Enabled = True
        cmmduzelt.Enabled = False
        cmmsill.Enabled = False

        'ozel
        lbldurum.Text = "-"
        GroupMasraf.Visible = False
        cmm_vazgec.Enabled = False
        btnvazgec.Enabled = False
        btnyeniden.Visible = False
    End Sub

    ''' <summary>
    ''' The entry state for a new invoice. It resets the header labels, totals and account info,
    ''' clears the line and expense lists, enables the entry groups and Save, and marks the form as
    ''' unsaved with "y".
    ''' </summary>
    Sub xyeniset()
        cmmekk.Enabled = True

        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        GroupSet3.Enabled = True
        GroupSet4.Enabled = True

        lblaciklama.Text = "-"
        cmmduzelt.Enabled = False
        cmmsill.Enabled = False

        lblekirsno.Text = "0"
        lblirsozelkod.Text = "0"
        lblirno.Text = "0"

        txtfatno.Text = ""
        ' Totals are reset to the literal text "0,00", which uses a comma as the decimal
        ' separator, like the comma the numeric boxes accept.
        lvtoplam.Items(0).SubItems(1).Text = "0,00"
        lvtoplam.Items(1).SubItems(1).Text = "0,00"
        lvtoplam.Items(2).SubItems(1).Text = "0,00"
        lvtoplam.Items(3).SubItems(1).Text = "0,00"
        lvtoplam.Items(4).SubItems(1).Text = "0,00"
        lvtoplam.Items(5).SubItems(1).Text = "0,00"
        lvtoplam.Items(6).SubItems(1).Text = "0,00"
        lvtoplam.Items(7).SubItems(1).Text = "0,00"

        lvbilgi.Items(0).SubItems(1).Text = "-" 'chk. ad
        lvbilgi.Items(1).SubItems(1).Text = "0" 'gncl bky
        lvbilgi.Items(2).SubItems(1).Text = "0" 'sabit indirim
        ' Row 3 of lvbilgi is not reset here; rows 0–2 and 4–7 are.
        lvbilgi.Items(4).SubItems(1).Text = "-" 'VADE TÜRÜ
        lvbilgi.Items(5).SubItems(1).Text = "0" 'vadeli
        lvbilgi.Items(6).SubItems(1).Text = "0" 'vadesiz
        lvbilgi.Items(7).SubItems(1).Text = "0"

        cmm_yeni.Enabled = False
        btnyeni.Enabled = False
        btnyeniden.Visible = False
        cmm_kaydet.Enabled = True
        btnkaydet.Enabled = True

        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True

        lbldurum.Text = "y"

        ' lv1 and lvmasraf are cleared, but lvilk keeps whatever belirle last loaded.
        lv1.Items.Clear()
        lvmasraf.Items.Clear()
        Try
            ' A failed focus attempt is ignored, so the rest of the reset is never undone.
            cmbfattur.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        ' The toolbar button and the menu item both go through xyeniset, so the two stay in the
        ' same state.
        xyeniset()
    End Sub

    Private Sub cmm_yeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_yeni.Click
        xyeniset()
    End Sub

    Private Sub btnvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvazgec.Click
        ' Cancel returns to the idle state without clearing the fields.
        xacilisset()
    End Sub

    Private Sub cmm_vazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_vazgec.Click
        xacilisset()
    End Sub

    Private Sub cmbfattur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbfattur.KeyPress
        ' Enter moves focus along a fixed chain: type, special code, account, invoice number,
        ' discount, date, due date, depot or stock, unit, quantity, price, discount percent, VAT
        ' percent, unit tax, amount, then the add button.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtozelkod.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            e.Handled = True
            ' Escape closes the form directly, without going through the unsaved prompt in
            ' btnkapat_Click.
            Me.Close()
        End If
    End Sub

    Private Sub cmbfattur_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbfattur.LostFocus
        ' The description is filled only when it is shorter than 2 characters, so the "-" from
        ' xyeniset is replaced while an existing description is kept. For example, "Emtia İade"
        ' becomes "Emtia İade Faturası".
        If Len(lblaciklama.Text) < 2 Then
            lblaciklama.Text = cmbfattur.Text & " Faturası"
        End If
    End Sub

    Private Sub txtozelkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtozelkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbch.Focus()
        End If
    End Sub

    Private Sub cmbch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbch.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtfatno.Focus()
        End If
    End Sub

    Private Sub txtfatno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtfatno.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtiskonto.Focus()
        End If

    End Sub

    Private Sub txtiskonto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtiskonto.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            dttarih.Focus()
        End If

        ' Only digits, backspace and comma get through. A dot or minus sign is blocked, so
        ' negative or dot-decimal values cannot be typed. Text pasted in does not pass through
        ' this handler.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> Chr(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub dttarih_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dttarih.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            dtvade.Focus()
        End If
    End Sub

    Private Sub dtvade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtvade.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' A hidden depot box is skipped and focus goes straight to the stock box.
            If cmbdepo.Visible = True Then
                cmbdepo.Focus()
            Else
                cmbstok.Focus()
            End If
        End If
    End Sub

    Private Sub cmbdepo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbdepo.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbstok.Focus()
        End If
    End Sub

    Private Sub cmbstok_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbstok.GotFocus
        ' The hint tells the user about the F7 shortcut handled in cmbstok_KeyDown.
        tl_mesaj.Text = "F7 > Stok Bul / Ekle"
    End Sub

    Private Sub cmbstok_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbstok.KeyDown
        If e.KeyCode = Keys.F7 Then
            ' The form is shown before belirle is called on it with "EMTFALA".
            frm_secstok.Show()
            frm_secstok.belirle("EMTFALA")
        End If
    End Sub

    Private Sub cmbstok_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbstok.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbbirim.Focus()
        End If
    End Sub

    Private Sub txtbarkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbarkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbbirim.Focus()
        End If

        ' The barcode box uses the same filter, so it also accepts a comma but not letters.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> Chr(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub cmbbirim_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbbirim.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtmiktar.Focus()
        End If
    End Sub

    Private Sub txtmiktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmiktar.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtbfiyat.Focus()
        End If
        ' The quantity box uses the same digit, backspace and comma filter as the discount box.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> Chr(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtbfiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbfiyat.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtsatiskyuzde1.Focus()
        End If
        ' The unit price box uses the same filter, so a price is typed with a comma decimal, for
        ' example 12,50.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> Chr(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtsatiskyuzde1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsatiskyuzde1.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtkdvyuzde.Focus()
        End If
        ' The discount percent box uses the same filter, so a percent cannot be negative.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> Chr(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If

    End Sub

    Private Sub txtkdvyuzde_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkdvyuzde.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtbrmotv.Focus()
        End If
        ' The VAT percent box uses the same filter as the other numeric boxes.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> Chr(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If

    End Sub

    Private Sub txtbrmotv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbrmotv.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txttutar.Focus()
        End If
        ' The unit tax box uses the same filter as the other numeric boxes.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> Chr(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If

    End Sub

    Private Sub txttutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' The chain ends on btnekle, so a further Enter presses that button.
            btnekle.Focus()
        End If
        ' The amount box uses the same filter; only digits, backspace and comma reach it.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> Chr(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If

    End Sub


End Class
