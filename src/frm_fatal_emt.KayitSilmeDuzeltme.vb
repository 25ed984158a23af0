' Saves, deletes and prepares for editing a goods purchase or return invoice held on this form,
' and handles the totals and line-editing menu actions. fatkaydet writes the invoice master first,
' then the account movement, the expense rows and each item row with its stock movements, checking
' the shared flags int_fatmst and int_chhrkkayit1 between steps. siliverfat removes those records
' by invoice id and takes a flag that, when True, keeps the delivery note link and skips the
' message and closing. The rounding and discount handlers share yuvtutar and mm with yuvkontrol,
' which checks the typed amount before the totals are recomputed.
Imports System.Data.SqlServerCe
Partial Public Class frm_fatal_emt
    Inherits System.Windows.Forms.Form

#Region "fatura Kaydet"

    ''' <summary>
    ''' Order matters: the master is written first, and a zero int_fatmst stops everything before
    ''' any movement is posted, re-enabling the buttons and groups so the user can retry. lvtoplam
    ''' rows are read by fixed position, so items 0 to 7 must exist.
    ''' </summary>
    Sub fatkaydet()

        Call xfatmaster_emt(lblchkod.Text, cmbch.Text, lvbilgi.Items(1).SubItems(1).Text, lblekirsno.Text, lblirsozelkod.Text, islemtarih, txtfatno.Text, islemtarih, txtozelkod.Text, lblfatid.Text, dtvade.Value.ToShortDateString, txtiskonto.Text, lblaciklama.Text, cmbfattur.Text, lvtoplam.Items(0).SubItems(1).Text, lvtoplam.Items(2).SubItems(1).Text, lvtoplam.Items(1).SubItems(1).Text, lvtoplam.Items(3).SubItems(1).Text, lvtoplam.Items(4).SubItems(1).Text, lvtoplam.Items(5).SubItems(1).Text, lvtoplam.Items(6).SubItems(1).Text, lvtoplam.Items(7).SubItems(1).Text)
        If int_fatmst = 0 Then
            MsgBox("Fatura Kaydedilmedi." & vbNewLine & "Daha Fazla Hata Detayı İçin Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation, "Hata !")
            btnkaydet.Enabled = True
            cmm_kaydet.Enabled = True
            btnkapat.Enabled = True
            GroupSet1.Enabled = True
            GroupSet2.Enabled = True
            GroupSet3.Enabled = True
            GroupSet4.Enabled = True
            Exit Sub
        End If

        ' Len > 1 means a one-character value such as the default "0" is not treated as a linked
        ' delivery note; only a longer number receives the invoice id.
        If (Len(lblekirsno.Text) > 1) Then
            Call push_EMirsaliye_fatno(lblekirsno.Text, lblfatid.Text)
        End If

        ' The first item's column 1 text, cut to 10 characters, becomes part of the account
        ' movement description, e.g. "Widget Bolt 12mm" gives "Widget Bol- Alış". lv1 must hold at
        ' least one row here.
        isfisecimek = lv1.Items(0).SubItems(1).Text
        If (Len(isfisecimek) > 10) Then
            isfisecimek = isfisecimek.Substring(0, 10)
        End If

        ' Index 0 is a purchase: the total from row 7 goes in the sixth argument with code "EFA",
        ' and the payment amount is the total times -1. Otherwise it is a return: the total goes
        ' in the fifth argument with "EFI", and the payment amount is the total times 1.
        If cmbfattur.SelectedIndex = 0 Then
            Call xcarihrk(lblchkod.Text, islemtarih, txtfatno.Text, lblaciklama.Text, "0", lvtoplam.Items(7).SubItems(1).Text, "E.Alış Faturası", "Plakasız", "EFA", lblfatid.Text, sidolustur, "0", txtfatno.Text, dtvade.Value.ToShortDateString, "0", lvtoplam.Items(2).SubItems(1).Text, isfisecimek & "- Alış", "0", "0", "0", 1, 1, lblchgrpint1.Text * 1, 0, "Nakit", lvtoplam.Items(7).SubItems(1).Text * -1, "1", "-", "0", "1", "-", "0", "1", "E.Alış Faturası")
        Else
            Call xcarihrk(lblchkod.Text, islemtarih, txtfatno.Text, lblaciklama.Text, lvtoplam.Items(7).SubItems(1).Text, "0", "E.İade Faturası", "Plakasız", "EFI", lblfatid.Text, sidolustur, "0", txtfatno.Text, dtvade.Value.ToShortDateString, "0", lvtoplam.Items(2).SubItems(1).Text, isfisecimek & "- İade", "0", "0", "0", 1, 1, lblchgrpint1.Text * 1, 0, "Nakit", lvtoplam.Items(7).SubItems(1).Text * 1, "1", "-", "0", "1", "-", "0", "1", "E.İade Faturası")
        End If
        ' The master already exists at this point, so on failure the user is told to delete the
        ' invoice and save it again rather than retry.
        If int_chhrkkayit1 = 0 Then
            MsgBox("Cari Hareket Yazılamadı !" & vbNewLine & "Bu Faturayı Silip Tekrar Kaydediniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim i As Integer
        Dim X As ListViewItem

        If lvmasraf.Items.Count > 0 Then
            ' Each expense row is posted as an income/expense movement and then stored as an
            ' expense record of this invoice under lblfatid.
            For i = 0 To lvmasraf.Items.Count - 1

                X = lvmasraf.Items(i)
                ' The posted expense is column 2, the amount with VAT (100 at 18 is 118). The "* 1"
                ' converts text to a number and throws on text that is not numeric.
                Call xgelgithrk(X.SubItems(3).Text, islemtarih, txtfatno.Text, "Fat.Masrafı :" & lblaciklama.Text, X.SubItems(2).Text * 1, "0", "Fatura Masraf", "0", "EFA", lblfatid.Text, sidolustur, cmbch.Text, 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
                ' DoEvents lets the form repaint between the database writes of a long save.
                System.Windows.Forms.Application.DoEvents()
                Call xfat_masraf_emt(lblfatid.Text, txtfatno.Text, X.SubItems(3).Text, X.Text, X.SubItems(1).Text, X.SubItems(2).Text, X.SubItems(4).Text)
                X = Nothing
            Next
        End If

        System.Windows.Forms.Application.DoEvents()

        Dim p As Integer
        Dim lvt As ListViewItem
        For p = 0 To lv1.Items.Count - 1
            lvt = lv1.Items(p)
            ' Columns are passed by position and not in list order (13 before 10, 14 before 9), so
            ' a change to lv1's column layout must be matched here. Column 16 holds a delivery
            ' note key; when it is not "0", movements under that key are deleted before the
            ' invoice posts its own.
            Call xfatdetay_emt(lblfatid.Text, lblchkod.Text, cmbch.Text, txtfatno.Text, islemtarih, lvt.Text, lvt.SubItems(1).Text, lvt.SubItems(2).Text, lvt.SubItems(4).Text, lvt.SubItems(5).Text, lvt.SubItems(6).Text, lvt.SubItems(7).Text, lvt.SubItems(8).Text, lvt.SubItems(13).Text, lvt.SubItems(10).Text, lvt.SubItems(14).Text, lvt.SubItems(9).Text, lvt.SubItems(15).Text, "EM", lvt.SubItems(3).Text, lvt.SubItems(12).Text, "0")
            If lvt.SubItems(16).Text <> "0" Then
                Call delete_emthrk_karsikod(lvt.SubItems(16).Text)
            End If

            ' Only purchases record the supplier and push the stock price; both branches post a
            ' stock movement, with the quantity in the incoming slot for a purchase and the
            ' outgoing slot for a return. cmbdepo.Text * 1 throws if the warehouse text is not
            ' numeric.
            If cmbfattur.SelectedIndex = 0 Then
                'alış emtia
                Call xemt_tedarikci(lvt.Text, lblchkod.Text, cmbch.Text, lvt.SubItems(12).Text, lblfatid.Text)
                System.Windows.Forms.Application.DoEvents()

                Call push_emtstok_fiyat(lvt.Text, True, lvt.SubItems(12).Text, "0", "0", lvt.SubItems(8).Text, lblfatid.Text)

                Call xemthrk(lvt.Text, islemtarih, txtfatno.Text, lblaciklama.Text, lvt.SubItems(4).Text, "0", "Emtia Alış", lvt.SubItems(12).Text, "0", lblfatid.Text, lvt.SubItems(12).Text, lvt.SubItems(14).Text, lvt.SubItems(7).Text, "EFA", lblfatid.Text, sidolustur, "0", "0", 0, cmbdepo.Text * 1, True)
            Else
                'iade emtia
                Call xemthrk(lvt.Text, islemtarih, txtfatno.Text, lblaciklama.Text, "0", lvt.SubItems(4).Text, "Emtia İade", lvt.SubItems(12).Text, "0", lblfatid.Text, lvt.SubItems(12).Text, lvt.SubItems(14).Text, lvt.SubItems(7).Text, "EFI", lblfatid.Text, sidolustur, "0", "0", 0, cmbdepo.Text * 1, True)
            End If
            lvt = Nothing
        Next

        ' A failed expense or line insert clears int_fatmst. The master is already saved.
        If int_fatmst = 0 Then
            MsgBox("Fatura Satırları Yazılamadı !" & vbNewLine & "Bu Faturayı Silip Tekrar Kaydediniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        MsgBox("Kayıt Başarılı !", MsgBoxStyle.OkOnly)

    End Sub

#End Region

    ''' <summary>
    ''' Delete needs a selected invoice and a password equal to MDI1.lblyetsifre.Text; cancelling
    ''' the dialog leaves strnumber empty before the comparison.
    ''' </summary>
    Private Sub cmmsill_Click(sender As Object, e As EventArgs) Handles cmmsill.Click
        If lblfatid.Text = "" Or lblfatid.Text = "0" Or cmbch.Text = "" Or lblchkod.Text = "" Or lblchkod.Text = "0" Then
            MsgBox("Fatura Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Dialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        ' Disposing the default Dialog1 instance means the next ShowDialog gets a fresh form with
        ' an empty password box.
        Dialog1.Dispose()
        If strnumber <> MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yetki Şifresi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ans = MsgBox("Seçili " & txtfatno.Text & " No'lu," & cmbch.Text & " Faturası Silinsin mi ?", vbQuestion + vbYesNo, "Onay")

        If ans = vbNo Then Exit Sub

        Call siliverfat(False)
    End Sub

    ''' <summary>
    ''' Removes the invoice's records by lblfatid: stock movements, a per-item push_emtkart with "*"
    ''' for every row loaded originally into lvilk, supplier, expense, income/expense, account
    ''' movement and master records. With False it also clears the delivery note's invoice number,
    ''' refreshes the open list and closes the form.
    ''' </summary>
    Sub siliverfat(ByVal duzeltmeicinmi_ As Boolean)

        Call delete_emthrk_karsikod(lblfatid.Text)

        If lvilk.Items.Count > 0 Then
            For i As Integer = 0 To lvilk.Items.Count - 1
                ' lvilk, not lv1, is walked, so the stock cards touched are those of the invoice
                ' as it was loaded, not as currently edited.
                Call push_emtkart(lvilk.Items(i).Text, "*", cmbdepo.Text * 1)
            Next
        End If

        Call delete_emtted(lblfatid.Text)
        Call delete_emtfatdetay_msrf(lblfatid.Text)

        Call delete_ggislemkarsikod(lblfatid.Text, "*")
        ' Account movement and master are deleted under lblilkchkod, not the current lblchkod.
        Call delete_chhrk_karsikod(lblfatid.Text, lblilkchkod.Text)
        Call delete_ftremtalm(lblfatid.Text, lblilkchkod.Text, txtfatno.Text)
        If duzeltmeicinmi_ = False Then
            'irsaliyeye fatura no bos gönder
            Call push_EMirsaliye_NORMAL(lblekirsno.Text)
        End If

        If duzeltmeicinmi_ = False Then
            MsgBox("Silme Başarılı !", MsgBoxStyle.OkOnly)
            If frm_fatalliste.Visible = True Then
                frm_fatalliste.listeyukle()
            End If
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Switches the form into edit mode: input groups open, new and delete are disabled, save and
    ''' cancel enabled, and lbldurum set to "d".
    ''' </summary>
    Private Sub cmmduzelt_Click(sender As Object, e As EventArgs) Handles cmmduzelt.Click
        If lblfatid.Text = "" Or lblfatid.Text = "0" Or cmbch.Text = "" Or lblchkod.Text = "" Or lblchkod.Text = "0" Then
            MsgBox("Fatura Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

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
        cmmekk.Enabled = True
        lbldurum.Text = "d"
        ' Focus is wrapped in Try so a focus failure cannot stop the mode switch.
        Try
            cmbfattur.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnyeni_KeyPress(sender As Object, e As KeyPressEventArgs) Handles btnyeni.KeyPress
        ' ChrW(27) is Escape; handling it closes the form without the key reaching the button.
        If e.KeyChar = ChrW(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' A delivery note can be attached only to a purchase with an invoice number, a valid account,
    ''' no note already attached (lblekirsno is "0") and an empty item list; the picker then opens
    ''' filtered by account and "Emtia".
    ''' </summary>
    Private Sub cmmekle_irsaliye_Click(sender As Object, e As EventArgs) Handles cmmekle_irsaliye.Click

        If cmbfattur.SelectedIndex <> 0 Then
            MsgBox("Bu Fatura Türüne İrsaliye Eklenemez !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtfatno.Text = "" Then
            MsgBox("Fatura No Belirtiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If cmbch.Text = "" Or lblchkod.Text = "" Or lblchkod.Text = "0" Or lblchkod.Text = "-" Then
            MsgBox("Cari Hesap Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lblekirsno.Text <> "0" Then
            MsgBox("Faturaya Sadece 1 İrsaliye Eklenebilir !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lv1.Items.Count > 0 Then
            MsgBox("Fatura Kalem Listesi Boş Olmalı !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        frm_fatekirsaliye.Show()
        frm_fatekirsaliye.belirle(lblchkod.Text, cmbch.Text, "Emtia")
    End Sub

#Region "karşıt kodu olmayanı listeden çıkar"

    Private Sub cmmlikaldir_Click(sender As Object, e As EventArgs) Handles cmmlikaldir.Click
        liecikart()
    End Sub

#End Region

#Region "listeden seçili stoğu düzelt"

    Private Sub cmsecsatduzenle_Click(sender As Object, e As EventArgs) Handles cmsecsatduzenle.Click
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If

        ' mm is cleared first, so the edit continues only if sasecilimi leaves it nonzero.
        mm = 0
        sasecilimi()

        If mm = 0 Then
            Exit Sub
        End If

        ' Each column of the selected row is copied into the entry fields by position, then the
        ' row is removed and totals recomputed so they exclude it while it is being edited.
        lblstokkod.Text = lv1.SelectedItems(0).Text
        cmbstok.Text = lv1.SelectedItems(0).SubItems(1).Text
        txtbarkod.Text = lv1.SelectedItems(0).SubItems(2).Text
        Try
            ' If setting the unit text throws, the first unit in the list is used instead.
            cmbbirim.Text = lv1.SelectedItems(0).SubItems(3).Text
        Catch ex As Exception
            cmbbirim.SelectedIndex = 0
        End Try
        txtmiktar.Text = lv1.SelectedItems(0).SubItems(4).Text
        txtbfiyat.Text = lv1.SelectedItems(0).SubItems(5).Text
        txtsatiskyuzde1.Text = lv1.SelectedItems(0).SubItems(6).Text
        txtsatiskonto1.Text = lv1.SelectedItems(0).SubItems(7).Text
        txtkdvyuzde.Text = lv1.SelectedItems(0).SubItems(8).Text
        txtbrmotv.Text = lv1.SelectedItems(0).SubItems(9).Text
        txttutar.Text = lv1.SelectedItems(0).SubItems(10).Text
        lblasilMiktar.Text = lv1.SelectedItems(0).SubItems(11).Text
        lblsatiraLFiyatAdet.Text = lv1.SelectedItems(0).SubItems(12).Text
        lblsatirkdvtutar.Text = lv1.SelectedItems(0).SubItems(13).Text
        lblstguncelsat.Text = lv1.SelectedItems(0).SubItems(14).Text
        lblsatirotvtutar.Text = lv1.SelectedItems(0).SubItems(15).Text
        lblirno.Text = lv1.SelectedItems(0).SubItems(16).Text
        ' A row that came from a delivery note carries its note number back into lblekirsno.
        If lv1.SelectedItems(0).SubItems(16).Text <> "0" Then lblekirsno.Text = lv1.SelectedItems(0).SubItems(16).Text
        lblcarpan.Text = lv1.SelectedItems(0).SubItems(17).Text
        lv1.Items.Remove(lv1.SelectedItems(0))
        Call listehesapla()
        Try
            cmbstok.Focus()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "yuvarlama kontrol"

    ''' <summary>
    ''' Sets mm to 1 when yuvtutar converts to a number through "* 1" and to 0 when the conversion
    ''' throws; "-0.5" gives 1, "abc" gives 0. kk only receives the converted value.
    ''' </summary>
    Sub yuvkontrol()
        Try
            kk = yuvtutar * 1
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' The "+/-" row stores the rounding amount in lblaltyuvarla and total row 6 before
    ''' recomputing; the "İskonto" row passes the amount to listehesapla2 instead.
    ''' </summary>
    Private Sub lvtoplam_DoubleClick(sender As Object, e As EventArgs) Handles lvtoplam.DoubleClick
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If

        yuvtutar = "0"

        If lvtoplam.SelectedItems(0).Text = "+/-" Then
            yuvtutar = InputBox("Yuvarlama Tutarı Belirtiniz..", "+/-")
            yuvtutar = Trim(yuvtutar)
            Call yuvkontrol()
            If mm = 0 Then
                MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            lblaltyuvarla.Text = yuvtutar
            ' Row 6 is the same position fatkaydet later sends to the master record.
            lvtoplam.Items(6).SubItems(1).Text = yuvtutar

            Call listehesapla()
        ElseIf lvtoplam.SelectedItems(0).Text = "İskonto" Then
            yuvtutar = InputBox("İskonto Tutarı Belirtiniz..", "+/-")
            yuvtutar = Trim(yuvtutar)
            Call yuvkontrol()
            If mm = 0 Then
                MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Call listehesapla2(yuvtutar)
        End If
    End Sub

    Private Sub lvtoplam_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvtoplam.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Same discount path as the "İskonto" double-click, reached from the menu.
    ''' </summary>
    Private Sub cma_isk_Click(sender As Object, e As EventArgs) Handles cma_isk.Click
        If lv1.Items.Count = 0 Then Exit Sub
        yuvtutar = "0"
        yuvtutar = InputBox("İskonto Tutarı Belirtiniz..", "+/-")
        yuvtutar = Trim(yuvtutar)
        Call yuvkontrol()
        If mm = 0 Then
            MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Call listehesapla2(yuvtutar)
    End Sub

    ''' <summary>
    ''' Same rounding path as the "+/-" double-click, reached from the menu.
    ''' </summary>
    Private Sub cma_yuv_Click(sender As Object, e As EventArgs) Handles cma_yuv.Click
        If lv1.Items.Count = 0 Then Exit Sub
        yuvtutar = "0"
        yuvtutar = InputBox("Yuvarlama Tutarı Belirtiniz..", "+/-")
        yuvtutar = Trim(yuvtutar)
        Call yuvkontrol()
        If mm = 0 Then
            MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        lblaltyuvarla.Text = yuvtutar
        lvtoplam.Items(6).SubItems(1).Text = yuvtutar

        Call listehesapla()
    End Sub

    Private Sub btnxc1_Click(sender As Object, e As EventArgs) Handles btnxc1.Click
        ' Opens the stock picker in "EMTFALA" mode; belirle is called after Show so the picker is
        ' already created when configured.
        frm_secstok.Show()
        frm_secstok.belirle("EMTFALA")
    End Sub

    Private Sub cmbstok_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbstok.SelectedIndexChanged

    End Sub
End Class
