' Holds the edit-side logic of an invoice form: switching a loaded invoice into edit mode,
' removing or reopening line items from the lv1 list, computing the due date from a term type, and
' starting the attachment of a delivery note through another form. lisdenkaldir and
' cmsecsatduzenle both call sasecilimi first and read the form-wide mm flag it sets before
' touching lv1.SelectedItems(0). After a row is removed, both call listehesapla so it works on the
' shortened list. The due date depends on lblvadeturu, lblchvade and lblvadegunu being filled
' beforehand.
Imports System.Data.SqlServerCe

Partial Public Class frm_fatal_akr
    Inherits System.Windows.Forms.Form

    Private Sub cmmduzelt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmduzelt.Click
        ' Editing starts only for a loaded invoice with a selected account; an empty or "0" id or
        ' account code means none is loaded.
        If lblfatid.Text = "" Or lblfatid.Text = "0" Or cmbch.Text = "" Or lblchkod.Text = "" Or lblchkod.Text = "0" Then
            MsgBox("Fatura Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Unlocks the four input groups and swaps the buttons, disabling edit, new and delete and
        ' enabling save and cancel until one of them ends the edit.
        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        GroupSet3.Enabled = True
        GroupSet4.Enabled = True
        lbldurum.Text = "d"
        cmmduzelt.Enabled = False
        cmm_yeni.Enabled = False
        btnyeni.Enabled = False
        cmm_kaydet.Enabled = True
        btnkaydet.Enabled = True
        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True
        cmmsill.Enabled = False
        cmmekk.Enabled = True
        Try
            cmbfattur.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbstok_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbstok.SelectedIndexChanged
    End Sub

    Public Sub lisdenkaldir()
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If
        ' mm is reset first so a value left from an earlier call cannot pass as a selection.
        mm = 0
        Call sasecilimi()
        If mm = 0 Then
            Exit Sub
        End If
        ans = MsgBox("Satır Girişi Siliniyor..", MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then
            Exit Sub
        End If
        ' listehesapla runs only after the removal, so it sees the list without the deleted row.
        lv1.Items.Remove(lv1.SelectedItems(0))
        Call listehesapla()
    End Sub

    Private Sub lv1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv1.DoubleClick
        lisdenkaldir()
    End Sub

    Sub sasecilimi()
        Try
            ' Reading SelectedItems(0) throws when no row is selected; the catch turns that into
            ' mm = 0. kk keeps the first-column text of the selected row.
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub btnkapat_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles btnkapat.KeyPress
        ' Chr(Keys.Escape) is character 27; marking it handled stops further processing before the
        ' form closes.
        If (e.KeyChar = Chr(Keys.Escape)) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Sub vadehesapla()
        ' The term-type text is converted to a number. Type 1 adds lblchvade days to the invoice
        ' date, so a 30-day term on the 5th gives the 4th or 5th of the next month, depending on
        ' the month's length.
        If (lblvadeturu.Text * 1) = 1 Then
            Try
                dtvade.Value = dttarih.Value.AddDays(lblchvade.Text * 1)
            Catch ex As Exception

            End Try

        ElseIf (lblvadeturu.Text * 1) = 2 Then ' 0-6 bir sonraki ayın 6sı

            ' The payment day is limited to the length of next month. A day of 31 with a February
            ' invoice month after it gives 28 in a common year. The day is then padded to two
            ' digits, so 6 becomes "06".
            aravadegun = Math.Min(lblvadegunu.Text * 1, Date.DaysInMonth(dttarih.Value.AddMonths(1).Year, dttarih.Value.AddMonths(1).Month))

            If Len(aravadegun) < 2 Then
                aravadegun = "0" + aravadegun
            End If

            ' The month is padded the same way, which gives a "dd.MM.yyyy" string.
            biraysonrasi = dttarih.Value.AddMonths(1)
            aravadeay = biraysonrasi.Month.ToString

            If Len(aravadeay) < 2 Then
                aravadeay = "0" + aravadeay
            End If

            sonvade = aravadegun + "." + aravadeay + "." + biraysonrasi.Year.ToString

            Try
                ' The string is converted to a date using the current culture. A payment day the
                ' month lacks, such as 31 in a 30-day month, was already limited to its last day.
                dtvade.Value = sonvade
            Catch ex As Exception

            End Try

        ElseIf (lblvadeturu.Text * 1) = 3 Then 'ay sonu

            Dim dtaysonu As New Date

            ' DateSerial with day 0 gives the last day of the month before. Asking for month + 1
            ' therefore yields the end of the invoice's own month, and a December date rolls over
            ' to month 13, which still resolves to December 31.
            dtaysonu = DateSerial(dttarih.Value.Year, dttarih.Value.Month + 1, 0)

            Try
                ' If the DateTimePicker rejects the value, the exception is swallowed and dtvade
                ' keeps its previous date.
                dtvade.Value = dtaysonu
            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub dttarih_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dttarih.LostFocus
        Call vadehesapla()
    End Sub

    Private Sub lvtoplam_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lvtoplam.SelectedIndexChanged
    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lv1.SelectedIndexChanged
    End Sub

    Private Sub btnyeni_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles btnyeni.KeyPress
        If (e.KeyChar = Chr(Keys.Escape)) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Private Sub cmmekle_irsaliye_Click(sender As Object, e As System.EventArgs) Handles cmmekle_irsaliye.Click
        ' The checks run in order: invoice number, then account, then whether a delivery note is
        ' already attached ("0" means none), then an empty item list. Only after all four does the
        ' selection form open and receive the account code, the account name and a fixed category
        ' text.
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
        Else
            frm_fatekirsaliye.Show()
            frm_fatekirsaliye.belirle(lblchkod.Text, cmbch.Text, "Akaryakıt")
        End If
    End Sub

    Private Sub cmmlikaldir_Click(sender As Object, e As System.EventArgs) Handles cmmlikaldir.Click
        Call lisdenkaldir()
    End Sub

    Private Sub cmsecsatduzenle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsecsatduzenle.Click
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If
        mm = 0
        Call sasecilimi()

        If mm = 0 Then
            Exit Sub
        End If

        ' Copies the selected row's columns 0 through 16 back into the entry fields, so the line
        ' can be changed and added again.
        lblstokkod.Text = lv1.SelectedItems.Item(0).Text
        cmbstok.Text = lv1.SelectedItems.Item(0).SubItems(1).Text
        txtmiktar.Text = lv1.SelectedItems.Item(0).SubItems(2).Text
        Try
            ' If assigning the unit fails, the error is ignored and the remaining fields still
            ' load.
            cmbbirim.Text = lv1.SelectedItems.Item(0).SubItems(3).Text
        Catch ex As Exception

        End Try

        txtkesafet.Text = lv1.SelectedItems.Item(0).SubItems(4).Text
        txtbfiyat.Text = lv1.SelectedItems.Item(0).SubItems(5).Text
        txtsatiskyuzde.Text = lv1.SelectedItems.Item(0).SubItems(6).Text
        txtsatiskonto.Text = lv1.SelectedItems.Item(0).SubItems(7).Text
        txtkdvyuzde.Text = lv1.SelectedItems.Item(0).SubItems(8).Text
        txtbrmotv.Text = lv1.SelectedItems.Item(0).SubItems(9).Text
        txttutar.Text = lv1.SelectedItems.Item(0).SubItems(10).Text
        lblasillitre.Text = lv1.SelectedItems.Item(0).SubItems(11).Text
        lblsatiraLFiyatLitre.Text = lv1.SelectedItems.Item(0).SubItems(12).Text
        lblsatirkdvtutar.Text = lv1.SelectedItems.Item(0).SubItems(13).Text
        lblstguncelsat.Text = lv1.SelectedItems.Item(0).SubItems(14).Text
        lblsatirotvtutar.Text = lv1.SelectedItems.Item(0).SubItems(15).Text
        lblirno.Text = lv1.SelectedItems.Item(0).SubItems(16).Text
        ' Column 16 goes into lblekirsno as well when it carries a delivery-note number, which
        ' blocks attaching another one; a line without one ("0") keeps the invoice's number.
        If lv1.SelectedItems.Item(0).SubItems(16).Text <> "0" Then lblekirsno.Text = lv1.SelectedItems.Item(0).SubItems(16).Text
        ' The row is removed after being copied, so adding it back does not leave the old row in
        ' the list, and listehesapla then runs on the list without it.
        lv1.Items.Remove(lv1.SelectedItems(0))
        Call listehesapla()
        Try
            cmbstok.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dttarih_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dttarih.ValueChanged

    End Sub

    Private Sub cmbch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbch.SelectedIndexChanged
    End Sub

End Class
