Imports System.Data.SqlClient
''' <summary>
''' Service purchase invoice ("Hizmet Alış"): header in tbl_ftrhzmalm, one line per expense card in
''' tbl_ftrhzmald. Saving credits the supplier ("H.Alış Faturası") and debits each expense card
''' ("Hizmet Faturası"); both postings carry the invoice id as karsikod, which the delete removes
''' them by.
''' </summary>
Public Class frm_fatHizmet
    ''' <summary>
    ''' Row index that fatdetayyukle uses to reach the item it has just added. It is reset to 0
    ''' before each load so it stays in step with lv1.Items.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' Line amount and VAT that satirekle works out from the numeric text fields. They are held as
    ''' strings through implicit conversion and passed straight to paraformat.
    ''' </summary>
    Dim satirtutar As String
    Dim satirkdv As String
    ''' <summary>
    ''' Running totals as strings, rebuilt from the list by listehesapla. kayitislemler calls
    ''' listehesapla before posting, so the header and supplier amounts match the rows on screen.
    ''' </summary>
    Dim aratop As String
    Dim kdvtop As String

    ''' <summary>
    ''' Fills the supplier and expense card combos once, before anything can be picked in them.
    ''' </summary>
    Private Sub frm_fatHizmet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbch.Items.Clear()
        cmb_yuklechkmst(cmbch)
        cmbgg.Items.Clear()
        cmb_ggyukle_gider(cmbgg)
    End Sub
    ''' <summary>
    ''' Resets the header and line inputs and empties the grid. It then recomputes the totals so the
    ''' total labels match an empty list.
    ''' </summary>
    Sub temizletext()
        cmbch.Text = "" : lblchkod.Text = "0" : lblchbakiye.Text = "0" : lblchgrpint.Text = "0"
        txtfatno.Text = "" : txtozelkod.Text = "" : txtaciklama.Text = ""
        dttarih.Value = Date.Today : dtvade.Value = Date.Today
        satirtemizle()
        lv1.Items.Clear()
        listehesapla()
    End Sub
    ''' <summary>
    ''' Gets the entry fields ready for the next line: quantity defaults to 1 and VAT to 20.
    ''' lblggkod goes back to "0", and satirekle rejects that code (length under 2) until an expense
    ''' card is chosen again.
    ''' </summary>
    Sub satirtemizle()
        cmbgg.Text = "" : lblggkod.Text = "0"
        txtsatiraciklama.Text = "" : txtmiktar.Text = "1" : txtbfiyat.Text = "" : txtkdv.Text = "20"
    End Sub
    ''' <summary>
    ''' New invoice: inputs open, delete locked.
    ''' </summary>
    Sub xyeniset()
        ' lblfatid "0" marks an unsaved invoice. lbldurum "y" is the flag that kayitislemler and
        ' lv1_DoubleClick check before they act.
        temizletext()
        lblfatid.Text = "0"
        lblilkchkod.Text = "0"
        lbldurum.Text = "y"
        GroupSet1.Enabled = True : GroupSet2.Enabled = True
        btnyeni.Enabled = False : btnkaydet.Enabled = True : btnvazgec.Enabled = True : btnsil.Enabled = False
        tl_mesaj.Text = "Yeni Hizmet Faturası.."
        ' The focus call is wrapped so that a focus failure does not stop the reset.
        Try
            cmbch.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Read-only state: lbldurum "-" blocks both saving and removing rows. btnsil is left as it is,
    ''' and callers set it themselves.
    ''' </summary>
    Sub xacilisset()
        lbldurum.Text = "-"
        GroupSet1.Enabled = False : GroupSet2.Enabled = False
        btnyeni.Enabled = True : btnkaydet.Enabled = False : btnvazgec.Enabled = False
    End Sub
    ''' <summary>
    ''' Shows a saved invoice (from frm_fatalliste) for reading or deleting.
    ''' </summary>
    Sub belirle(ByVal fatid_ As String, ByVal fattur_ As String, ByVal chkod_ As String, ByVal chad_ As String)
        ' Clears first, then sets the id and supplier code, because fatustbilgial filters on both
        ' labels. xacilisset comes last to lock the inputs that were just filled.
        temizletext()
        lblfatid.Text = fatid_
        lblchkod.Text = chkod_
        lblilkchkod.Text = chkod_
        cmbch.Text = chad_
        Me.Text = fattur_ & " Faturası"
        fatustbilgial()
        fatdetayyukle()
        xacilisset()
        btnsil.Enabled = True
    End Sub
    Sub fatustbilgial()
        Try
            ' If no row matches, Read returns False and the field access throws. The catch then
            ' leaves the header fields as temizletext cleared them.
            cmd2S = New SqlCommand("Select * From tbl_ftrhzmalm where ftr_ids = @ftr_ids and chkod = @chkod", conS)
            cmd2S.Parameters.AddWithValue("@ftr_ids", lblfatid.Text)
            cmd2S.Parameters.AddWithValue("@chkod", lblchkod.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            txtfatno.Text = dread2S("ftr_no").ToString
            txtozelkod.Text = dread2S("ftr_ozelkod").ToString
            txtaciklama.Text = dread2S("aciklama").ToString
            ' Dates are read through their string form, so CDate parses them with the current
            ' culture.
            dttarih.Value = CDate(dread2S("ftr_tarih").ToString)
            dtvade.Value = CDate(dread2S("ftr_vade").ToString)
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            Try
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub
    Sub fatdetayyukle()
        lv1.Items.Clear()
        ingCount = 0
        Try
            ' Rebuilds the grid from the saved lines, using the same column order as satirekle.
            ' Columns 6 and 7 are therefore the amount and the VAT that listehesapla and
            ' kayitislemler read.
            cmd2S = New SqlCommand("Select * From tbl_ftrhzmald where ftr_ids = @ftr_ids", conS)
            cmd2S.Parameters.AddWithValue("@ftr_ids", lblfatid.Text)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                lv1.Items.Add(dread2S("ggkod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("ggad").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("aciklama").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("miktar").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("birimfiyat").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("kdvyuzde").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("strtutar").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("kdvtutar").ToString, "2", True))
                ingCount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            Try
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
        listehesapla()
    End Sub
    ''' <summary>
    ''' Sums column 6 (amount) and column 7 (VAT) through implicit string-to-number conversion. This
    ''' relies on the paraformat text converting back to a number. Example: rows 100/20 and 50/10
    ''' give aratop 150, kdvtop 30 and a grand total of 180.
    ''' </summary>
    Sub listehesapla()
        aratop = "0" : kdvtop = "0"
        For i As Integer = 0 To lv1.Items.Count - 1
            aratop = aratop * 1 + lv1.Items(i).SubItems(6).Text * 1
            kdvtop = kdvtop * 1 + lv1.Items(i).SubItems(7).Text * 1
        Next
        lblaratoplam.Text = paraformat(aratop, "2", True)
        lblkdvtoplam.Text = paraformat(kdvtop, "2", True)
        lblgeneltoplam.Text = paraformat(aratop * 1 + kdvtop * 1, "2", True)
    End Sub
    ''' <summary>
    ''' Looks up the supplier by its displayed name. When there is no match the read throws, and all
    ''' three labels go back to "0". kayitislemler then refuses to save, because the code "0" is
    ''' shorter than 2.
    ''' </summary>
    Private Sub cmbch_LostFocus(sender As Object, e As EventArgs) Handles cmbch.LostFocus
        If cmbch.Text = "" Then Exit Sub
        Try
            cmd2S = New SqlCommand("Select * From tbl_chmst where ch_ad = @ch_ad", conS)
            cmd2S.Parameters.AddWithValue("@ch_ad", cmbch.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblchkod.Text = dread2S("ch_kod").ToString
            lblchbakiye.Text = paraformat(dread2S("bakiyech").ToString, "2", True)
            ' grpint is stored as a number here and later passed through CInt as the group
            ' argument of xcarihrk.
            lblchgrpint.Text = CDbl(dread2S("grpint").ToString) * 1
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblchkod.Text = "0" : lblchbakiye.Text = "0" : lblchgrpint.Text = "0"
            Try
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub
    Private Sub cmbgg_LostFocus(sender As Object, e As EventArgs) Handles cmbgg.LostFocus
        If cmbgg.Text = "" Then Exit Sub
        ' The resolved code goes into lblggkod, which is the value satirekle checks and stores as
        ' the line's first column.
        lblggkod.Text = get_GGKkod_addan(cmbgg.Text)
    End Sub
    Private Sub btnekle_Click(sender As Object, e As EventArgs) Handles btnekle.Click
        satirekle()
    End Sub
    ''' <summary>
    ''' Adds one expense line; the amount is quantity times unit price before VAT.
    ''' </summary>
    Sub satirekle()
        ' Needs both a card name and a resolved code of at least two characters.
        If cmbgg.Text = "" Or Len(lblggkod.Text) < 2 Then
            MsgBox("Gider Kartı Seçiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        ' A field that fails rakamkontrol is set to "0". For quantity and price this makes the
        ' check below reject the line. A VAT of 0 is allowed.
        mm = rakamkontrol(txtmiktar.Text, False) : If mm = 0 Then txtmiktar.Text = "0"
        mm = rakamkontrol(txtbfiyat.Text, False) : If mm = 0 Then txtbfiyat.Text = "0"
        mm = rakamkontrol(txtkdv.Text, False) : If mm = 0 Then txtkdv.Text = "0"
        If txtmiktar.Text * 1 <= 0 Or txtbfiyat.Text * 1 <= 0 Then
            MsgBox("Geçersiz Miktar / Fiyat !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        txtsatiraciklama.Text = Trim(txtsatiraciklama.Text)
        If txtsatiraciklama.Text = "" Then txtsatiraciklama.Text = cmbgg.Text
        ' Example: quantity 3 at 25 gives 75; with VAT 20, satirkdv is 75 × 20 / 100 = 15.
        satirtutar = txtmiktar.Text * txtbfiyat.Text
        satirkdv = satirtutar * txtkdv.Text / 100
        ' Column layout: code, card name, description, quantity, unit price, VAT %, amount, VAT
        ' amount. fatdetayyukle and kayitislemler index the columns in this order.
        lv1.Items.Add(lblggkod.Text)
        With lv1.Items(lv1.Items.Count - 1)
            .SubItems.Add(cmbgg.Text)
            .SubItems.Add(txtsatiraciklama.Text)
            .SubItems.Add(paraformat(txtmiktar.Text, "2", False))
            .SubItems.Add(paraformat(txtbfiyat.Text, "2", True))
            .SubItems.Add(paraformat(txtkdv.Text, "2", False))
            .SubItems.Add(paraformat(satirtutar, "2", True))
            .SubItems.Add(paraformat(satirkdv, "2", True))
        End With
        listehesapla()
        satirtemizle()
        Try
            cmbgg.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub lv1_DoubleClick(sender As Object, e As EventArgs) Handles lv1.DoubleClick
        ' Rows can be removed only while a new invoice is being entered. The totals are then
        ' recomputed.
        If lbldurum.Text <> "y" Then Exit Sub
        If lv1.SelectedItems.Count = 0 Then Exit Sub
        lv1.Items.Remove(lv1.SelectedItems(0))
        listehesapla()
    End Sub
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        xyeniset()
    End Sub
    Private Sub btnvazgec_Click(sender As Object, e As EventArgs) Handles btnvazgec.Click
        xacilisset()
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    Sub kayitislemler()
        ' The checks run in this order: new mode, supplier, invoice number, at least one line.
        ' Each one stops before anything is written.
        If lbldurum.Text <> "y" Then Exit Sub
        If cmbch.Text = "" Or Len(lblchkod.Text) < 2 Then
            MsgBox("Satıcı Seçiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        txtfatno.Text = Trim(txtfatno.Text)
        If txtfatno.Text = "" Then
            MsgBox("Fatura No Giriniz..", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        If lv1.Items.Count = 0 Then
            MsgBox("Fatura Satırı Yok !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        txtaciklama.Text = Trim(txtaciklama.Text)
        If txtaciklama.Text = "" Then txtaciklama.Text = txtfatno.Text & " Nolu Hizmet Faturası"
        If txtozelkod.Text = "" Then txtozelkod.Text = "0"
        ' The button stays disabled during the save. It is re-enabled only when the header insert
        ' fails.
        btnkaydet.Enabled = False
        listehesapla()
        ' Takes the first 10 characters of the invoice date's string form and adds the current
        ' time as HH:mm. This relies on the culture's short date being exactly 10 characters.
        islemtarih = dttarih.Value.Date.ToString.Substring(0, 10) & " " & Now.TimeOfDay.ToString.Substring(0, 5)
        ' The new id is "HF" followed by sidolustur. The id is written into the header, every
        ' line, and both postings as their karsikod.
        lblfatid.Text = "HF" & sidolustur()

        ' Cleared before the header insert, and the check below treats a value of 0 as failure.
        ' The lines are written only after the header succeeds.
        int_fatmst = 0
        xfatmaster_hzmal(lblchkod.Text, cmbch.Text, lblchbakiye.Text, txtfatno.Text, islemtarih, txtozelkod.Text, lblfatid.Text, dtvade.Value.ToShortDateString, "0", txtaciklama.Text, "Hizmet Alış", aratop, "0", aratop, kdvtop, "0", aratop * 1 + kdvtop * 1)
        If int_fatmst = 0 Then
            MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation)
            btnkaydet.Enabled = True
            Exit Sub
        End If
        For i As Integer = 0 To lv1.Items.Count - 1
            With lv1.Items(i)
                ' Each row writes its detail record, then debits its expense card with amount plus
                ' VAT. Example: 75 + 15 posts 90.
                xfatdetay_hzmal(lblfatid.Text, lblchkod.Text, cmbch.Text, txtfatno.Text, islemtarih, .Text, .SubItems(1).Text, .SubItems(2).Text, .SubItems(3).Text, .SubItems(4).Text, .SubItems(5).Text, .SubItems(6).Text, .SubItems(7).Text)
                xgelgithrk(.Text, islemtarih, txtfatno.Text, "Hizmet Faturası :" & .SubItems(2).Text, .SubItems(6).Text * 1 + .SubItems(7).Text * 1, "0", "Hizmet Faturası", "0", "HFA", lblfatid.Text, sidolustur(), cmbch.Text, 0, CDbl(MDI1.lb_sube.Text) * 1, MDI1.lblstrCN.Text, True)
            End With
        Next
        ' Credits the supplier with the grand total (aratop + kdvtop). The same total is also
        ' passed negated in a later argument.
        xcarihrk(lblchkod.Text, islemtarih, txtfatno.Text, txtaciklama.Text, "0", aratop * 1 + kdvtop * 1, "H.Alış Faturası", "Plakasız", "HFA", lblfatid.Text, sidolustur(), "0", txtfatno.Text, dtvade.Value.ToShortDateString, "0", "0", "Hizmet Alış", "0", "0", "0", 1, 1, CInt(lblchgrpint.Text), 0, "Nakit", (aratop * 1 + kdvtop * 1) * -1, "1", "-", "0", "1", "-", "0", "1", "H.Alış Faturası")

        ' Records the supplier the postings were saved under. The delete removes the supplier
        ' postings by this code, even if cmbch is changed later.
        lblilkchkod.Text = lblchkod.Text
        xacilisset()
        btnsil.Enabled = True
        ' Refreshes the invoice list form only if it is open.
        If frm_fatalliste.Visible Then frm_fatalliste.listeyukle()
        ' A failed line insert clears int_fatmst. The master is already saved.
        If int_fatmst = 0 Then
            MsgBox("Fatura Satırları Yazılamadı !" & vbNewLine & "Bu Faturayı Silip Tekrar Kaydediniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        tl_mesaj.Text = "Kayıt Başarılı !"
        MsgBox("Kayıt Başarılı !")
    End Sub
    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click
        If lblfatid.Text = "0" Then Exit Sub
        ' Cancelling the password dialog leaves strnumber as "". The entered value is compared
        ' with MDI1.lblyetsifre.
        If Dialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()
        If strnumber <> MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yetki Şifresi !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        ans = MsgBox(txtfatno.Text & " Nolu Fatura Silinsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = MsgBoxResult.No Then Exit Sub
        ' Removes the postings first, by karsikod, then the lines, then the header. A failing
        ' table delete is logged through xmesaj and the loop goes on to the next table.
        delete_ggislemkarsikod(lblfatid.Text, "*")
        delete_chhrk_karsikod(lblfatid.Text, lblilkchkod.Text)
        For Each tablo As String In New String() {"tbl_ftrhzmald", "tbl_ftrhzmalm"}
            Try
                cmdDEL = New SqlCommand("delete from " & tablo & " where ftr_ids = @ftr_ids", conR)
                cmdDEL.Parameters.AddWithValue("@ftr_ids", lblfatid.Text)
                cmdDEL.ExecuteNonQuery()
                cmdDEL.Dispose()
            Catch ex As Exception
                xmesaj("DEL " & tablo, Err.Description, False)
            End Try
        Next
        If frm_fatalliste.Visible Then frm_fatalliste.listeyukle()
        MsgBox("Silme Başarılı !")
        Me.Close()
    End Sub
    Private Sub txtkdv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtkdv.KeyPress
        ' Enter moves from quantity to price to VAT. Enter in the VAT field adds the line, and
        ' e.Handled stops the key from reaching the textbox.
        If e.KeyChar = Chr(13) Then e.Handled = True : satirekle()
    End Sub
    Private Sub txtbfiyat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbfiyat.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtkdv.Focus()
    End Sub
    Private Sub txtmiktar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmiktar.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtbfiyat.Focus()
    End Sub
End Class
