' Keeps a standard sales invoice's line list, its totals list and the database records in step.
' Rows are added from the entry controls by l_satirekle and removed by double-click, and each
' change ends in listehesapla, which rebuilds the six totals rows that saving later reads back as
' text. Saving goes through kayitislemler: a new invoice (lbldurum "y") gets a fresh id, while an
' edited one (lbldurum "d", set by cmmduzelt_Click) is first deleted by siliverfat and then
' written again under the same id. Shared fields such as mm, kk, int_fatmst and islemtarih carry
' results between helpers and the callers that test them right after the call.
Partial Public Class frm_fatsat_std
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the totals from scratch each time, so adding, removing or re-rounding a row never
    ''' drifts. For example, lines summing 1000 with VAT 180 and a discount of 10 give discount 100,
    ''' VAT 162, discounted 900, and with rounding 0.50 a grand total of 1062.50.
    ''' </summary>
    Sub listehesapla()
        topara = "0" : topkdv = "0" : topara2 = "0" : topiskonto = "0" : topiskontolu = "0" : topgenel = "0"
        ' With no rows, all six totals rows show zero and the header group is unlocked again. Once
        ' rows exist, the group stays locked so header settings cannot change under existing
        ' lines.
        If lv1.Items.Count = 0 Then
            topara = "0" : topkdv = "0"
            btnyeniden.Visible = False
            GroupSet1.Enabled = True
            lvtoplam.Items(0).SubItems(1).Text = "0,00"
            lvtoplam.Items(1).SubItems(1).Text = "0,00"
            lvtoplam.Items(2).SubItems(1).Text = "0,00"
            lvtoplam.Items(3).SubItems(1).Text = "0,00"
            lvtoplam.Items(4).SubItems(1).Text = "0,00"
            lvtoplam.Items(5).SubItems(1).Text = "0,00"
            Exit Sub
        Else
            btnyeniden.Visible = True
            GroupSet1.Enabled = False
        End If
        Dim ii As Integer
        ' Column 10 holds the line amount and column 13 the line VAT, as laid out by l_satirekle.
        ' Multiplying by 1 makes the text convert to a number instead of being concatenated.
        For ii = 0 To lv1.Items.Count - 1
            topara = topara * 1 + lv1.Items(ii).SubItems(10).Text * 1
            topkdv = topkdv * 1 + lv1.Items(ii).SubItems(13).Text * 1
        Next
        ' A discount that fails the number check is reset to "0", so the arithmetic below always
        ' gets a number.
        mm = rakamkontrol(txtiskonto.Text, False) : If mm = 0 Then txtiskonto.Text = "0"
        If txtiskonto.Text * 1 > 0 Then
            ' The discount percentage reduces the VAT in the same proportion as the net total.
            topiskonto = topara * 1 / 100 * txtiskonto.Text * 1
            topkdv = topkdv * 1 - topkdv * 1 / 100 * txtiskonto.Text
        End If
        topiskontolu = topara * 1 - topiskonto * 1
        lvtoplam.Items(0).SubItems(1).Text = paraformat(topara, "2", True)
        lvtoplam.Items(1).SubItems(1).Text = paraformat(topiskonto, "2", True)
        lvtoplam.Items(2).SubItems(1).Text = paraformat(topiskontolu, "2", True)
        lvtoplam.Items(3).SubItems(1).Text = paraformat(topkdv * 1, "2", True)
        lvtoplam.Items(4).SubItems(1).Text = paraformat(lblaltyuvarla.Text, "2", True)
        ' The grand total is the discounted net plus the reduced VAT plus the manual rounding
        ' amount kept in lblaltyuvarla.
        topgenel = (topiskontolu * 1 + topkdv * 1) + lblaltyuvarla.Text * 1
        lvtoplam.Items(5).SubItems(1).Text = paraformat(topgenel, "2", True)

    End Sub
    Sub l_satirekle()
        ' Appends one row whose column order is fixed: 0 is the first letter of cmbtip, 1 is the
        ' stock code, 2 the name, 3 the quantity, 4 the unit, 5 txtkesafet, 6 txtbfiyat, 7 and 8
        ' the sale discount fields, 9 the VAT percent, 10 the amount, 11 to 14 the computed
        ' labels, 15 the counter and 16 the barcode. listehesapla, fatkaydet and fatdetaykaydet
        ' read these columns by index. cmbtip must not be empty, or Substring fails.
        lv1.Items.Add(cmbtip.Text.Substring(0, 1), 0) : lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblstokkod.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbstok.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtmiktar.Text) : lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbbirim.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtkesafet.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtbfiyat.Text)

        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtsatiskyuzde.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtsatiskonto.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtkdvyuzde.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txttutar.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblasillitre.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblsatirFiyatLitre.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblsatirkdvtutar.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblstguncelal.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("0") 'çevrim sayısı
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblbarkod.Text)
        ' Clears the entry fields so the next line starts from zeros.
        satirtemizle()
    End Sub
    ''' <summary>
    ''' Resets the entry controls to "0". Text fields such as the stock name and unit are left as
    ''' they are.
    ''' </summary>
    Sub satirtemizle()
        lblstokkod.Text = "0"
        txtmiktar.Text = "0"
        txtkesafet.Text = "0"

        txtbfiyat.Text = "0"

        txtsatiskyuzde.Text = "0"
        txtsatiskonto.Text = "0"
        txtkdvyuzde.Text = "0"
        txttutar.Text = "0"

        lblasillitre.Text = "0"
        lblsatirFiyatLitre.Text = "0"
        lblsatirkdvtutar.Text = "0"
        lblstguncelsat.Text = "0"
    End Sub

    ''' <summary>
    ''' Only the totals row whose text is "+/-" can be edited. It asks for a rounding amount and
    ''' recalculates the totals with it.
    ''' </summary>
    Private Sub lvtoplam_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lvtoplam.DoubleClick
        If lv1.Items.Count = 0 Then Exit Sub
        yuvtutar = "0"
        If lvtoplam.SelectedItems(0).Text = "+/-" Then
            yuvtutar = InputBox("Yuvarlama Tutarı Belirtiniz..", "+/-")
            ' yuvkontrol reports through the shared mm field. Text that will not convert is
            ' rejected before it reaches the label.
            yuvtutar = Trim(yuvtutar) : yuvkontrol()
            If mm = 0 Then MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation) : Exit Sub
            lblaltyuvarla.Text = yuvtutar
            lvtoplam.Items(4).SubItems(1).Text = yuvtutar
            listehesapla()
        End If
    End Sub
    ''' <summary>
    ''' Checks that yuvtutar converts to a number by assigning it to kk. A conversion exception
    ''' leaves mm at 0, and success sets mm to 1.
    ''' </summary>
    Sub yuvkontrol()
        Try
            kk = yuvtutar * 1 : mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    Private Sub cmm_kaydet_Click(sender As System.Object, e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub
    ''' <summary>
    ''' Validates in this order: the account, a positive grand total, at least one row and an
    ''' invoice number. Blank optional fields get defaults. Controls are disabled before the write,
    ''' so the save cannot start twice.
    ''' </summary>
    Sub kayitislemler()
        If cmbch.Text = "" Or lblchkod.Text = "" Or lblchkod.Text = "0" Or lblchkod.Text = "-" Then MsgBox("C/H Seçimi !", MsgBoxStyle.Exclamation) : Exit Sub
        ' The grand total is read back from the formatted text in totals row 5.
        If lvtoplam.Items(5).SubItems(1).Text * 1 <= 0 Then MsgBox("Geçersiz Fat.Alt Toplamı !", MsgBoxStyle.Exclamation) : Exit Sub
        If lv1.Items.Count = 0 Then MsgBox("Fatura Detayı Boş !", MsgBoxStyle.Exclamation) : Exit Sub
        cmbplaka.Text = Trim(cmbplaka.Text)
        If cmbplaka.Text = "" Then cmbplaka.Text = "Plakasız"
        texttrim(Me)
        If txtfatno.Text = "" Then MsgBox("Fatura No !", MsgBoxStyle.Exclamation) : Exit Sub
        If txtaciklama.Text = "" Then txtaciklama.Text = "Satış Faturası"
        If txtaciklama2.Text = "" Then txtaciklama2.Text = "-"
        If txtozelkod.Text = "" Then txtozelkod.Text = "0"
        mm = rakamkontrol(txtiskonto.Text, False) : If mm = 0 Then txtiskonto.Text = "0"

        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False
        GroupSet3.Enabled = False
        GroupSet4.Enabled = False
        ' int_fatmst is cleared first, so that a value left over from an earlier save cannot be
        ' taken for success. The master write sets it.
        int_fatmst = 0
        ' Builds the posting timestamp from the first 10 characters of the date text and the first
        ' 5 of the time of day (hours:minutes).
        islemtarih = dttarih.Value.Date.ToString.Substring(0, 10) & " " & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)

        If chk_chk.Checked = True Then
            chunvani = "* " & cmbch.Text
        Else
            chunvani = cmbch.Text
        End If

        ' "y" means a new invoice with a newly generated "SF"-prefixed id. "d" means an edit: the
        ' old records are removed without closing the form, and the invoice is then saved again
        ' under the same lblfatid.
        If lbldurum.Text = "y" Then
            lblfatid.Text = "SF" & sidolustur()
            fatkaydet()
        ElseIf lbldurum.Text = "d" Then
            siliverfat(True)
            Application.DoEvents()
            fatkaydet()
        End If
        ' A failed master write has already shown its message and re-enabled the controls in
        ' fatkaydet, so the method just stops here.
        If int_fatmst = 0 Then Exit Sub
        MsgBox("Kayıt Başarılı !", MsgBoxStyle.OkOnly)
        xacilisset()
        If frm_fatsatliste.Visible = True Then frm_fatsatliste.listeyukle()
    End Sub
    ''' <summary>
    ''' The master record is written first. Lines, stock movements and account movements follow only
    ''' if it succeeded, that is when int_fatmst is nonzero.
    ''' </summary>
    Sub fatkaydet()
        xfatmaster_stdsatis(lblchkod.Text, cmbch.Text, lvbilgi.Items(1).SubItems(1).Text, cmbch.Text, txtchadres.Text, txtchilce.Text, txtchil.Text, txtchvd.Text, txtchvn.Text, txtchtc.Text, txtfatno.Text, txtozelkod.Text, lblfatid.Text, dttarih.Value.ToShortDateString, dtvade.Value.ToShortDateString, txtiskonto.Text, cmbplaka.Text, txtaciklama.Text, "Satış Faturası", lvtoplam.Items(0).SubItems(1).Text, lvtoplam.Items(1).SubItems(1).Text, lvtoplam.Items(2).SubItems(1).Text, lvtoplam.Items(3).SubItems(1).Text, lvtoplam.Items(4).SubItems(1).Text, lvtoplam.Items(5).SubItems(1).Text, "0", "0", "0", txtaciklama2.Text)
        ' On failure, every control disabled by kayitislemler is re-enabled so the user can
        ' correct the input and retry.
        If int_fatmst = 0 Then MsgBox("Fatura Kaydedilmedi." & vbCrLf & "Daha Fazla Hata Detayı İçin Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation, "Hata !") : btnkaydet.Enabled = True : cmm_kaydet.Enabled = True : GroupSet1.Enabled = True : GroupSet2.Enabled = True : GroupSet3.Enabled = True : GroupSet4.Enabled = True : Exit Sub
        fatdetaykaydet()


        ' The account movement is posted only when chk_chk is unchecked. It carries the stock code
        ' and columns 11 and 12 of the first three rows. Missing rows throw on access and fall
        ' back to "-", "0" and "1".
        If chk_chk.Checked = False Then
            c1skod1 = lv1.Items(0).SubItems(1).Text : c1skod2 = "-" : c1skod2 = "-"
            c1smik1 = lv1.Items(0).SubItems(11).Text : c1smik2 = "0" : c1smik3 = "0"
            c1brf1 = lv1.Items(0).SubItems(12).Text : c1brf2 = "1" : c1brf3 = "1"

            Try
                c1skod2 = lv1.Items(1).SubItems(1).Text
                c1smik2 = lv1.Items(1).SubItems(11).Text
                c1brf2 = lv1.Items(1).SubItems(12).Text
            Catch ex As Exception
                c1skod2 = "-" : c1smik2 = "0" : c1brf2 = "1"
            End Try
            Try
                c1skod3 = lv1.Items(2).SubItems(1).Text
                c1smik3 = lv1.Items(2).SubItems(11).Text
                c1brf3 = lv1.Items(2).SubItems(12).Text
            Catch ex As Exception
                c1skod3 = "-" : c1smik3 = "0" : c1brf3 = "1"
            End Try

            xr_prkod = get_chprjkod(lblchkod.Text)
            ' For accounts whose project code is "XR", the debit is the muhkod percentage of the
            ' discounted subtotal: for example, 900 at 50 gives 450. If that calculation throws,
            ' the full discounted subtotal is used. Other accounts are debited the grand total.
            If xr_prkod = "XR" Then
                xr_muhkod = get_chmuhkod(lblchkod.Text)
                Try
                    yeniiborc = lvtoplam.Items(2).SubItems(1).Text * 1 / 100 * xr_muhkod
                Catch ex As Exception
                    yeniiborc = lvtoplam.Items(2).SubItems(1).Text
                End Try
                xcarihrk(lblchkod.Text, islemtarih, txtfatno.Text, "R-" & txtaciklama.Text, yeniiborc, "0", "Satış Faturası", cmbplaka.Text, "STF", lblfatid.Text, sidolustur(), "0", lblfatid.Text, dtvade.Value.ToShortDateString, "0", lvtoplam.Items(1).SubItems(1).Text, lv1.Items(0).SubItems(2).Text & "(" & lv1.Items(0).SubItems(3).Text & ")", "0", "0", "0", 1, 1, lblchgrpint1.Text * 1, 0, c1skod1, c1smik1, c1brf1, c1skod2, c1smik2, c1brf2, c1skod3, c1smik3, c1brf3, "Satış Faturası")
            Else
                xcarihrk(lblchkod.Text, islemtarih, txtfatno.Text, txtaciklama.Text, lvtoplam.Items(5).SubItems(1).Text, "0", "Satış Faturası", cmbplaka.Text, "STF", lblfatid.Text, sidolustur(), "0", lblfatid.Text, dtvade.Value.ToShortDateString, "0", lvtoplam.Items(1).SubItems(1).Text, lv1.Items(0).SubItems(2).Text & "(" & lv1.Items(0).SubItems(3).Text & ")", "0", "0", "0", 1, 1, lblchgrpint1.Text * 1, 0, c1skod1, c1smik1, c1brf1, c1skod2, c1smik2, c1brf2, c1skod3, c1smik3, c1brf3, "Satış Faturası")
            End If

        End If
        ' When chkTPT is checked, an extra movement posts lblchborcyuzde percent of the grand
        ' total, rounded to two decimals: for example, 1062.50 at 20 gives 212.50. It is tagged
        ' "Nakit".
        If chkTPT.Checked = True Then
            aktarilacaktoplam = lvtoplam.Items(5).SubItems(1).Text * 1 / 100 * lblchborcyuzde.Text * 1
            aktarilacaktoplam = paraformat(aktarilacaktoplam, "2", True)
            xcarihrk(lblchkod.Text, islemtarih, txtfatno.Text, txtfatno.Text & " Nolu Satış Faturası % " & lblchborcyuzde.Text, aktarilacaktoplam, "0", "Satış Faturası", cmbplaka.Text, "STF", lblfatid.Text, sidolustur(), "0", lblfatid.Text, dtvade.Value.ToShortDateString, "0", "0", lv1.Items(0).SubItems(2).Text & "(" & lv1.Items(0).SubItems(3).Text & ")", "0", "0", "0", 1, 1, lblchgrpint1.Text * 1, 0, "Nakit", aktarilacaktoplam, "1", "-", "0", "1", "-", "0", "1", "Satış Faturası")
        End If

    End Sub
    ''' <summary>
    ''' Writes one detail record per row. Unless chk_stk is checked, it also posts a stock movement
    ''' chosen by the row's type letter in column 0. Rows whose letter is not "A", "E" or "H" get
    ''' only the detail record.
    ''' </summary>
    Sub fatdetaykaydet()
        Dim ii As Integer, xx As ListViewItem
        For ii = 0 To lv1.Items.Count - 1
            xx = lv1.Items(ii)
            xfat_detaystdsat(lblfatid.Text, lblchkod.Text, cmbch.Text, txtfatno.Text, dttarih.Value.ToShortDateString, xx.SubItems(1).Text, xx.SubItems(2).Text, xx.SubItems(3).Text, xx.SubItems(5).Text, xx.SubItems(4).Text, xx.SubItems(6).Text, xx.SubItems(7).Text, xx.SubItems(8).Text, xx.SubItems(9).Text, xx.SubItems(13).Text, xx.SubItems(10).Text, xx.SubItems(6).Text, xx.SubItems(14).Text, xx.Text, "0", cmbplaka.Text, txtkesafet.Text, xx.SubItems(16).Text)

            If chk_stk.Checked = False Then
                If xx.Text.Substring(0, 1) = "A" Then
                    ' For "A" rows, column 11 is posted as the quantity and column 12 as the unit
                    ' figure.
                    xakarhrk(xx.SubItems(1).Text, islemtarih, txtfatno.Text, txtaciklama.Text, "0", xx.SubItems(11).Text, "Std.Satış Faturası", xx.SubItems(12).Text, "0", lblfatid.Text, xx.SubItems(14).Text, xx.SubItems(12).Text, xx.SubItems(8).Text, "STF", lblfatid.Text, sidolustur(), "0", 0, True, conS)
                    ' When chk_xr on MDI1 is checked, the same movement is posted again under the
                    ' mapped project code. A mapped code of "0" means there is none, and that
                    ' posting is skipped.
                    If MDI1.chk_xr.Checked = True Then
                        kakakod = get_akrprojkod(xx.Text)
                        If kakakod = "0" Then Continue For
                        xakarhrk(kakakod, islemtarih, txtfatno.Text, txtaciklama.Text, "0", xx.SubItems(11).Text, "Std.Satış Faturası", xx.SubItems(12).Text, "0", lblfatid.Text, xx.SubItems(14).Text, xx.SubItems(12).Text, xx.SubItems(8).Text, "STF", lblfatid.Text, sidolustur(), "0", 0, True, conS)
                    End If
                ElseIf xx.Text.Substring(0, 1) = "E" Then
                    ' For "E" rows, the movement goes to the warehouse number in cmbdepo, so that
                    ' combo must hold a number.
                    xemthrk(xx.SubItems(1).Text, islemtarih, txtfatno.Text, txtaciklama.Text, "0", xx.SubItems(11).Text, "Std.Satış Faturası", xx.SubItems(12).Text, "0", lblfatid.Text, xx.SubItems(14).Text, xx.SubItems(12).Text, xx.SubItems(8).Text, "STF", lblfatid.Text, sidolustur(), "0", "0", 0, cmbdepo.Text * 1, True)
                ElseIf xx.Text.Substring(0, 1) = "H" Then
                    ' For "H" rows, the amount is column 12 times the quantity in column 3: for
                    ' example, 15 times 2 gives 30.
                    xgelgithrk(xx.SubItems(1).Text, islemtarih, txtfatno.Text, txtaciklama.Text, "0", xx.SubItems(12).Text * xx.SubItems(3).Text, "Std.Satış Faturası", "0", "STF", lblfatid.Text, sidolustur(), cmbch.Text, 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes the loaded invoice only after an invoice is selected, the password matches the one
    ''' held on MDI1, and the user confirms.
    ''' </summary>
    Private Sub cmmsill_Click(sender As System.Object, e As System.EventArgs) Handles cmmsill.Click
        If lblfatid.Text = "" Or lblfatid.Text = "0" Or cmbch.Text = "" Or lblchkod.Text = "" Or lblchkod.Text = "0" Then MsgBox("Fatura Seçiniz !", MsgBoxStyle.Exclamation) : Exit Sub
        If Dialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()

        If strnumber <> MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Şifre !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ans = MsgBox("Seçili " & txtfatno.Text & " No'lu," & cmbch.Text & " Faturası Silinsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbNo Then Exit Sub
        siliverfat(False)
    End Sub
    ''' <summary>
    ''' Undoes every posting of the invoice, matched by its id: stock movements, account movements,
    ''' gelgit records and finally the invoice itself. The flag tells whether the form stays open
    ''' for an edit-and-resave (True) or reports the deletion and closes (False).
    ''' </summary>
    Sub siliverfat(duzeltmeicinmi_ As Boolean)
        delete_akrhrk_karsikod(lblfatid.Text, False)
        Moddelete.delete_emthrk_karsikod(lblfatid.Text)

        ' lvilk holds the rows as they were when the invoice was loaded. Each stock code in it is
        ' pushed back to its card: type "A" codes to push_akrkart, all others to push_emtkart with
        ' the warehouse.
        If lvilk.Items.Count > 0 Then
            Dim ii As Integer
            For ii = 0 To lvilk.Items.Count - 1
                If lvilk.Items(ii).SubItems(2).Text = "A" Then
                    push_akrkart(lvilk.Items(ii).Text, "*")
                Else
                    push_emtkart(lvilk.Items(ii).Text, "*", cmbdepo.Text * 1)
                End If
            Next
        End If

        ' The original account code lblilkchkod is used here, so account movements are still found
        ' when the user changed the account while editing.
        delete_chhrk_karsikod(lblfatid.Text, lblilkchkod.Text)
        Moddelete.delete_ggislemkarsikod(lblfatid.Text, "*")
        delete_stdsatfat(lblfatid.Text)
        If duzeltmeicinmi_ = False Then
            MsgBox("Silme Başarılı !", MsgBoxStyle.OkOnly)
            If frm_fatsatliste.Visible = True Then frm_fatsatliste.listeyukle()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Switches the form into edit mode. Input groups and save/cancel are enabled, new, delete and
    ''' other actions are disabled, and lbldurum is set to "d" so the next save replaces the
    ''' invoice.
    ''' </summary>
    Private Sub cmmduzelt_Click(sender As System.Object, e As System.EventArgs) Handles cmmduzelt.Click
        If lblfatid.Text = "" Or lblfatid.Text = "0" Or cmbch.Text = "" Or lblchkod.Text = "" Or lblchkod.Text = "0" Then MsgBox("Fatura Seçiniz !", MsgBoxStyle.Exclamation) : Exit Sub
        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        GroupSet3.Enabled = True
        GroupSet4.Enabled = True
        cmmduzelt.Enabled = False
        cmm_yeni.Enabled = False
        btnyeni.Enabled = False
        cmm_kaydet.Enabled = True
        btnkaydet.Enabled = True
        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True
        cmmsill.Enabled = False
        cmmekk.Enabled = False
        lbldurum.Text = "d"


        Try : cmbch.Focus() : Catch ex As Exception : End Try
    End Sub


    ''' <summary>
    ''' Removes the selected line after confirmation, then recalculates so the totals and the header
    ''' lock follow the new row count.
    ''' </summary>
    Private Sub lv1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lv1.DoubleClick
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0 : sasecilimi()
        If mm = 0 Then Exit Sub
        ans = MsgBox("Satır Girişi Siliniyor..", MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then Exit Sub
        lv1.Items.Remove(lv1.SelectedItems(0))
        listehesapla()
    End Sub
    ''' <summary>
    ''' Sets mm to 1 when a row is selected. With no selection, SelectedItems(0) throws and mm
    ''' becomes 0.
    ''' </summary>
    Sub sasecilimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub btnyeni_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles btnyeni.KeyPress
        ' Escape (character 27) closes the form when the new button has focus.
        If e.KeyChar = Chr(27) Then e.Handled = True : Me.Close()
    End Sub
End Class
