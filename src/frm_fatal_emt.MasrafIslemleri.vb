' Builds the invoice's totals panel and manages its expense lines, the line-delete and save
' actions. Item lines in lv1 and expense lines in lvmasraf feed form-level running totals, which
' are written into fixed rows 0 to 7 of lvtoplam. Adding or removing an expense calls
' maslistehesapla before listehesapla, because the expense sum is read back from lblmasraftutar.
' Selection checks and confirmations report through the shared Modgenel.mm and Modgenel.ans
' values. Saving validates the form, spreads the grand total back into each line's unit price,
' locks the form and writes the invoice as new or over an earlier one.
Partial Public Class frm_fatal_emt
    Inherits System.Windows.Forms.Form

    Sub listehesapla2(ByVal isktutar_ As String)
        ' Totals are kept as strings and converted with CDbl, so the decimal separator follows the
        ' current culture.
        topara = "0"
        topkdv = "0"
        topotv = "0"
        topara2 = "0"
        '
        topiskonto = isktutar_
        '
        topiskontolu = "0"
        topmasraf = "0"

        topgenel = "0"

        ' With no lines, every total row except row 2 (the discount) is zeroed and GroupSet1 is
        ' unlocked.
        If lv1.Items.Count = 0 Then
            topara = "0"
            topkdv = "0"
            btnyeniden.Visible = False
            GroupSet1.Enabled = True

            lvtoplam.Items(0).SubItems(1).Text = "0,00"
            lvtoplam.Items(1).SubItems(1).Text = "0,00"
            lvtoplam.Items(3).SubItems(1).Text = "0,00"
            lvtoplam.Items(4).SubItems(1).Text = "0,00"
            lvtoplam.Items(5).SubItems(1).Text = "0,00"
            lvtoplam.Items(6).SubItems(1).Text = "0,00"
            lvtoplam.Items(7).SubItems(1).Text = "0,00"
            Exit Sub
        End If

        '=======

        If lvmasraf.Items.Count = 0 Then
            topmasraf = "0"
        Else
            ' The expense total comes from the label that maslistehesapla fills, so that method
            ' must run first for a new expense to count.
            topmasraf = lblmasraftutar.Text
        End If

        btnyeniden.Visible = True
        GroupSet1.Enabled = False
        '
        For t As Integer = 0 To lv1.Items.Count - 1
            ' Each line contributes column 10 to the base sum, column 15 to topotv and column 13
            ' to the VAT sum.
            topara = (CDbl(topara) * 1) + (CDbl(lv1.Items(t).SubItems(10).Text) * 1)
            topotv = (CDbl(topotv) * 1) + (CDbl(lv1.Items(t).SubItems(15).Text) * 1)
            topkdv = (CDbl(topkdv) * 1) + (CDbl(lv1.Items(t).SubItems(13).Text) * 1) 'kdv li toplam
        Next
        '
        '-----------
        '
        txtiskonto.Text = CDbl(isktutar_) * 100 / CDbl(topara) * 1
        ' The discount amount becomes a percentage of the base sum. For example, 50 off 1000 gives
        ' 5,00.
        txtiskonto.Text = Modgenel.paraformat(txtiskonto.Text, 2, False)
        topiskonto = isktutar_
        '
        '
        If (CDbl(txtiskonto.Text) * 1) > 0 Then
            ' VAT is cut by the same percentage. With 5 percent, a VAT sum of 180 becomes 171.
            topkdv = (CDbl(topkdv) * 1) - ((CDbl(topkdv) * 1 / 100) * CDbl(txtiskonto.Text))

        End If

        ' The line amounts in column 10 already hold the excise, so only the discount is taken
        ' off. VAT stays out here and is added to the grand total separately.
        topiskontolu = ((CDbl(topara)) * 1) - ((CDbl(topiskonto)) * 1) 'iskontolu tutar(iskontolu toplam)

        lvtoplam.Items(0).SubItems(1).Text = Modgenel.paraformat(topara, 2, True)
        lvtoplam.Items(1).SubItems(1).Text = Modgenel.paraformat(topotv, 2, True)
        lvtoplam.Items(2).SubItems(1).Text = Modgenel.paraformat(topiskonto, 2, True)

        lvtoplam.Items(3).SubItems(1).Text = Modgenel.paraformat(topiskontolu, 2, True)

        lvtoplam.Items(4).SubItems(1).Text = Modgenel.paraformat(topmasraf, 2, True)

        lvtoplam.Items(5).SubItems(1).Text = Modgenel.paraformat(CStr(topkdv * 1), 2, True) 'iskontolu toplamdan kdv çıkartılmış için ayrıca ekleme yapılıyor.

        lvtoplam.Items(6).SubItems(1).Text = Modgenel.paraformat(lblaltyuvarla.Text, 2, True)

        ' Grand total = discounted amount + expenses + reduced VAT + rounding label. For example,
        ' 950 + 0 + 171 + 0 = 1121.
        topgenel = (CDbl(topiskontolu) * 1) + (CDbl(topmasraf) * 1) + (CDbl(topkdv) * 1) + (CDbl(lblaltyuvarla.Text) * 1)

        lvtoplam.Items(7).SubItems(1).Text = Modgenel.paraformat(topgenel, 2, True)

    End Sub
    '
    Private Sub cmmekle_ack_Click(sender As System.Object, e As System.EventArgs) Handles cmmekle_ack.Click
        ' The current description is offered as the default. The answer is trimmed and cut to 100
        ' characters.
        yeniaciklama = InputBox("Fatura İçin Açıklama Belirtiniz..", "Açıklama", lblaciklama.Text)
        yeniaciklama = Trim(yeniaciklama)
        '
        If Len(yeniaciklama) > 100 Then
            yeniaciklama = yeniaciklama.Substring(0, 100)
        End If


        ' An empty or one-character answer falls back to the invoice type name followed by
        ' "Faturası".
        If Len(yeniaciklama) < 2 Then
            lblaciklama.Text = cmbfattur.Text & " Faturası"
        Else
            lblaciklama.Text = yeniaciklama
        End If
        '
    End Sub

    Private Sub cmmekle_masraf_Click(sender As System.Object, e As System.EventArgs) Handles cmmekle_masraf.Click
        modmasraf()
    End Sub

    Sub modmasraf()

        ' Expenses can only be added once the invoice has at least one line.
        If lv1.Items.Count = 0 Then
            MsgBox("Liste Boş !", vbExclamation)
            Exit Sub
        End If

        ' These controls stay disabled while the expense panel is open. btnmasrafekle_Click
        ' enables the same set again, except GroupSet1, which stays locked while lines exist.
        cmmekk.Enabled = False
        cmkaismenu.Enabled = False

        btnkaydet.Enabled = False
        btnvazgec.Enabled = False

        GroupSet3.Enabled = False
        ' The expense panel opens and the rest of the form is locked until btnmasrafekle_Click
        ' finishes.
        GroupMasraf.Visible = True
        lv1.Enabled = False
        GroupSet1.Enabled = False
        GroupSet4.Enabled = False
        '
        btnmasrafekle.Enabled = True
        '
        Try
            cmbmasraf.Focus()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub cmbmasraf_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbmasraf.KeyPress

        ' Enter moves the cursor through the expense fields in the order name, rate, amount, add
        ' button.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtmasrafkdv.Focus()
        End If

    End Sub

    Private Sub txtmasrafkdv_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtmasrafkdv.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtmasraftutar.Focus()
        End If

        ' Only digits, backspace and comma pass through. Every other key, Enter included, is
        ' swallowed.
        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If

    End Sub

    Private Sub txtmasraftutar_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtmasraftutar.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            btnmasrafekle.Focus()
        End If

        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If

    End Sub

    Sub masrafkartbilgial()
        Try
            ' Looks up the expense card by its exact name, using a parameter. The card code and
            ' VAT rate fill the panel.
            Modgenel.cmd2S = New SqlClient.SqlCommand("Select * From tbl_ggmst where gg_ad = @gg_ad", Modgenel.conS)
            Modgenel.cmd2S.Parameters.AddWithValue("@gg_ad", cmbmasraf.Text)
            Modgenel.dread2S = Modgenel.cmd2S.ExecuteReader
            Modgenel.dread2S.Read()
            '
            lblmasrafkod.Text = Modgenel.dread2S.Item("gg_kod").ToString
            txtmasrafkdv.Text = CDbl(Modgenel.dread2S.Item("kdvyzde").ToString) * 1
            '
            Modgenel.dread2S.Close()
            Modgenel.cmd2S.Dispose()
        Catch ex As Exception
            ' When no row matches, Item throws and both fields fall back to "0". The reader and
            ' command are still closed.
            lblmasrafkod.Text = "0"
            txtmasrafkdv.Text = "0"
            Modgenel.dread2S.Close()
            Modgenel.cmd2S.Dispose()
        End Try

    End Sub

    Private Sub btnmasrafekle_Click(sender As System.Object, e As System.EventArgs) Handles btnmasrafekle.Click

        ' The card code is only filled by masrafkartbilgial, which runs when the combo loses
        ' focus. An unmatched name leaves "0" and is rejected here.
        If cmbmasraf.Text = "" Or lblmasrafkod.Text = "" Or lblmasrafkod.Text = "0" Then
            MsgBox("Masraf Kartı Seçiniz.. !", vbExclamation)
            Exit Sub
        End If

        ' The amount must pass rakamkontrol as nonzero. A zero VAT rate is allowed and is
        ' normalised to "0".
        Modgenel.mm = CInt(rakamkontrol(txtmasraftutar.Text, False))
        If Modgenel.mm = 0 Then
            MsgBox("Geçersiz Masraf Tutarı !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Modgenel.mm = CInt(rakamkontrol(txtmasrafkdv.Text, False))
        If Modgenel.mm = 0 Then txtmasrafkdv.Text = "0"

        ' Reloads the card, so the rate shown and used below is the card's stored rate rather than
        ' the typed one.
        masrafkartbilgial()
        btnmasrafekle.Enabled = False
        '
        '
        If txtmasrafkdv.Text * 1 = 0 Then
            yenimasraftutar = txtmasraftutar.Text
        ElseIf txtmasrafkdv.Text * 1 = 1 Then
            yenimasraftutar = txtmasraftutar.Text * 1.01
        ElseIf txtmasrafkdv.Text * 1 = 8 Then
            yenimasraftutar = txtmasraftutar.Text * 1.08
            lmas_kdv = "0"
        ElseIf txtmasrafkdv.Text * 1 = 10 Then
            yenimasraftutar = txtmasraftutar.Text * 1.1
            lmas_kdv = "0"
        ElseIf txtmasrafkdv.Text * 1 = 18 Then
            yenimasraftutar = txtmasraftutar.Text * 1.18
            lmas_kdv = "0"
        ElseIf txtmasrafkdv.Text * 1 = 20 Then
            yenimasraftutar = txtmasraftutar.Text * 1.2
            lmas_kdv = "0"
        Else
            yenimasraftutar = txtmasraftutar.Text * (1 + ((txtmasrafkdv.Text * 1) / 100))
            lmas_kdv = "0"
        End If
        '
        '
        lmas_kdv = (yenimasraftutar * 1) - (txtmasraftutar.Text * 1)
        '
        masraf_li_ekle(yenimasraftutar, lmas_kdv)

        ' The expense sum must be refreshed before the grand total is recalculated.
        maslistehesapla()
        listehesapla()

        cmmekk.Enabled = True
        cmkaismenu.Enabled = True

        btnkaydet.Enabled = True
        btnvazgec.Enabled = True

        GroupSet3.Enabled = True
        GroupMasraf.Visible = False
        lv1.Enabled = True
        ' GroupSet1 is unlocked again only when the invoice has no lines.
        GroupSet1.Enabled = (lv1.Items.Count = 0)
        GroupSet4.Enabled = True
        '
        Try
            lvtoplam.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Sub masraf_li_ekle(ByVal mastutar_ As String, ByVal maskdvsi_ As String)

        ' Each expense row stores the name, then the rate, the gross amount, the card code and the
        ' VAT part as subitems 1 to 4.
        lvmasraf.Items.Add(cmbmasraf.Text, 0)
        lvmasraf.Items(lvmasraf.Items.Count - 1).SubItems.Add(txtmasrafkdv.Text)
        lvmasraf.Items(lvmasraf.Items.Count - 1).SubItems.Add(mastutar_) 'kdvli tutar
        lvmasraf.Items(lvmasraf.Items.Count - 1).SubItems.Add(lblmasrafkod.Text)
        lvmasraf.Items(lvmasraf.Items.Count - 1).SubItems.Add(maskdvsi_)
    End Sub

    Sub maslistehesapla()

        ' With no expenses, both the label and row 4 of the totals show "0".
        If lvmasraf.Items.Count = 0 Then
            lblmasraftutar.Text = "0"
            lvtoplam.Items(4).SubItems(1).Text = lblmasraftutar.Text
            Exit Sub
        End If

        mamastoplam = "0"
        makdvtoplam = "0"

        ' Sums the gross amounts (subitem 2) and the VAT parts (subitem 4). Only the gross sum is
        ' displayed and passed on.
        For t As Integer = 0 To lvmasraf.Items.Count - 1
            mamastoplam = (CDbl(mamastoplam) * 1) + (CDbl(lvmasraf.Items(t).SubItems(2).Text) * 1)
            makdvtoplam = (CDbl(makdvtoplam) * 1) + (CDbl(lvmasraf.Items(t).SubItems(4).Text) * 1)
        Next

        lblmasraftutar.Text = Modgenel.paraformat(mamastoplam, 2, True)

        lvtoplam.Items(4).SubItems(1).Text = lblmasraftutar.Text

    End Sub

    Private Sub cmbmasraf_LostFocus(sender As Object, e As System.EventArgs) Handles cmbmasraf.LostFocus

        If cmbmasraf.Text = "" Then
            Exit Sub
        End If

        masrafkartbilgial()


    End Sub

    Private Sub cmmmasekle1_Click(sender As System.Object, e As System.EventArgs) Handles cmmmasekle1.Click
        modmasraf()
    End Sub

    Sub masrafsecilmi()

        Try
            ' SelectedItems(0) throws when nothing is selected, so the catch turns that into
            ' Modgenel.mm = 0.
            Modgenel.kk = lvmasraf.SelectedItems(0).Text
            Modgenel.mm = 1
        Catch ex As Exception
            Modgenel.mm = 0
        End Try

    End Sub

    Private Sub cmmmassil1_Click(sender As System.Object, e As System.EventArgs) Handles cmmmassil1.Click

        If lvmasraf.Items.Count = 0 Then Exit Sub
        ' mm is reset first so a stale value from an earlier check cannot pass as a selection.
        Modgenel.mm = 0
        masrafsecilmi()

        If Modgenel.mm = 0 Then
            MsgBox("Masraf Seçiniz !", vbExclamation)
            Exit Sub
        End If
        '
        Modgenel.ans = MsgBox("Masraf Girişi Siliniyor..", MsgBoxStyle.YesNo, "Onay")
        If Modgenel.ans = vbNo Then Exit Sub
        ' Removes the first selected expense, then recalculates the expense total and the grand
        ' total in that order.
        lvmasraf.Items.Remove(lvmasraf.SelectedItems.Item(0))
        maslistehesapla()
        listehesapla()
    End Sub

    Sub sasecilimi()

        Try
            ' Works the same way as masrafsecilmi, but for the item list lv1.
            Modgenel.kk = lv1.SelectedItems(0).Text
            Modgenel.mm = 1
        Catch ex As Exception
            Modgenel.mm = 0
        End Try

    End Sub

    Private Sub lv1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lv1.DoubleClick
        liecikart()
    End Sub

    Sub liecikart()

        If lv1.Items.Count = 0 Then Exit Sub

        Modgenel.mm = 0
        sasecilimi()

        If Modgenel.mm = 0 Then
            Exit Sub
        End If
        '
        Modgenel.ans = MsgBox("Satır Girişi Siliniyor..", MsgBoxStyle.YesNo, "Onay")
        If Modgenel.ans = vbNo Then Exit Sub
        ' After a line is removed, only the grand total is recalculated. The expense list is left
        ' unchanged.
        lv1.Items.Remove(lv1.SelectedItems.Item(0))
        '
        listehesapla()

        '
    End Sub

    Private Sub btnyeniden_Click(sender As System.Object, e As System.EventArgs) Handles btnyeniden.Click
        listehesapla()
    End Sub

    Private Sub btnkaydet_Click(sender As System.Object, e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()

    End Sub
    Private Sub cmm_kaydet_Click(sender As System.Object, e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()

    End Sub

    Sub kayitislemler()
        ' The checks run in order: account, positive grand total, at least one line, then invoice
        ' number after all text boxes are trimmed.
        If cmbch.Text = "" Or lblchkod.Text = "" Or lblchkod.Text = "0" Or lblchkod.Text = "-" Then
            MsgBox("C/H Seçimi !", vbExclamation)
            Exit Sub
        End If
        '
        If lvtoplam.Items(7).SubItems(1).Text * 1 <= 0 Then
            MsgBox("Geçersiz Fat.Alt Toplamı !", vbExclamation)
            Exit Sub
        End If
        '
        '
        If lv1.Items.Count = 0 Then
            MsgBox("Fatura Detayı Boş !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        '
        '
        Modgenel.texttrim(Me)

        If txtfatno.Text = "" Then
            MsgBox("Fat. No !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        '
        '
        If lblaciklama.Text = "" Then lblaciklama.Text = cmbfattur.Text & " Faturası"
        If txtozelkod.Text = "" Then txtozelkod.Text = "0"
        '
        Modgenel.mm = CInt(rakamkontrol(txtiskonto.Text, False))
        If Modgenel.mm = 0 Then txtiskonto.Text = "0"
        '
        detaybirimalhesapla()
        '
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        btnkapat.Enabled = False
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False
        GroupSet3.Enabled = False
        GroupSet4.Enabled = False
        int_fatmst = 0
        ' Uses the first 10 characters of the date's text and the hours and minutes of the time
        ' field.
        islemtarih = dttarih.Value.Date.ToString.Substring(0, 10) & " " & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)

        '
        '
        If lbldurum.Text = "y" Then 'yeni fatura kayıt  '' sıfırdan kayıt yap...
            ' A new invoice's id gets a prefix chosen by the invoice type index, 0 or 1. For any
            ' other index, no save call runs.
            If cmbfattur.SelectedIndex = 0 Then

                lblfatid.Text = "EA" & sidolustur()

                fatkaydet()
            ElseIf cmbfattur.SelectedIndex = 1 Then

                lblfatid.Text = "EI" & sidolustur()

                fatkaydet()
            End If

        ElseIf lbldurum.Text = "d" Then 'daha önce kaydedilen faturanın üzerine yaz
            ' An existing invoice is deleted and then saved again. DoEvents lets pending window
            ' messages run between the two steps.
            siliverfat(True)
            Application.DoEvents()
            fatkaydet()
        End If
        '
        xacilisset()
        btnkapat.Enabled = True

        '
        If frm_fatalliste.Visible = True Then frm_fatalliste.listeyukle()

    End Sub

    Sub detaybirimalhesapla()
        normaltop = "0"
        satirnormaltop = "0"
        '
        For i As Integer = 0 To lv1.Items.Count - 1
            satirnormaltop = "0"
            ' A line's gross = column 10 + column 13. Its unit price in column 12 is gross divided
            ' by the quantity in column 4, to 4 decimals.
            satirnormaltop = (CDbl(lv1.Items(i).SubItems(10).Text) * 1) + (CDbl(lv1.Items(i).SubItems(13).Text) * 1)
            '
            normaltop = (CDbl(normaltop) * 1) + (CDbl(satirnormaltop))
            lv1.Items(i).SubItems(12).Text = paraformat((satirnormaltop * 1) / (CDbl(lv1.Items(i).SubItems(4).Text) * 1), "4", False) 'br.fiyat

        Next

        ' The shrink rate is 100 − 100 × grand total / sum of line grosses. For example, 1121
        ' against 1180 gives 95, so the rate is 5.
        sonindoran = (100 * CDbl(lvtoplam.Items(7).SubItems(1).Text)) / (CDbl(normaltop) * 1)

        sonindoran = 100 - (CDbl(sonindoran) * 1)
        ' Each unit price is cut by that percentage. When expenses or rounding push the grand
        ' total above the gross sum, the rate is negative and prices rise.
        For l As Integer = 0 To lv1.Items.Count - 1
            lv1.Items(l).SubItems(12).Text = (CDbl(lv1.Items(l).SubItems(12).Text) * 1) - (((CDbl(lv1.Items(l).SubItems(12).Text) * 1) / 100) * (CDbl(sonindoran)))
        Next
    End Sub


End Class
