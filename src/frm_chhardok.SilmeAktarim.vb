Imports System.Data.SqlClient
Partial Public Class frm_chhardok
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the selected transaction only after a password check and a yes/no confirmation.
    ''' Linked records are removed according to the type read from column 7, and then the list is
    ''' reloaded.
    ''' </summary>
    Private Sub cmmsecsil_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmmsecsil.Click
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        ' If nothing is selected, or the row has no column 7 (blank and footer rows), the read
        ' throws. "*" then marks the case so that nothing is deleted.
        Try : secislemturu = lv1.SelectedItems(0).SubItems(7).Text : Catch ex As Exception : secislemturu = "*" : End Try
        If secislemturu = "*" Then Exit Sub
        ' Column 12 is vardiyano in the order listedoldur adds subitems. Any value other than "0"
        ' marks a shift movement, and this handler refuses it.
        If lv1.SelectedItems(0).SubItems(12).Text <> "0" Then
            MsgBox("Vardiya Hareketi Bu Bölümden Silinemez !" & vbCrLf & _
                   "İlgili Vardiya Hesabını Geri Alınız.", MsgBoxStyle.Exclamation) : Exit Sub
        End If

        ' belgeid (column 11) and karsikod (column 10) are captured before the dialogs, so the
        ' branches below all act on this row.
        secbelgeid = lv1.SelectedItems(0).SubItems(11).Text
        seckarsikod = lv1.SelectedItems(0).SubItems(10).Text

        ' Cancelling the dialog sets strnumber to "", and the comparison below decides whether the
        ' deletion goes ahead.
        If Dialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()
        If strnumber <> MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yetki Şifresi !", MsgBoxStyle.Exclamation) : Exit Sub
        End If

        ans = MsgBox("Seçili " & secislemturu & " Hareketi Silinsin mi ? ", MsgBoxStyle.Question + vbYesNo, "Onay")
        If ans = vbNo Then Exit Sub

        ' Both slip types go to sthrkfisssil. True selects its akr branch and False its emt
        ' branch.
        If secislemturu = "Akr.Hareket Fişi" Then
            sthrkfisssil(secbelgeid, seckarsikod, True)

        ElseIf secislemturu = "Emt.Hareket Fişi" Then
            sthrkfisssil(secbelgeid, seckarsikod, False)

        ElseIf secislemturu = "Emt.Hareket Fişi" Then
            Exit Sub

        ElseIf secislemturu = "Mutabakat" Then
            ' Removes this account's cari rows with the selected belgeid, then the gelir-gider
            ' rows whose karsikod is that belgeid. If frm_chliste is open, it is refreshed too.
            delete_chhrk_blgID(secbelgeid, lblkod.Text)
            Application.DoEvents()
            delete_ggislemkarsikod(secbelgeid, "*")
            MsgBox("İşlem silindi !")
            listeyukle()
            If frm_chliste.Visible Then frm_chliste.listeyukle()

        ElseIf secislemturu = "Mahsup İşlemi" Then
            ' The counterpart is deleted only in the table named by karsitur in column 9. Any
            ' other karsitur value leaves only the cari rows removed.
            delete_chhrk_blgID(secbelgeid, lblkod.Text)
            Application.DoEvents()
            If lv1.SelectedItems(0).SubItems(9).Text = "Gelir-Gider" Then
                delete_ggislemkarsikod(secbelgeid, "*")
            ElseIf lv1.SelectedItems(0).SubItems(9).Text = "Personel" Then
                delete_prshrkkarsikod(secbelgeid, "*")
            ElseIf lv1.SelectedItems(0).SubItems(9).Text = "Müşteri-Satıcı" Then
                delete_chhrk_karsikod(secbelgeid, "*")
            End If
            MsgBox("Silme Başarılı !")
            listeyukle()

        ElseIf secislemturu = "Mahsup" Then
            ' Handled exactly like "Mahsup İşlemi": the cari rows first, then the counterpart
            ' chosen by karsitur.
            delete_chhrk_blgID(secbelgeid, lblkod.Text)
            Application.DoEvents()
            If lv1.SelectedItems(0).SubItems(9).Text = "Gelir-Gider" Then
                delete_ggislemkarsikod(secbelgeid, "*")
            ElseIf lv1.SelectedItems(0).SubItems(9).Text = "Personel" Then
                delete_prshrkkarsikod(secbelgeid, "*")
            ElseIf lv1.SelectedItems(0).SubItems(9).Text = "Müşteri-Satıcı" Then
                delete_chhrk_karsikod(secbelgeid, "*")
            End If
            MsgBox("Silme Başarılı !")
            listeyukle()

        ElseIf secislemturu = "Mahsup-T" Then
            ' Unlike the two Mahsup cases, karsitur is not checked here. Rows keyed by this
            ' belgeid are deleted from the cari, personnel and gelir-gider sides.
            delete_chhrk_blgID(secbelgeid, lblkod.Text)
            Application.DoEvents()
            delete_chhrk_karsikod(secbelgeid, "*")
            delete_prshrkkarsikod(secbelgeid, "*")
            delete_ggislemkarsikod(secbelgeid, "*")
            MsgBox("Silme Başarılı !")
            listeyukle()

        ElseIf secislemturu = "Vade Farkı" Then
            ' "Vade Farkı" returns silently, without the refusal message shown for other types.
            Exit Sub
        Else
            ' Any type not listed above only shows this message; nothing is deleted.
            MsgBox(secislemturu & " Bu Bölümden Silinemez !", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Removes a stock movement slip. It deletes the gelir-gider rows by karsikod and by belgeid,
    ''' then the stock movement rows, then pushes each product card found in lvidetay. Last, it
    ''' deletes the account's cari rows and detail rows for the same belgeid.
    ''' </summary>
    Sub sthrkfisssil(ByVal belgeid_ As String, ByVal karsikod_ As String, ByVal akrmi_ As Boolean)
        Application.DoEvents()
        If akrmi_ = False Then 'emtialar cıktıysa bu calisir 

            delete_ggislemkarsikod(belgeid_, "*")
            delete_ggislembelgeid(belgeid_, "*")

            Application.DoEvents()

            delete_emtislemkarsikod(belgeid_, "*")

            ' Cards are pushed only for rows lvidetay holds at this moment. listedoldur leaves
            ' lvidetay empty, so it has rows only if something refilled it after the last reload.
            If lvidetay.Items.Count > 0 Then
                For i As Int32 = 0 To lvidetay.Items.Count - 1
                    ' The branch number from MDI1.lb_sube is converted to a number with *1 before
                    ' being passed.
                    push_emtkart(lvidetay.Items(i).Text, "*", MDI1.lb_sube.Text * 1)
                Next
            End If

        Else
            delete_ggislemkarsikod(belgeid_, "*")
            delete_ggislembelgeid(belgeid_, "*")

            Application.DoEvents()

            delete_arkislemkarsikod(belgeid_, "*")

            If lvidetay.Items.Count > 0 Then
                For i As Int32 = 0 To lvidetay.Items.Count - 1
                    push_akrkart(lvidetay.Items(i).Text, "*")
                Next
            End If
        End If

        ' The cari rows and their details are removed after the stock side in both branches, and
        ' this account's lists are reloaded afterwards.
        delete_chhrk_blgID(belgeid_, lblkod.Text)
        delete_chhdt_blgID(belgeid_, lblkod.Text)
        MsgBox("İşlem silindi !", MsgBoxStyle.Information)
        listeyukle()

        If frm_chliste.Visible Then frm_chliste.listeyukle()
    End Sub

    ''' <summary>
    ''' Opens the slip form only for "Borç Fişi" or "Alacak Fişi" rows whose shift number is "0".
    ''' Other rows do nothing.
    ''' </summary>
    Private Sub cmmislemdetay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmmislemdetay.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        ' On a failed read, secislemturu becomes "", so neither branch below matches.
        Try : secislemturu = lv1.SelectedItems(0).SubItems(7).Text : seckarsikod = lv1.SelectedItems(0).SubItems(10).Text : secbelgeid = lv1.SelectedItems(0).SubItems(11).Text : Catch ex As Exception : secislemturu = "" : End Try
        ' AndAlso reads column 12 only when the type already matches.
        If secislemturu = "Borç Fişi" AndAlso lv1.SelectedItems(0).SubItems(12).Text = "0" Then
            frm_chborcfisi.Show()
            frm_chborcfisi.belirle(secbelgeid, lblkod.Text, lblad.Text)

        ElseIf secislemturu = "Alacak Fişi" AndAlso lv1.SelectedItems(0).SubItems(12).Text = "0" Then
            frm_chborcfisi.Show()
            frm_chborcfisi.belirle(secbelgeid, lblkod.Text, lblad.Text)

        End If
    End Sub

    ''' <summary>
    ''' Deletes only this account's cari rows for the selected belgeid and leaves any counterpart
    ''' records in place. Here the confirmation comes before the password, and no shift check is
    ''' made.
    ''' </summary>
    Private Sub cmmyonsil_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmmyonsil.Click
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        Try : secislemturu = lv1.SelectedItems(0).SubItems(7).Text : Catch ex As Exception : secislemturu = "*" : End Try
        If secislemturu = "*" Then Exit Sub
        ans = MsgBox("İşlem Tek Taraflı Olarak Silinecek." & vbCrLf & _
                                 "Yönetici Olarak Silme İşlemini Onaylıyor musunuz ? ", MsgBoxStyle.Question + vbYesNo, "Onay")
        If ans = vbNo Then Exit Sub
        If Dialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()

        If strnumber <> MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yönetici Şifresi !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        ' Column 11 is belgeid. The current account code limits the delete to this account's rows.
        delete_chhrk_blgID(lv1.SelectedItems(0).SubItems(11).Text, lblkod.Text)
        MsgBox("Silme Başarılı !")
        listeyukle()

        If frm_chliste.Visible Then frm_chliste.listeyukle()
    End Sub

    ''' <summary>
    ''' Builds the query from the account, the date range, the plate and the type selection. Quotes
    ''' in the account, plate and type texts are doubled before being placed in the SQL.
    ''' </summary>
    Private Sub btntarihdokum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntarihdokum.Click
        If cmbplaka.Text = "Tüm Plakalar" Then
            ' Index 0 keeps all types, and index 1 keeps types ending in "Fişi". Any other index
            ' matches the chosen type text exactly.
            If cmbhartur.SelectedIndex = 0 Then
                ' The range is 00:00 on dt1 up to, but not including, 00:00 on the day after dt2.
                ' Style 103 reads the short date as dd/mm/yyyy.
                sqlex = "Select * From tbl_chhrk where ch_kod ='" & lblkod.Text.Replace("'", "''") & "' and tarih >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) and tarih < convert(datetime,'" & dt2.Value.AddDays(1).ToShortDateString & " 00:00',103) order by tarih"

            ElseIf cmbhartur.SelectedIndex = 1 Then
                ' right(islemtur,4)='Fişi' matches, for example, "Borç Fişi", "Alacak Fişi" and
                ' "Akr.Hareket Fişi".
                sqlex = "Select * From tbl_chhrk where ch_kod ='" & lblkod.Text.Replace("'", "''") & "' and tarih >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) and tarih < convert(datetime,'" & dt2.Value.AddDays(1).ToShortDateString & " 00:00',103) and right(islemtur,4) ='Fişi' order by tarih"

            Else
                sqlex = "Select * From tbl_chhrk where ch_kod ='" & lblkod.Text.Replace("'", "''") & "' and tarih >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) and tarih < convert(datetime,'" & dt2.Value.AddDays(1).ToShortDateString & " 00:00',103) and islemtur ='" & cmbhartur.Text.Replace("'", "''") & "' order by tarih"
            End If
        Else
            If cmbhartur.SelectedIndex = 0 Then
                sqlex = "Select * From tbl_chhrk where ch_kod ='" & lblkod.Text.Replace("'", "''") & "' and tarih >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) and tarih < convert(datetime,'" & dt2.Value.AddDays(1).ToShortDateString & " 00:00',103)  and ch_plaka ='" & cmbplaka.Text.Replace("'", "''") & "'  order by tarih"

            ElseIf cmbhartur.SelectedIndex = 1 Then
                sqlex = "Select * From tbl_chhrk where ch_kod ='" & lblkod.Text.Replace("'", "''") & "' and tarih >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) and tarih < convert(datetime,'" & dt2.Value.AddDays(1).ToShortDateString & " 00:00',103)  and ch_plaka ='" & cmbplaka.Text.Replace("'", "''") & "' and right(islemtur,4) ='Fişi' order by tarih"

            Else
                sqlex = "Select * From tbl_chhrk where ch_kod ='" & lblkod.Text.Replace("'", "''") & "' and tarih >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) and tarih < convert(datetime,'" & dt2.Value.AddDays(1).ToShortDateString & " 00:00',103)  and ch_plaka ='" & cmbplaka.Text.Replace("'", "''") & "' and islemtur ='" & cmbhartur.Text.Replace("'", "''") & "' order by tarih"
            End If
        End If
        listedoldur(True, sqlex)
    End Sub

#Region "İşlem Aktar"

    ''' <summary>
    ''' Disables lv1 while the transfer panel is open, so the selected row stays fixed until the
    ''' transfer is saved or Button1 cancels it.
    ''' </summary>
    Private Sub cmmsecislemaktar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmmsecislemaktar.Click
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        Try : secislemturu = lv1.SelectedItems(0).SubItems(7).Text : Catch ex As Exception : secislemturu = "*" : End Try
        If secislemturu = "*" Then Exit Sub
        lv1.Enabled = False
        Groupitrans.Visible = True
        cmbkart1.Focus()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        lv1.Enabled = True
        Groupitrans.Visible = False
        lv1.Focus()
    End Sub

    Private Sub cmbkart1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkart1.KeyPress
        ' Enter moves focus to the save button, which raises cmbkart1's LostFocus, so lblkod1 is
        ' filled before saving.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btntrkaydet.Focus()
        End If
    End Sub

    Private Sub cmbkart1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbkart1.LostFocus
        ' An empty combo text leaves lblkod1 unchanged. btntrkaydet treats "", "0" or "-" in
        ' lblkod1 as no account chosen.
        If cmbkart1.Text <> "" Then lblkod1.Text = get_chkod_addan(cmbkart1.Text)
    End Sub

    Private Sub btntrkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntrkaydet.Click
        If cmbkart1.Text = "" Or _
           lblkod1.Text = "" Or _
           lblkod1.Text = "0" Or _
           lblkod1.Text = "-" Then MsgBox("Kart Seçimi !", MsgBoxStyle.Exclamation) : Exit Sub
        ' The document number shown comes from column 2 of the row that was selected when the
        ' panel opened.
        ans = MsgBox(lv1.SelectedItems(0).SubItems(2).Text & " Belge Nolu İşlemi Şimdi Seçtiğiniz C.Hesaba Transfer Etmek istiyor musunuz ?", MsgBoxStyle.Question + vbYesNo, "Onay")
        If ans = vbNo Then Exit Sub
        ' Passes the current account code, the row's belgeid from column 11 and the target account
        ' code.
        islemaktar(lblkod.Text, lv1.SelectedItems(0).SubItems(11).Text, lblkod1.Text)
    End Sub

    ''' <summary>
    ''' Moves one transaction to another account. It updates tbl_chhrk rows matching the old code
    ''' and belgeid, pushes both account cards, then updates tbl_chhdt the same way on a separate
    ''' connection. A failure in the first update skips all later steps; a failure in the detail
    ''' update is reported, but the success message and the reload still follow.
    ''' </summary>
    Sub islemaktar(ByVal eskikod_ As String, ByVal belgeid_ As String, ByVal yenikod_ As String)
        b1sql = "UPDATE tbl_chhrk SET " & _
        "ch_kod =@yenikod where ch_kod =@eskikod and belgeid =@belgeid"
        Try
            ' The command runs on conR as it is; this method never opens or closes conR.
            cmdR1 = New SqlClient.SqlCommand(b1sql, conR)
            cmdR1.Parameters.AddWithValue("@yenikod", yenikod_)
            cmdR1.Parameters.AddWithValue("@eskikod", eskikod_)
            cmdR1.Parameters.AddWithValue("@belgeid", belgeid_)
            cmdR1.ExecuteNonQuery()

            ' The cards are pushed with lblkod and lblkod1 rather than the parameters; these match
            ' when called from btntrkaydet.
            push_CHKkart(lblkod.Text, "*")
            push_CHKkart(lblkod1.Text, "*")
            Application.DoEvents()

            Try
                DBCR1.ConnectionString = MDI1.lblstrCN.Text
                cmdCR1.Connection = DBCR1
                DBCR1.Open()
                cmdCR1.CommandText = "UPDATE tbl_chhdt SET chkod =@yenikod where chkod =@eskikod and belgeid =@belgeid"
                cmdCR1.Parameters.Clear()
                cmdCR1.Parameters.AddWithValue("@yenikod", yenikod_)
                cmdCR1.Parameters.AddWithValue("@eskikod", eskikod_)
                cmdCR1.Parameters.AddWithValue("@belgeid", belgeid_)
                cmdCR1.ExecuteNonQuery()
                DBCR1.Close()
            Catch ex As Exception
                xmesaj("UPT tbl_chhrk", "İşlem Detay Aktar / " & Err.Description, False)
                DBCR1.Close()
            End Try

            ' Closes the panel and re-enables lv1 before reloading, mirroring Button1_Click.
            MsgBox("İşlem Başarılı !")
            lv1.Enabled = True
            Groupitrans.Visible = False
            lv1.Focus()
            listeyukle()
            If frm_chliste.Visible Then frm_chliste.listeyukle()

        Catch ex As Exception
            xmesaj("UPT tbl_chhrk", "İşlem Aktar / " & Err.Description, False)
        End Try
    End Sub

#End Region

    Private Sub btnyazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyazdir.Click
    End Sub

End Class
