' Covers the loyalty-point screens of the card form: it lists a branch's latest point
' transactions, reprints their receipts, finds a card by customer name, and builds and saves a
' point-redemption basket. Redemption starts in btnpukullan_Click, which copies the card balance
' into Labelpubak and loads affordable campaign products into lvk1. pr_ekle and pr_cikart then
' move rows into and out of lvk2, and k2listehesapla recomputes the total and remaining points
' after each change. btnkaydet_5_Click calls save_vpro_islem once per lvk2 row. The queries share
' the form-level cmd2S/dread2S fields, and the selection helpers report through the shared mm
' flag.
Imports System.Data.SqlClient
Partial Public Class frm_vproislem
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' ingCount is the index of the row just added, so its subitems attach to that row. btnyazdir3
    ''' relies on this column order: subitem 3 is the document number and subitem 6 is the
    ''' transaction type.
    ''' </summary>
    Sub vprofisleriyukle()
        lv1.Items.Clear()
        ingCount = 0
        Try

            ' Multiplying by 1 forces the branch text to a number, and Trim removes the leading
            ' space Str adds, e.g. "3" → " 3" → "3". Non-numeric text throws here, before the
            ' query runs.
            cmd2S = New SqlCommand("Select top 10 * from tbl_pchhrk where sbid =" & Trim(Str(MDI1.lb_sube.Text * 1)) & " order by tarih DESC", conS)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read = True
                lv1.Items.Add(dread2S("kartno").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2S("kullanici").ToString)
                ' Keeps only the first 16 characters of the date string, dropping the seconds. A
                ' shorter string makes Substring throw, which ends the listing in the Catch.
                lv1.Items(ingCount).SubItems.Add(dread2S("tarih").ToString.Substring(0, 16))
                lv1.Items(ingCount).SubItems.Add(dread2S("belgeno").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("borc").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("alacak").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2S("islemtur").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("tutar").ToString, "2", True))
                ingCount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
            tlmesaj.Text = lv1.Items.Count & " İşlem Listelendi."
        Catch ex As Exception
            ' Rows added before the failure stay in lv1, and the status message is not updated.
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' The receipt routine is chosen by the type text in column 6, and the document number in
    ''' column 3 is passed to it. Any other type does nothing.
    ''' </summary>
    Private Sub btnyazdir3_Click(sender As Object, e As System.EventArgs) Handles btnyazdir3.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        issecildimi()
        If mm = 0 Then
            MsgBox("İşlem Seçiniz..")
            Exit Sub
        End If
        If lv1.SelectedItems(0).SubItems(6).Text = "Puan Kazanma" Then
            puankazanyazdir(lv1.SelectedItems(0).SubItems(3).Text)
            Exit Sub
        End If
        If lv1.SelectedItems(0).SubItems(6).Text = "Puan Kullanma" Then
            puankullanyazdir(lv1.SelectedItems(0).SubItems(3).Text)
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Sets mm to 1 only when lv1 has a selection, because SelectedItems(0) throws on an empty
    ''' selection. k1secildimi and k2secildimi do the same for lvk1 and lvk2.
    ''' </summary>
    Sub issecildimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub btnpukullan_Click(sender As Object, e As System.EventArgs) Handles btnpukullan.Click
        ' The timestamp and document number are set before the status check, so they change even
        ' when the card is rejected.
        Labeltarih2.Text = Now.ToString.Substring(0, 16)
        Labelbelgeno2.Text = belgenoolustur()

        ' Only cards whose status text begins with "Ak" may redeem points.
        If Not Labelkrdurum.Text.Substring(0, 2) = "Ak" Then
            MsgBox("Kart Kullanılamaz !" & vbNewLine & Labelkrdurum.Text, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Labelpubak holds the available balance for the whole session. Labelkalanpuan starts
        ' equal to it and falls as rows are added.
        Labelpubak.Text = labelpchpuan.Text
        Labelkalanpuan.Text = labelpchpuan.Text
        lvk2.Items.Clear()
        lvk1.Items.Clear()

        kampanyaurunyukle2()

        btnkaydet_5.Enabled = True
        TabC1.SelectedIndex = 4
        Try
            lvk1.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Sub kampanyaurunyukle2()
        lvk1.Items.Clear()
        ingCount = 0
        Try

            ' Only products with prmkamizn = 1 and a promopuan not above the balance are listed,
            ' highest cost first. For example, a balance of 250 lists products costing 250 or
            ' less.
            cmd2S = New SqlCommand("Select stk_kod,stk_ad,promopuan,satisfiyat1 from tbl_emtstk where prmkamizn = 1 and promopuan <=" & Trim(Str(Labelpubak.Text * 1)) & "  order by promopuan DESC", conS)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read = True
                lvk1.Items.Add(dread2S("stk_ad").ToString, 0)
                lvk1.Items(ingCount).SubItems.Add(dread2S("stk_kod").ToString)
                lvk1.Items(ingCount).SubItems.Add(paraformat(dread2S("promopuan").ToString, "2", False))
                lvk1.Items(ingCount).SubItems.Add(paraformat(dread2S("satisfiyat1").ToString, "2", False))

                ingCount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
            tlmesaj.Text = lvk1.Items.Count & " Uygun Ürün Listelendi."
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    Private Sub btngeri4_Click(sender As Object, e As System.EventArgs) Handles btngeri4.Click
        TabC1.SelectedIndex = 0
        yeniokuma()
    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        TabC1.SelectedIndex = 1
        If btnyenipuan.Enabled Then
            btnyenipuan.Focus()
        Else
            btn_k1_online.Focus()
        End If
    End Sub
    Private Sub btnekle_Click(sender As System.Object, e As System.EventArgs) Handles btnekle.Click
        pr_ekle()
    End Sub
    Sub k1secildimi()
        Try
            kk = lvk1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Sub pr_ekle()
        If lvk1.Items.Count = 0 Then Exit Sub
        mm = 0
        k1secildimi()
        If mm = 0 Then
            Exit Sub
        End If
        kulmiktar = "0"
        kultutar = "0"
        ' The prompt defaults to the full balance. If rakamkontrol returns 0, the add is
        ' abandoned.
        kultutar = InputBox("Kullanım Tutarı", "Kullanım Tutarı Belirtiniz..", Labelpubak.Text)
        mm = rakamkontrol(kultutar, False)
        If mm = 0 Then
            Exit Sub
        End If
        ' The check is against the full balance, not the remaining points, so several adds can
        ' overspend. The negative-remaining check in btnkaydet_5_Click catches this.
        If kultutar * 1 > Labelpubak.Text * 1 Then
            MsgBox("Yeterli Puan Yok !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Quantity is the amount divided by the product's point cost. For example, 100 points on a
        ' 25-point product gives 4, and 30 points gives 1.2.
        kulmiktar = (kultutar * 1) / (lvk1.SelectedItems(0).SubItems(2).Text) * 1

        ' lvk2 columns are name, stock code, amount (2), quantity (3) and sale price (4).
        ' btnkaydet_5_Click reads these positions.
        lvk2.Items.Add(lvk1.SelectedItems(0).Text, 1)
        lvk2.Items(lvk2.Items.Count - 1).SubItems.Add(lvk1.SelectedItems(0).SubItems(1).Text)
        lvk2.Items(lvk2.Items.Count - 1).SubItems.Add(paraformat(kultutar, "2", False))
        lvk2.Items(lvk2.Items.Count - 1).SubItems.Add(paraformat(kulmiktar, "2", False))
        lvk2.Items(lvk2.Items.Count - 1).SubItems.Add(lvk1.SelectedItems(0).SubItems(3).Text)

        k2listehesapla()

    End Sub
    ''' <summary>
    ''' Sums column 2 of every lvk2 row and subtracts the total from Labelpubak. For example, a
    ''' balance of 250 with rows of 100 and 80 gives a total of 180 and 70.00 remaining.
    ''' </summary>
    Sub k2listehesapla()
        If lvk2.Items.Count = 0 Then
            lbltopkul.Text = "0"
            Labelkalanpuan.Text = Labelpubak.Text
            Exit Sub
        End If
        toppukul = "0"
        For i = 0 To lvk2.Items.Count - 1
            toppukul = (toppukul * 1) + (lvk2.Items(i).SubItems(2).Text) * 1
        Next
        lbltopkul.Text = toppukul
        Labelkalanpuan.Text = (Labelpubak.Text) * 1 - (toppukul * 1)
        Labelkalanpuan.Text = (paraformat(Labelkalanpuan.Text, "2", False))
    End Sub
    Private Sub btncikart_Click(sender As System.Object, e As System.EventArgs) Handles btncikart.Click
        pr_cikart()
    End Sub
    Sub pr_cikart()
        If lvk2.Items.Count = 0 Then Exit Sub
        mm = 0
        k2secildimi()
        If mm = 0 Then
            MsgBox("Seçim Yapınız !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        lvk2.Items.Remove(lvk2.SelectedItems(0))
        k2listehesapla()
    End Sub
    Sub k2secildimi()
        Try
            kk = lvk2.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub lvk1_DoubleClick(sender As Object, e As System.EventArgs) Handles lvk1.DoubleClick
        pr_ekle()
    End Sub
    Private Sub lvk2_DoubleClick(sender As Object, e As System.EventArgs) Handles lvk2.DoubleClick
        pr_cikart()
    End Sub
    Private Sub btnkaydet_5_Click(sender As System.Object, e As System.EventArgs) Handles btnkaydet_5.Click
        If lvk2.Items.Count = 0 Then Exit Sub
        ' A negative remaining value means the rows total more than the balance, so nothing is
        ' saved.
        If Labelkalanpuan.Text * 1 < 0 Then
            MsgBox("Geçersiz İşlem !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        biladi = ""
        biladi = My.Computer.Name.ToString
        If biladi = "" Then
            biladi = "Win"
        End If
        ' The button is disabled before the loop so a second click cannot save twice. Only
        ' btnpukullan_Click enables it again.
        btnkaydet_5.Enabled = False
        For j = 0 To lvk2.Items.Count - 1
            ' The flag is reset for each row so an earlier row's success cannot trigger the stock
            ' movement for a failed row.
            intsave_vpro_islem = 0
            ' The line value passed is quantity times sale price (column 3 × column 4), e.g. 4 ×
            ' 12.50 = 50.
            save_vpro_islem(lblPCHKOD.Text, LabelASKART.Text, Labelkrkullanici.Text, Labeltarih2.Text, Labelbelgeno2.Text, "Puan Kullanımı (" & biladi & ") " & Microsoft.VisualBasic.Right(txtkartno.Text, 4), lvk2.Items(j).SubItems(2).Text, "0", "Puan Kullanma", lvk2.Items(j).SubItems(1).Text, lvk2.Items(j).Text, lvk2.Items(j).SubItems(3).Text, "1", (lvk2.Items(j).SubItems(3).Text) * (lvk2.Items(j).SubItems(4).Text), lblKMPno.Text, lb_kampad2.Text, "Plakasız", 0, biladi, "0", "0", MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text)
            If intsave_vpro_islem = 1 Then
                ' The row index j is appended to the document number, so each stock movement gets
                ' its own number, e.g. "…0", "…1".
                xemthrk(lvk2.Items(j).SubItems(1).Text, Labeltarih2.Text, Labelbelgeno2.Text & Trim(Str(j)), "ParaPuan " & Labelfirmaad.Text, "0", lvk2.Items(j).SubItems(3).Text, "Promosyon", lvk2.Items(j).SubItems(4).Text, "0", "0", lvk2.Items(j).SubItems(4).Text, lvk2.Items(j).SubItems(4).Text, "0", "PRM", Labelbelgeno2.Text, sidolustur(), "0", "0", 0, CInt(MDI1.lb_sube.Text * 1), True)
            End If
        Next
        tlmesaj.Text = "Kayıt Başarılı !"
        If lblBLGyazdir.Text = "E" Then
            puankullanyazdir(Labelbelgeno2.Text)
        End If
        TabC1.SelectedIndex = 0
        yeniokuma()
    End Sub
    ''' <summary>
    ''' The name must be at least 3 characters after trimming.
    ''' </summary>
    Private Sub btnmusteriara_Click(sender As Object, e As System.EventArgs) Handles btnmusteriara.Click
        musadine = InputBox("Müşteri Adı", "Müşteri / Kullanıcı Adı Giriniz", "")
        If musadine = "" Then
            Exit Sub
        End If
        musadine = Trim(musadine)
        If Len(musadine) < 3 Then
            MsgBox("Arama Metni Çok Kısa !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        kartbakk(musadine)
    End Sub
    Sub kartbakk(ByVal chad_ As String)
        Try
            cmdRF = New SqlCommand("Select kartno  from tbl_pchmst where pch_ad like @pch_ad", conS)
            ' The % wildcards match any name containing the text. Only the first matching row is
            ' read.
            cmdRF.Parameters.AddWithValue("@pch_ad", "%" & chad_ & "%")
            dreadKS = cmdRF.ExecuteReader
            dreadKS.Read()
            gelenkartno = dreadKS.Item("kartno").ToString
            dreadKS.Close()
            cmdRF.Dispose()
        Catch ex As Exception
            ' With no match, Read returns False and reading Item throws, so the "0000" sentinel
            ' marks "not found".
            gelenkartno = "0000"
            dreadKS.Close()
            cmdRF.Dispose()
        End Try

        If gelenkartno = "0000" Then
            MsgBox("Kayıt Bulunamadı !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        txtkartno.Text = gelenkartno
        ' With 14 characters, the last 12 are kept. With more than 14, characters 5–8 become
        ' lblKARTsub and characters 1–4 and 9–16 are kept, e.g. "AAAABBBBCCCCDDDD" →
        ' "AAAACCCCDDDD". Otherwise, characters 5–8 become lblKARTsub and the first four plus last
        ' four are kept.
        If Len(txtkartno.Text) = 14 Then
            lblKARTsub.Text = "1952"
            txtkartno.Text = Microsoft.VisualBasic.Right(txtkartno.Text, 12)
            Labelkrkartno.Text = (txtkartno.Text.Substring(0, 4) & " XXXX " & Microsoft.VisualBasic.Right(txtkartno.Text, 4))
        ElseIf Len(txtkartno.Text) > 14 Then
            lblKARTsub.Text = txtkartno.Text.Substring(4, 4)
            txtkartno.Text = txtkartno.Text.Substring(0, 4) & txtkartno.Text.Substring(8, 4) & Mid(txtkartno.Text, 13, 4)
            Labelkrkartno.Text = (txtkartno.Text.Substring(0, 4) & " XXXX " & Microsoft.VisualBasic.Right(txtkartno.Text, 4))
        Else
            lblKARTsub.Text = txtkartno.Text.Substring(4, 4)
            Labelkrkartno.Text = (txtkartno.Text.Substring(0, 4) & " XXXX " & Microsoft.VisualBasic.Right(txtkartno.Text, 4))
            txtkartno.Text = txtkartno.Text.Substring(0, 4) & Microsoft.VisualBasic.Right(txtkartno.Text, 4)
        End If
        kartsorgula()
    End Sub
End Class
