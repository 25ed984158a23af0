' Handles expense entry, invoice saving and invoice deletion on this purchase invoice form.
' Expense cards are looked up by name, their amounts are grossed up by the card's VAT rate, and
' each expense becomes a row in lvmasraf. Saving runs kayitislemler, which validates the form,
' spreads the footer total over line unit prices, and calls fatkaydet to write the master,
' account, expense and line records. Editing first removes the stored invoice through
' siliverfat(True), then writes it again under the same lblfatid. The routines share module-level
' flags such as mm and int_fatmst, which later steps read to detect failure.
Imports System.Data.SqlClient

Partial Public Class frm_fatal_akr
    Inherits System.Windows.Forms.Form

    Private Sub txtmasraftutar_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtmasraftutar.KeyPress
        ' Enter sends focus to the add button. Other non-digit keys are swallowed unless they are
        ' backspace (code 8) or the comma decimal separator, so a pasted value can still contain
        ' other characters.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            Me.btnmasrafekle.Focus()
        End If

        If Char.IsDigit(e.KeyChar) = False Then
            If Not e.KeyChar = ChrW(8) Then
                If Not e.KeyChar = ","c Then e.Handled = True
            End If
        End If
    End Sub

    Private Sub cmbmasraf_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbmasraf.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            Me.txtmasrafkdv.Focus()
        End If
    End Sub

    Private Sub cmbmasraf_LostFocus(sender As Object, e As System.EventArgs) Handles cmbmasraf.LostFocus
        ' The lookup runs only for non-empty text, so leaving the box empty keeps the code and
        ' rate already shown.
        If Me.cmbmasraf.Text <> "" Then masrafkartbilgial()
    End Sub

    ''' <summary>
    ''' Reads the expense card whose gg_ad equals the combo text and fills lblmasrafkod and
    ''' txtmasrafkdv. If no row matches, Read returns False and reading a field throws, so the catch
    ''' writes "0" to both fields. btnmasrafekle treats a code of "0" as no card selected.
    ''' Multiplying kdvyzde by 1 turns it into a number before display, so a stored "18.00" shows as
    ''' 18.
    ''' </summary>
    Sub masrafkartbilgial()
        Try
            cmd2S = New SqlCommand("Select * From tbl_ggmst where gg_ad = @gg_ad", conS)
            cmd2S.Parameters.AddWithValue("@gg_ad", Me.cmbmasraf.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            Me.lblmasrafkod.Text = dread2S("gg_kod").ToString
            Me.txtmasrafkdv.Text = dread2S("kdvyzde").ToString * 1
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            Me.lblmasrafkod.Text = "0"
            Me.txtmasrafkdv.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    Private Sub btnmasrafekle_Click(sender As Object, e As System.EventArgs) Handles btnmasrafekle.Click
        ' "0" is the value masrafkartbilgial leaves when the typed name matched no card.
        If Me.cmbmasraf.Text = "" Or Me.lblmasrafkod.Text = "" Or Me.lblmasrafkod.Text = "0" Then
            MsgBox("Masraf Kartı Seçiniz.. !", vbExclamation)
            Exit Sub
        End If

        ' rakamkontrol returning 0 is taken as an invalid number. The VAT field falls back to "0"
        ' instead of rejecting the expense.
        mm = rakamkontrol(Me.txtmasraftutar.Text, False)
        If mm = 0 Then
            MsgBox("Geçersiz Masraf Tutarı !", vbExclamation)
            Exit Sub
        End If

        mm = rakamkontrol(Me.txtmasrafkdv.Text, False)
        If mm = 0 Then Me.txtmasrafkdv.Text = "0"

        ' The lookup runs again before the amount is computed, so the card's VAT rate replaces any
        ' rate typed by hand.
        masrafkartbilgial()

        btnmasrafekle.Enabled = False

        If Me.txtmasrafkdv.Text * 1 = 0 Then
            yenimasraftutar = Me.txtmasraftutar.Text
        ElseIf Me.txtmasrafkdv.Text * 1 = 1 Then
            yenimasraftutar = Me.txtmasraftutar.Text * 1.01
        ElseIf Me.txtmasrafkdv.Text * 1 = 8 Then
            yenimasraftutar = Me.txtmasraftutar.Text * 1.08
            lmas_kdv = "0"
        ElseIf Me.txtmasrafkdv.Text * 1 = 10 Then
            yenimasraftutar = Me.txtmasraftutar.Text * 1.1
            lmas_kdv = "0"
        ElseIf Me.txtmasrafkdv.Text * 1 = 18 Then
            yenimasraftutar = Me.txtmasraftutar.Text * 1.18
            lmas_kdv = "0"
        ElseIf Me.txtmasrafkdv.Text * 1 = 20 Then
            yenimasraftutar = Me.txtmasraftutar.Text * 1.2
            lmas_kdv = "0"
        End If

        lmas_kdv = (yenimasraftutar * 1 - Me.txtmasraftutar.Text * 1)
        ' The gross amount and the VAT amount go into the new lvmasraf row. maslistehesapla then
        ' totals them and listehesapla recalculates the footer.
        masraf_li_ekle(yenimasraftutar, lmas_kdv)

        maslistehesapla()
        listehesapla()

        Me.cmmekk.Enabled = True
        Me.cmkaismenu.Enabled = True
        Me.btnkaydet.Enabled = True
        Me.btnvazgec.Enabled = True
        Me.GroupSet3.Enabled = True
        Me.GroupMasraf.Visible = False
        Me.lv1.Enabled = True
        ' The header group stays editable only while the invoice has no lines.
        Me.GroupSet1.Enabled = (Me.lv1.Items.Count = 0)
        Me.GroupSet4.Enabled = True
        Try
            Me.lvtoplam.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Sub maslistehesapla()
        'masraf listesi boşsa lblmasraftutar ve lvtoplam set edilecek
        If Me.lvmasraf.Items.Count = 0 Then
            Me.lblmasraftutar.Text = "0"
            Me.lvtoplam.Items(4).SubItems(1).Text = Me.lblmasraftutar.Text
        Else
            'masraf listesindeki kalemlerin tutarı toplanıp ilgili alanlara aktarılacaktır
            mamastoplam = "0"
            makdvtoplam = "0"
            For a = 0 To Me.lvmasraf.Items.Count - 1
                ' Column 2 holds each expense's VAT-inclusive amount and column 4 holds its VAT
                ' part, matching the layout written by masraf_li_ekle. Only the gross total
                ' reaches lblmasraftutar and footer row 4.
                mamastoplam = mamastoplam * 1 + Me.lvmasraf.Items(a).SubItems(2).Text * 1
                makdvtoplam = makdvtoplam * 1 + Me.lvmasraf.Items(a).SubItems(4).Text * 1
            Next
            Me.lblmasraftutar.Text = paraformat(mamastoplam, "2", True)
            Me.lvtoplam.Items(4).SubItems(1).Text = Me.lblmasraftutar.Text
        End If
    End Sub

    ''' <summary>
    ''' Fixes the lvmasraf column layout used by maslistehesapla and fatkaydet: 0 name, 1 VAT rate,
    ''' 2 gross amount, 3 card code, 4 VAT amount. Name, rate and code are read from the current
    ''' form fields, not from the parameters.
    ''' </summary>
    Sub masraf_li_ekle(mastutar_ As String, maskdvsi_ As String)
        Me.lvmasraf.Items.Add(Me.cmbmasraf.Text, 0)
        Me.lvmasraf.Items(Me.lvmasraf.Items.Count - 1).SubItems.Add(Me.txtmasrafkdv.Text)
        Me.lvmasraf.Items(Me.lvmasraf.Items.Count - 1).SubItems.Add(mastutar_)
        Me.lvmasraf.Items(Me.lvmasraf.Items.Count - 1).SubItems.Add(Me.lblmasrafkod.Text)
        Me.lvmasraf.Items(Me.lvmasraf.Items.Count - 1).SubItems.Add(maskdvsi_)
    End Sub

    Private Sub cmmmassil1_Click(sender As Object, e As System.EventArgs) Handles cmmmassil1.Click
        If Me.lvmasraf.Items.Count = 0 Then Exit Sub
        mm = 0
        ' masrafsecilmi sets mm to 1 only when an expense row is selected.
        masrafsecilmi()
        If mm = 0 Then
            MsgBox("Masraf Seçiniz !", vbExclamation)
            Exit Sub
        End If

        ans = MsgBox("Masraf Girişi Siliniyor..", MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then Exit Sub

        ' Removes the first selected row. Both totals are then rebuilt so the footer matches the
        ' remaining expenses.
        Me.lvmasraf.Items.Remove(Me.lvmasraf.SelectedItems(0))
        maslistehesapla()
        listehesapla()
    End Sub

    Sub masrafsecilmi()
        Try
            ' SelectedItems(0) throws when nothing is selected, and the catch turns that into mm =
            ' 0.
            kk = Me.lvmasraf.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub lvtoplam_DoubleClick(sender As Object, e As System.EventArgs) Handles lvtoplam.DoubleClick
        If Me.lv1.Items.Count = 0 Then Exit Sub

        yuvtutar = "0"
        ' Only the footer row captioned "+/-" accepts a rounding amount. The value is kept both in
        ' lblaltyuvarla and in footer row 6 before the totals are recalculated.
        If Me.lvtoplam.SelectedItems(0).Text = "+/-" Then
            yuvtutar = InputBox("Yuvarlama Tutarı Belirtiniz..", "+/-")
            yuvtutar = Trim(yuvtutar)
            yuvkontrol()

            If mm = 0 Then
                MsgBox("Geçersiz Tutar !", vbExclamation)
                Exit Sub
            End If

            Me.lblaltyuvarla.Text = yuvtutar
            Me.lvtoplam.Items(6).SubItems(1).Text = yuvtutar
            listehesapla()

        End If
    End Sub

    Sub yuvkontrol()
        Try
            ' Multiplying by 1 forces a numeric conversion, so text that is not a number throws
            ' and yuvkontrol sets mm to 0. An empty reply from a cancelled InputBox is treated the
            ' same way.
            kk = yuvtutar * 1
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    Private Sub cmm_kaydet_Click(sender As Object, e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub

    ''' <summary>
    ''' Sets each line's unit cost, stored in column 12, so that the lines add up to the invoice
    ''' grand total in footer row 7. Each line total is columns 10 + 13 + 15, and the unit cost is
    ''' that total divided by the quantity in column 11, formatted to 4 decimals. The gap between
    ''' the line totals and row 7 becomes a percentage cut applied to every unit cost. Example: line
    ''' totals of 1000 and a row 7 value of 950 give sonindoran = 100 - 95 = 5, so a unit cost of 10
    ''' becomes 10 - 10/100*5 = 9.5. If row 7 is larger than the line totals, sonindoran is negative
    ''' and unit costs rise.
    ''' </summary>
    Sub detaybirimalhesapla()
        normaltop = "0"
        satirnormaltop = "0"
        For i = 0 To Me.lv1.Items.Count - 1
            satirnormaltop = "0"
            satirnormaltop = Me.lv1.Items(i).SubItems(10).Text * 1 + Me.lv1.Items(i).SubItems(13).Text * 1 + _
                        Me.lv1.Items(i).SubItems(15).Text * 1
            normaltop = normaltop * 1 + satirnormaltop
            Me.lv1.Items(i).SubItems(12).Text = paraformat(satirnormaltop * 1 / Me.lv1.Items(i).SubItems(11).Text * 1, "4", False)
        Next

        sonindoran = 100 * Me.lvtoplam.Items(7).SubItems(1).Text / normaltop * 1
        sonindoran = 100 - sonindoran * 1


        For k = 0 To Me.lv1.Items.Count - 1
            Me.lv1.Items(k).SubItems(12).Text = Me.lv1.Items(k).SubItems(12).Text * 1 - Me.lv1.Items(k).SubItems(12).Text * 1 / 100 * sonindoran
        Next
    End Sub

    Sub kayitislemler()
        ' A "-" account code is rejected as well as an empty code or "0".
        If Me.cmbch.Text = "" Or Me.lblchkod.Text = "" Or Me.lblchkod.Text = "0" Or Me.lblchkod.Text = "-" Then
            MsgBox("C/H Seçimi !", vbExclamation)
            Exit Sub
        End If

        If Me.lvtoplam.Items(7).SubItems(1).Text * 1 <= 0 Then
            MsgBox("Geçersiz Fat.Alt Toplamı !", vbExclamation)
            Exit Sub
        End If

        If Me.lv1.Items.Count = 0 Then
            MsgBox("Fatura Detayı Boş !", vbExclamation)
            Exit Sub
        End If

        ' Text fields are trimmed before the invoice number is checked, so a number made only of
        ' spaces fails the check.
        texttrim(Me)

        If Me.txtfatno.Text = "" Then
            MsgBox("Fat. No !", vbExclamation)
            Exit Sub
        End If

        If Me.lblaciklama.Text = "" Then Me.lblaciklama.Text = Me.cmbfattur.Text & " Faturası"
        If Me.txtozelkod.Text = "" Then Me.txtozelkod.Text = "0"

        mm = rakamkontrol(Me.txtiskonto.Text, False)
        If mm = 0 Then Me.txtiskonto.Text = "0"

        ' Must run before fatkaydet, because the detail, supplier, stock and fuel movement calls
        ' all write the adjusted unit cost from column 12.
        detaybirimalhesapla()

        Me.btnkaydet.Enabled = False
        Me.cmm_kaydet.Enabled = False
        Me.GroupSet1.Enabled = False
        Me.GroupSet2.Enabled = False
        Me.GroupSet3.Enabled = False
        Me.GroupSet4.Enabled = False
        ' fatkaydet reads int_fatmst after the master write and again after the line writes. It
        ' starts at 0 here so that a value left from an earlier save cannot pass as success.
        int_fatmst = 0

        ' Builds the transaction stamp from the first ten characters of the date picker's
        ' culture-formatted date plus "hh:mm" from the time picker. Example: a time of 14:35:20
        ' gives "14:35".
        islemtarih = dttarih.Value.Date.ToString.Substring(0, 10) & " " & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)

        ' "y" means a new invoice and gets a new "AI"-prefixed id. "d" means an edit: the stored
        ' records are deleted with siliverfat(True), which keeps the form open and the delivery
        ' note untouched, and are then rewritten under the existing id.
        If Me.lbldurum.Text = "y" Then
            Me.lblfatid.Text = "AI" & sidolustur()
            fatkaydet()
        ElseIf Me.lbldurum.Text = "d" Then
            siliverfat(True)
            Application.DoEvents()

            fatkaydet()
        End If

        ' Runs whether or not fatkaydet completed, since fatkaydet returns early on failure
        ' without signalling the caller.
        xacilisset()

        If frm_fatalliste.Visible Then frm_fatalliste.listeyukle()
    End Sub

    Sub fatkaydet()
        ' Footer rows are passed in the order 0, 2, 1, 3, 4, 5, 6, 7, so rows 1 and 2 are swapped
        ' relative to their list positions.
        xfatmaster_ak(Me.lblchkod.Text, _
                      Me.cmbch.Text, _
                      Me.lvbilgi.Items(1).SubItems(1).Text, _
                      Me.lblekirsno.Text, _
                      Me.lblirsozelkod.Text, _
                      islemtarih, _
                      Me.txtfatno.Text, _
                      islemtarih, _
                      Me.txtozelkod.Text, _
                      Me.lblfatid.Text, _
                      Me.dtvade.Value.ToShortDateString, _
                      Me.txtiskonto.Text, _
                      Me.lblaciklama.Text, _
                      Me.cmbfattur.Text, _
                      Me.lvtoplam.Items(0).SubItems(1).Text, _
                      Me.lvtoplam.Items(2).SubItems(1).Text, _
                      Me.lvtoplam.Items(1).SubItems(1).Text, _
                      Me.lvtoplam.Items(3).SubItems(1).Text, _
                      Me.lvtoplam.Items(4).SubItems(1).Text, _
                      Me.lvtoplam.Items(5).SubItems(1).Text, _
                      Me.lvtoplam.Items(6).SubItems(1).Text, _
                      Me.lvtoplam.Items(7).SubItems(1).Text)

        ' int_fatmst still at 0 means the master insert did not succeed. The controls disabled by
        ' kayitislemler are re-enabled so the user can retry.
        If int_fatmst = 0 Then
            MsgBox("Fatura Kaydedilmedi." & vbNewLine & "Daha Fazla Hata Detayı İçin Log Dosyasını İnceleyebilirsiniz.", vbExclamation, "Hata !")

            Me.btnkaydet.Enabled = True
            Me.cmm_kaydet.Enabled = True

            Me.GroupSet1.Enabled = True
            Me.GroupSet2.Enabled = True
            Me.GroupSet3.Enabled = True
            Me.GroupSet4.Enabled = True

            Exit Sub
        End If

        ' The delivery note is linked to this invoice only when the note number is longer than one
        ' character.
        If Len(Me.lblekirsno.Text) > 1 Then push_AKirsaliye_fatno(Me.lblekirsno.Text, Me.lblfatid.Text)

        'cari kart hareketi
        isfisecimek = Me.lv1.Items(0).SubItems(1).Text
        ' The first line's column 1 text, cut to ten characters, is used in the account movement
        ' description.
        If Len(isfisecimek) > 10 Then isfisecimek = isfisecimek.Substring(0, 10)

        xcarihrk(Me.lblchkod.Text, _
                 islemtarih, _
                 Me.txtfatno.Text, _
                 Me.lblaciklama.Text, _
                 "0", _
                 Me.lvtoplam.Items(7).SubItems(1).Text, _
                 "A.Alış Faturası", _
                 "Plakasız", _
                 "AFT", _
                 Me.lblfatid.Text, _
                 sidolustur, "0", _
                 Me.txtfatno.Text, _
                 Me.dtvade.Value.ToShortDateString, "0", _
                 Me.lvtoplam.Items(2).SubItems(1).Text, _
                 isfisecimek & "- Alış", "0", "0", "0", _
                 1, 1, Me.lblchgrpint1.Text * 1, 0, "Nakit", _
                 Me.lvtoplam.Items(7).SubItems(1).Text * -1, "1", "-", "0", "1", "-", "0", "1", "A.Alış Faturası")

        ' Returning here leaves the saved master without expenses or lines, so the message asks
        ' the user to delete and save again.
        If int_chhrkkayit1 = 0 Then
            MsgBox("Cari Hareket Yazılamadı !" & vbNewLine & "Bu Faturayı Silip Tekrar Kaydediniz..", vbExclamation)
            Exit Sub
        End If

        If Me.lvmasraf.Items.Count > 0 Then
            For z = 0 To Me.lvmasraf.Items.Count - 1
                With Me.lvmasraf.Items(z)

                    ' Each expense is posted against its own card code (column 3) for its gross
                    ' amount (column 2). It is then stored as an invoice expense row carrying
                    ' every lvmasraf column.
                    xgelgithrk(.SubItems(3).Text, _
                               islemtarih, _
                               Me.txtfatno.Text, _
                               "Fat.Masrafı :" & Me.lblaciklama.Text, _
                                .SubItems(2).Text * 1, _
                               "0", "Fatura Masraf", "0", "AFT", Me.lblfatid.Text, _
                               sidolustur, Me.cmbch.Text, 0, MDI1.lb_sube.Text * 1, _
                               MDI1.lblstrCN.Text, True)

                    Application.DoEvents()


                    xfat_masraf_ak(Me.lblfatid.Text, Me.txtfatno.Text, .SubItems(3).Text, .Text, .SubItems(1).Text, .SubItems(2).Text, .SubItems(4).Text)
                End With
            Next
        End If

        For i = 0 To Me.lv1.Items.Count - 1
            With Me.lv1.Items(i)
                ' Writes the detail row using the adjusted unit cost in column 12. The same cost
                ' goes to the supplier record, the stock price update and the fuel movements
                ' below.
                xfatdetay_ak(Me.lblfatid.Text, _
                             Me.lblchkod.Text, _
                             Me.cmbch.Text, _
                             Me.txtfatno.Text, _
                             islemtarih, _
                             .Text, _
                             .SubItems(1).Text, _
                             .SubItems(11).Text, _
                             .SubItems(4).Text, _
                             "0", _
                             .SubItems(12).Text, _
                             "0", _
                             .SubItems(6).Text, _
                             .SubItems(7).Text, _
                             .SubItems(8).Text, _
                             .SubItems(13).Text, _
                             .SubItems(10).Text, _
                             .SubItems(14).Text, _
                             .SubItems(9).Text, _
                             .SubItems(15).Text, _
                             "AK", _
                             .SubItems(2).Text, _
                             .SubItems(3).Text, _
                             .SubItems(5).Text, _
                             "0")
                xakar_tedarikci(.Text, _
                                    Me.lblchkod.Text, _
                                    Me.cmbch.Text, _
                                    .SubItems(12).Text, Me.lblfatid.Text)

                Application.DoEvents()

                'aşağıdaki akardetayı silmek içindir
                If Not .SubItems(16).Text = "0" Then delete_akrhrk_karsikod(.SubItems(16).Text, False)

                push_akrstok_fiyat(.Text, True, _
                                       .SubItems(12).Text, "0", "0", .SubItems(8).Text, .SubItems(4).Text, .SubItems(9).Text, Me.lblfatid.Text)


                ' For items whose project code is "XR", a second movement is written first, under
                ' the account code returned by get_akrmuhskod. After that comes the item's own
                ' movement, the same one that every other item gets alone.
                xr_prkod = get_akrprojkod(.Text)
                If xr_prkod = "XR" Then xr_muhkod = get_akrmuhskod(.Text)

                If xr_prkod = "XR" Then
                    xakarhrk(xr_muhkod, islemtarih, Me.txtfatno.Text, Me.lblaciklama.Text, .SubItems(2).Text, _
                             "0", "Akaryakıt Faturası", _
                             .SubItems(12).Text, "0", Me.lblfatid.Text, .SubItems(12).Text, _
                             .SubItems(14).Text, .SubItems(7).Text, "AFT", Me.lblfatid.Text, _
                             sidolustur, "0", Me.lblchgrpint1.Text * 1, True, conS)

                    Application.DoEvents()

                    xakarhrk(.Text, islemtarih, Me.txtfatno.Text, Me.lblaciklama.Text, .SubItems(2).Text, _
                                 "0", "Akaryakıt Faturası", _
                                 .SubItems(12).Text, "0", Me.lblfatid.Text, .SubItems(12).Text, _
                                 .SubItems(14).Text, .SubItems(7).Text, "AFT", Me.lblfatid.Text, _
                                 sidolustur, "0", Me.lblchgrpint1.Text * 1, True, conS)
                Else
                    xakarhrk(.Text, islemtarih, Me.txtfatno.Text, Me.lblaciklama.Text, .SubItems(2).Text, _
                             "0", "Akaryakıt Faturası", _
                             .SubItems(12).Text, "0", Me.lblfatid.Text, .SubItems(12).Text, _
                             .SubItems(14).Text, .SubItems(7).Text, "AFT", Me.lblfatid.Text, _
                             sidolustur, "0", Me.lblchgrpint1.Text * 1, True, conS)
                End If
            End With
        Next

        ' A failed expense or line insert clears int_fatmst. The master is already saved.
        If int_fatmst = 0 Then
            MsgBox("Fatura Satırları Yazılamadı !" & vbNewLine & "Bu Faturayı Silip Tekrar Kaydediniz..", vbExclamation)
            Exit Sub
        End If
        MsgBox("Kayıt Başarılı !")


    End Sub

    Private Sub cmmsill_Click(sender As Object, e As System.EventArgs) Handles cmmsill.Click
        ' Requires an existing invoice id and a selected account before any authorisation is asked
        ' for.
        If Me.lblfatid.Text = "" Or Me.lblfatid.Text = "0" Or Me.cmbch.Text = "" Or Me.lblchkod.Text = "" Or Me.lblchkod.Text = "0" Then
            MsgBox("Fatura Seçiniz !", vbExclamation)
            Exit Sub
        End If

        ' Cancelling the password dialog yields an empty string, which then fails the comparison
        ' with MDI1.lblyetsifre.
        If Dialog1.ShowDialog = Windows.Forms.DialogResult.OK Then strnumber = Dialog1.txtsifre.Text Else strnumber = ""
        Dialog1.Dispose()

        If strnumber <> MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yetki Şifresi !", vbExclamation)
            Exit Sub
        End If

        ans = MsgBox("Seçili " & Me.txtfatno.Text & " No'lu," & Me.cmbch.Text & " Faturası Silinsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbNo Then Exit Sub

        siliverfat(False)
    End Sub

    ''' <summary>
    ''' Removes every stored record of the invoice in lblfatid: fuel movements, stock card state for
    ''' the lines in lvilk, supplier rows, expense rows, expense-card movements, account movements
    ''' and the master/detail rows. The account and detail deletions use lblilkchkod, not the
    ''' currently selected lblchkod. With duzeltmeicinmi_ True the steps run silently for a re-save;
    ''' with False the delivery note is reset, the list form is refreshed and this form closes.
    ''' </summary>
    Sub siliverfat(duzeltmeicinmi_ As Boolean)

        delete_akrhrk_karsikod(Me.lblfatid.Text, False)

        'listede yer alan kalemlerin akaryakıt stok tablosundaki bilgileri eski haline getiriliyor
        If Me.lvilk.Items.Count > 0 Then
            For i = 0 To Me.lvilk.Items.Count - 1
                push_akrkart(Me.lvilk.Items(i).Text, "*")
            Next
        End If

        delete_akrted(Me.lblfatid.Text)
        delete_akrfatdetay_msrf(Me.lblfatid.Text)
        delete_ggislemkarsikod(Me.lblfatid.Text, "*")
        delete_chhrk_karsikod(Me.lblfatid.Text, Me.lblilkchkod.Text)
        delete_ftrakralm(Me.lblfatid.Text, Me.lblilkchkod.Text, Me.txtfatno.Text)


        'fatura öncesi irsaliyenin olduğu durum normal hale getirilmelidir
        If Not duzeltmeicinmi_ Then push_AKirsaliye_NORMAL(Me.lblekirsno.Text)

        If Not duzeltmeicinmi_ Then
            MsgBox("Silme Başarılı !")

            If frm_fatalliste.Visible Then frm_fatalliste.listeyukle()
            Me.Close()
        End If
    End Sub
End Class
