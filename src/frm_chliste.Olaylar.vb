Partial Public Class frm_chliste
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the balance fetched for the current row inside btntarbak_Click; as a form field it
    ''' keeps the last row's value after the loop ends.
    ''' </summary>
    Dim gelenbakiye As String

    Private Sub tv1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv1.AfterSelect
        ' As in the other lists, tree clicks reload only once listedoldur has set lblilk to "1".
        If lblilk.Text = "1" Then listeyukle()
    End Sub
    ''' <summary>
    ''' The second tree uses the same guard, so a selection in either tree rebuilds the list through
    ''' listeyukle.
    ''' </summary>
    Private Sub tv2_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv2.AfterSelect
        If lblilk.Text = "1" Then listeyukle()
    End Sub
    ''' <summary>
    ''' Chr(27) is Escape; setting Handled before closing stops the key from also reaching the tree.
    ''' </summary>
    Private Sub tv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv1.KeyPress
        If e.KeyChar = Chr(27) Then e.Handled = True : Me.Close()
    End Sub
    Private Sub tv2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv2.KeyPress
        If e.KeyChar = Chr(27) Then e.Handled = True : Me.Close()
    End Sub
    ''' <summary>
    ''' A header click re-sorts lv1 on that column, and the message names the column by its header
    ''' text.
    ''' </summary>
    Private Sub lv1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv1.ColumnClick
        SortMyListView(lv1, e.Column, False, True)
        xmesaj(Me.Text, "Sıralama " & lv1.Columns(e.Column).Text & " Olarak Değiştirildi !", False)
    End Sub
    ''' <summary>
    ''' mm is reset to 0 before kartsecilimi, so a 1 left over from an earlier call cannot pass the
    ''' check when nothing is selected; the status line then shows code (column 2) and name (column
    ''' 4).
    ''' </summary>
    Private Sub lv1_Click(sender As Object, e As EventArgs) Handles lv1.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then Exit Sub
        tlli_mesaj.Text = lv1.SelectedItems(0).SubItems(2).Text & " - " & lv1.SelectedItems(0).SubItems(4).Text
    End Sub
    ''' <summary>
    ''' A double-click opens the statement of the selected card, the same as the context menu item.
    ''' </summary>
    Private Sub lv1_DoubleClick(sender As Object, e As EventArgs) Handles lv1.DoubleClick
        hardokum()
    End Sub
    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = Chr(27) Then e.Handled = True : Me.Close()
    End Sub
    Private Sub btnbul_Click(sender As Object, e As EventArgs) Handles btnbul.Click
        aramaemri()
    End Sub
    ''' <summary>
    ''' Enter in the search-field combo moves focus to txtbul, where a second Enter runs aramaemri.
    ''' </summary>
    Private Sub cmbara_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbara.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtbul.Focus()
    End Sub
    ''' <summary>
    ''' The search box turns light yellow while focused, and LostFocus sets it back to grey (224,
    ''' 224, 224).
    ''' </summary>
    Private Sub txtbul_GotFocus(sender As Object, e As EventArgs) Handles txtbul.GotFocus
        txtbul.BackColor = Color.LightYellow
    End Sub
    Private Sub txtbul_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbul.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : aramaemri()
    End Sub
    Private Sub txtbul_LostFocus(sender As Object, e As EventArgs) Handles txtbul.LostFocus
        txtbul.BackColor = Color.FromArgb(224, 224, 224)
    End Sub
    ''' <summary>
    ''' Replaces the C/H balance column (8) of the listed accounts with their balance at the end of
    ''' the day in dtx, and rebuilds the totals from it.
    ''' </summary>
    Private Sub btntarbak_Click(sender As Object, e As EventArgs) Handles btntarbak.Click
        ' With no rows the click does nothing and the totals stay as they are; topchbak is reset
        ' so the sum covers only the requested date.
        If lv1.Items.Count = 0 Then Exit Sub
        topchbak = "0"
        For i As Integer = 0 To lv1.Items.Count - 1
            ' Each card is looked up by its code (column 2) with the picker's date as a short date
            ' string.
            gelenbakiye = ver_chk_tarihbakiye(lv1.Items(i).SubItems(2).Text, dtx.Value.ToShortDateString)
            lv1.Items(i).SubItems(8).Text = paraformat(gelenbakiye, "2", True)
            ' The raw returned value is summed, not the formatted cell text. For example, balances
            ' 150.5 and -50 give a C/H total of 100.5.
            topchbak = CDbl(topchbak) + CDbl(gelenbakiye)
        Next
        ' Clearing lvtoplam and re-adding only the count and C/H rows drops the credit, debit and
        ' cheque total rows, while lblalbak and lblbobak keep their earlier values.
        lvtoplam.Items.Clear()
        tlli_mesaj.Text = lv1.Items.Count & " Kart Listelendi."
        toplamekle("Kart Sayısı", lv1.Items.Count, False)
        toplamekle("C/H Bakiye", topchbak, True)
    End Sub
    ''' <summary>
    ''' The button and the context menu item both open the new-card form and put it into new-card
    ''' state.
    ''' </summary>
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        frm_chyeni.Show()
        frm_chyeni.belirle_yeni()
    End Sub
    Private Sub cmmyenich_Click(sender As Object, e As EventArgs) Handles cmmyenich.Click
        frm_chyeni.Show()
        frm_chyeni.belirle_yeni()
    End Sub
    Private Sub btnkadetay_Click(sender As Object, e As EventArgs) Handles btnkadetay.Click
        katdetay()
    End Sub
    Private Sub cmmkartdetay_Click(sender As Object, e As EventArgs) Handles cmmkartdetay.Click
        katdetay()
    End Sub
    ''' <summary>
    ''' Card detail of the selected account: group (0), class (1), code (2) and name (4).
    ''' </summary>
    Sub katdetay()
        ' Column 8 may hold a date balance from btntarbak, but the card detail uses only columns
        ' 0, 1, 2 and 4, so it is not affected.
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then xmesaj(Me.Text, "Kart Seçiniz !", False) : Exit Sub
        frm_chyeni.Show()
        frm_chyeni.belirle_kartdetay(lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(4).Text)
    End Sub
    Private Sub cmmhardok_Click(sender As Object, e As EventArgs) Handles cmmhardok.Click
        hardokum()
    End Sub
    ''' <summary>
    ''' Runs from a double-click or the menu; without a selection it warns and opens nothing.
    ''' </summary>
    Sub hardokum()
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then xmesaj(Me.Text, "Kart Seçiniz !", False) : Exit Sub
        frm_chhardok.Show()
        frm_chhardok.belirle(lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(4).Text)
    End Sub
    ''' <summary>
    ''' The card fields are set last, after belirle and xyeniset have prepared the form for a new
    ''' entry dated today in the default cash box's currency.
    ''' </summary>
    Private Sub cmmnaktah_Click(sender As Object, e As EventArgs) Handles cmmnaktah.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then xmesaj(Me.Text, "Kart Seçiniz !", False) : Exit Sub
        ' The cash box is the company's default one (vrsykasa, shown in MDI1.Labelakkasa).
        frm_kasaislem.Show()
        frm_kasaislem.belirle(MDI1.Labelakkasa.Text, Date.Today.ToShortDateString, get_kasadoviz(MDI1.Labelakkasa.Text), False)
        frm_kasaislem.xyeniset()
        frm_kasaislem.cmbkart.Text = lv1.SelectedItems(0).SubItems(4).Text
        frm_kasaislem.lblkod1.Text = lv1.SelectedItems(0).SubItems(2).Text
    End Sub
    ''' <summary>
    ''' The balance passed is column 8 as currently shown. The group number comes from get_chgrupint
    ''' on the group text in column 0; Val turns non-numeric text into 0 before CInt.
    ''' </summary>
    Private Sub cmmkredkartrahsil_Click(sender As Object, e As EventArgs) Handles cmmkredkartrahsil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then xmesaj(Me.Text, "Kart Seçiniz !", False) : Exit Sub
        frm_bnkkktislem.Show()
        frm_bnkkktislem.xyeniset()
        frm_bnkkktislem.caridengelen(lv1.SelectedItems(0).SubItems(4).Text, lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(8).Text, CInt(Val(get_chgrupint(lv1.SelectedItems(0).Text))))
    End Sub
    ''' <summary>
    ''' Uses the same arguments as the credit-card action, sent to the bank transaction form
    ''' instead.
    ''' </summary>
    Private Sub cmmhaveft_Click(sender As Object, e As EventArgs) Handles cmmhaveft.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then xmesaj(Me.Text, "Kart Seçiniz !", False) : Exit Sub
        frm_bnkislem.Show()
        frm_bnkislem.xyeniset()
        frm_bnkislem.caridengelen(lv1.SelectedItems(0).SubItems(4).Text, lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(8).Text, CInt(Val(get_chgrupint(lv1.SelectedItems(0).Text))))
    End Sub
    Private Sub cmmfiszim_Click(sender As Object, e As EventArgs) Handles cmmfiszim.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then xmesaj(Me.Text, "Kart Seçiniz !", False) : Exit Sub
        frm_chfiszimmet.Show()
        frm_chfiszimmet.belirle(lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(4).Text)
    End Sub
    ''' <summary>
    ''' The reconciliation form receives column 8, so after btntarbak it gets the end-of-day balance
    ''' instead of the current one.
    ''' </summary>
    Private Sub cmmhesapmuta_Click(sender As Object, e As EventArgs) Handles cmmhesapmuta.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then xmesaj(Me.Text, "Kart Seçiniz !", False) : Exit Sub
        frm_chmutabakat.Show()
        frm_chmutabakat.belirle(lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(4).Text, lv1.SelectedItems(0).SubItems(8).Text)
    End Sub
    ''' <summary>
    ''' Acts on every listed card, not just the selected one, and needs no selection; the list is
    ''' reloaded afterwards so it shows the result.
    ''' </summary>
    Private Sub cmbukaduzenle_Click(sender As Object, e As EventArgs) Handles cmbukaduzenle.Click
        If lv1.Items.Count = 0 Then Exit Sub
        For i As Integer = 0 To lv1.Items.Count - 1
            push_CHKkart(lv1.Items(i).SubItems(2).Text, "*")
        Next
        xmesaj(Me.Text, "Düzenleme Başarılı !", False)
        listeyukle()
    End Sub
    ''' <summary>
    ''' The menu items from here down each open their form and then call that form's own start-up
    ''' method.
    ''' </summary>
    Private Sub cmmfiyenfi_Click(sender As Object, e As EventArgs) Handles cmmfiyenfi.Click
        frm_chyenifiyat.Show()
        frm_chyenifiyat.ilkyukleme()
    End Sub
    Private Sub cmmfifatuyg_Click(sender As Object, e As EventArgs) Handles cmmfifatuyg.Click
        frm_chfisfat.Show()
        frm_chfisfat.fisfatmasteryukle()
    End Sub
    Private Sub cmmvadfaru_Click(sender As Object, e As EventArgs) Handles cmmvadfaru.Click
        frm_chvadefarki.Show()
        frm_chvadefarki.belirle_yeni()
    End Sub
    Private Sub cmmtvgrp_Click(sender As Object, e As EventArgs) Handles cmmtvgrp.Click
        frm_tanchgrp.Show()
        frm_tanchgrp.listeyukle()
    End Sub
    Private Sub cmmchsnf_Click(sender As Object, e As EventArgs) Handles cmmchsnf.Click
        frm_tanchsnf.Show()
        frm_tanchsnf.listeyukle()
    End Sub
    Private Sub cmmayarvarsa_Click(sender As Object, e As EventArgs) Handles cmmayarvarsa.Click
        ' Widens every column by 60 once per session; lisayarkaydet asks before keeping it.
        If lbllivarsa.Text = "1" Then Exit Sub
        For i As Integer = 0 To lv1.Columns.Count - 1
            lv1.Columns(i).Width = lv1.Columns(i).Width + 60
        Next
        lbllivarsa.Text = "1"
    End Sub
    Private Sub cmmexcell_Click(sender As Object, e As EventArgs) Handles cmmexcell.Click
        aktarxls(lv1)
    End Sub
    ''' <summary>
    ''' Sends the list to Excel as the other lists do: title in row 1, headers in row 2, rows from 3.
    ''' </summary>
    Sub aktarxls(ByVal listview As ListView)
        ' Excel is reached late-bound through COM, so Excel must be installed, and the member
        ' calls on Object are resolved at run time.
        Dim xlapp As Object
        Dim XLSheet As Object
        xlapp = CreateObject("Excel.Application")
        xlapp.Workbooks.Add()
        XLSheet = xlapp.ActiveWorkbook.Sheets(1)
        ' The workbook is made visible before it is filled, so the user sees the cells being
        ' written.
        xlapp.Visible = True
        XLSheet.Cells(1, 2).Value = Me.Text
        For i As Integer = 1 To listview.Columns.Count
            XLSheet.Cells(2, i).Value = listview.Columns(i - 1).Text
        Next
        ' Excel cells are 1-based while ListView indexes are 0-based, so item 0 lands in row 3.
        ' Column j takes SubItems(j - 1), where SubItems(0) is the item's own text.
        For i As Integer = 1 To listview.Items.Count
            For j As Integer = 1 To listview.Columns.Count
                XLSheet.Cells(i + 2, j).Value = listview.Items(i - 1).SubItems(j - 1).Text
            Next
        Next
        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub
End Class
