''' <summary>
''' Lists inventory counts for the current branch and lets the user filter them by month, open,
''' print, delete or export them. On load, filtreyukle builds a tree with an all-periods root and
''' twelve month nodes, then selects the current month. That selection fires AfterSelect, which runs
''' listeyukle to build the SQL text in the shared sqlex, and listedoldur then fills lv1 and the
''' lvtoplam summary from it. The per-count actions first call saysecilimi, which sets the shared mm
''' flag, and then read the selected row's columns by their fixed positions in lv1.
''' </summary>
Public Class frm_emtsayimliste

    ''' <summary>
    ''' Holds the tree root while filtreyukle adds the month nodes under it.
    ''' </summary>
    Dim cnode As TreeNode
    ''' <summary>
    ''' Two-digit month text (for example "03") that listeyukle matches against the donem column.
    ''' </summary>
    Dim secilay As String
    ''' <summary>
    ''' Running totals are kept as strings and added through late-bound arithmetic with "* 1", so
    ''' each row's value is converted on every pass.
    ''' </summary>
    Dim topacikmiktar As String
    Dim topaciktutar As String
    ''' <summary>
    ''' Index of the lv1 row being filled, which equals the number of rows added so far, so it
    ''' addresses the item that was just added.
    ''' </summary>
    Dim ingCount As Decimal
    Private Sub frm_emtsayimliste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        filtreyukle()
    End Sub
    Private Sub btnkapat_Click(sender As System.Object, e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    Sub filtreyukle()

        tv1.Nodes.Clear()
        tv1.Nodes.Add("Tüm Dönemler", "Tüm Dönemler", 3)
        cnode = tv1.Nodes(0)
        ' The month nodes are added in calendar order, so a node's Index plus one is its month
        ' number, which listeyukle relies on.
        cnode.Nodes.Add("Ocak", "Ocak", 5) '0
        cnode.Nodes.Add("Şubat", "Şubat", 5)
        cnode.Nodes.Add("Mart", "Mart", 5)
        cnode.Nodes.Add("Nisan", "Nisan", 5)
        cnode.Nodes.Add("Mayıs", "Mayıs", 5)
        cnode.Nodes.Add("Haziran", "Haziran", 5)
        cnode.Nodes.Add("Temmuz", "Temmuz", 5)
        cnode.Nodes.Add("Ağustos", "Ağustos", 5)
        cnode.Nodes.Add("Eylül", "Eylül", 5)
        cnode.Nodes.Add("Ekim", "Ekim", 5)
        cnode.Nodes.Add("Kasım", "Kasım", 5)
        cnode.Nodes.Add("Aralık", "Aralık", 5) 'aralık da 11 index..
        Try
            tv1.Nodes(0).Nodes(0).EnsureVisible()
        Catch ex As Exception

        End Try
        Try
            ' Month 1 to 12 maps to node index 0 to 11; for March, 3 * 1 - 1 = 2 selects "Mart".
            ' If this fails, the root node is selected instead, which lists all periods.
            tv1.SelectedNode = tv1.Nodes(0).Nodes(CInt(Date.Today.Month.ToString) * 1 - 1)
        Catch ex As Exception
            Try
                tv1.SelectedNode = tv1.Nodes(0)
            Catch exx As Exception

            End Try
        End Try
    End Sub
    Sub listeyukle()
        Try
            ' With no selected node, the key falls back to "*", which does not match the
            ' all-periods text and so goes to the month branch.
            sclianahtar = tv1.SelectedNode.Text()
        Catch ex As Exception
            sclianahtar = "*"
        End Try
        sclianahtar = Trim(sclianahtar)
        If sclianahtar = "Tüm Dönemler" Then
            ' The branch id comes from the main form's label text, multiplied by 1 and converted
            ' with CInt, so the query is limited to that branch.
            sqlex = "Select * From tbl_emtsymmst  where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by tarih"
        Else
            ' For example, node index 2 gives 2 + 1 = 3, which is padded to "03" on the next line.
            secilay = tv1.SelectedNode.Index.ToString * 1 + 1
            If Len(secilay) < 2 Then secilay = "0" & secilay
            sqlex = "Select * From tbl_emtsymmst where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and donem ='" & secilay & "' order by tarih"
        End If
        listedoldur()
    End Sub
    Sub listedoldur()
        lv1.Items.Clear()
        lvtoplam.Items.Clear()
        ingCount = 0
        ' Setting lblilk to "1" allows later tree selections to reload the list, because
        ' AfterSelect only calls listeyukle when the label holds "1".
        lblilk.Text = "1"
        topacikmiktar = "0"
        topaciktutar = "0"
        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            dread2 = cmd2.ExecuteReader
            While dread2.Read
                lv1.Items.Add(dread2("sayimno").ToString, 0)
                ' A tarih text shorter than 16 characters throws, and the Catch keeps the rows read
                ' so far and reports that the listing is incomplete.
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("tarih").ToString.Substring(0, 16))
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("aciklama").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("sayimacikmk").ToString, "2", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("sayimaciktl").ToString, "2", True))
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("durum").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("acktur").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("sdepo").ToString)
                ' These sums use the raw column values, while the displayed cells go through
                ' paraformat.
                topacikmiktar = topacikmiktar * 1 + dread2("sayimacikmk").ToString * 1
                topaciktutar = topaciktutar * 1 + dread2("sayimaciktl").ToString * 1
                ' Counts whose status is "Devam" are highlighted, and only those.
                If dread2("durum").ToString = "Devam" Then lv1.Items(CInt(ingCount)).BackColor = Color.LightPink
                ingCount += 1
            End While
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            If dread2 IsNot Nothing AndAlso Not dread2.IsClosed Then dread2.Close()
            If cmd2 IsNot Nothing Then cmd2.Dispose()
            MsgBox("Sayım listesi tam yüklenemedi: " & ex.Message, vbExclamation)
        End Try
        ' The message and the summary rows are still written after a failed read, so they reflect
        ' the rows loaded before the error.
        tlli_mesaj.Text = lv1.Items.Count & " Fatura Listelendi."
        toplamliekle("Sayım Sayısı", lv1.Items.Count, False)
        toplamliekle("Açık Miktarı", topacikmiktar, True)
        toplamliekle("Açık Tutarı", topaciktutar, True)
    End Sub
    Sub toplamliekle(ByVal ne_ As String, ByVal tutar_ As String, ByVal parami_ As Boolean)
        lvtoplam.Items.Add(ne_)
        ' The value is added as a subitem of the label row that was just added, so the summary
        ' list shows one label/value pair per line.
        lvtoplam.Items(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub

    Private Sub tv1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles tv1.KeyPress
        If e.KeyChar = ChrW(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub lv1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = ChrW(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub tv1_AfterSelect(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tv1.AfterSelect
        ' Selecting a node only reloads the list when lblilk holds "1", so selection changes are
        ' ignored while it holds anything else.
        If lblilk.Text = "1" Then listeyukle()
    End Sub

    Private Sub cmmexcell_Click(sender As System.Object, e As System.EventArgs) Handles cmmexcell.Click
        aktarxls(lv1)
    End Sub
    Sub aktarxls(ByVal listview As ListView)

        Dim Raporbaslik As String = "Nova Petworks 6"

        Dim Numpages As Long = listview.Items.Count

        Dim Numfields As Integer = listview.Columns.Count
        Dim Xlapp As Object, XLsheet As Object, i As Integer, r As Integer, fld As Long, fn As Integer


        ' Excel is driven through late-bound COM automation, so this requires Excel to be
        ' installed, and a member error appears only at run time.
        Xlapp = CreateObject("Excel.Application")
        Xlapp.Workbooks.Add()
        XLsheet = Xlapp.ActiveWorkbook.Sheets(1)

        Xlapp.Visible = True

        ' Row 1 holds the title and the form caption, row 2 holds the column headers, and the data
        ' starts at row 3.
        XLsheet.Cells(1, 1).Value = Raporbaslik
        XLsheet.Cells(1, 2).Value = Me.Text




        For fn = 1 To Numfields

            With XLsheet.Cells(2, fn)
                .Value = listview.Columns(fn - 1).Text
            End With
        Next
        For r = 1 To Numpages

            XLsheet.Cells(r + 2, 1).Value = listview.Items(r - 1).Text

            For fld = 1 To Numfields
                i = fld - 1
                ' Sheet columns are 1-based while subitems are 0-based, so sheet column fld takes
                ' SubItems(fld - 1). Subitem 0 is the item's own text.
                XLsheet.Cells(r + 2, fld).Value = listview.Items(r - 1).SubItems(i).Text
            Next
        Next
        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)

    End Sub

    Private Sub btnyeni_Click(sender As System.Object, e As System.EventArgs) Handles btnyeni.Click
        frm_emtsayimyeni.Show()
        ' The form is shown first, and then grupdoldur runs before xyeniset, in the same order as
        ' cmmyenisayim_Click.
        frm_emtsayimyeni.grupdoldur()
        frm_emtsayimyeni.xyeniset()
    End Sub

    Private Sub cmmyenisayim_Click(sender As System.Object, e As System.EventArgs) Handles cmmyenisayim.Click
        frm_emtsayimyeni.Show()
        frm_emtsayimyeni.grupdoldur()
        frm_emtsayimyeni.xyeniset()
    End Sub

    Private Sub btndetay_Click(sender As System.Object, e As System.EventArgs) Handles btndetay.Click
        mm = 0
        saysecilimi()
        If mm = 0 Then
            MsgBox("Sayım Seçiniz..", vbExclamation)
        Else
            frm_emtsayimyeni.Show()
            ' The eight values passed are the columns in the order listedoldur added them: number,
            ' date, description, quantity, amount, status, type and depot.
            frm_emtsayimyeni.belirle_sayimdetay(lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(1).Text,
                                                  lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(3).Text,
                                                  lv1.SelectedItems(0).SubItems(4).Text, lv1.SelectedItems(0).SubItems(5).Text,
                                                  lv1.SelectedItems(0).SubItems(6).Text, lv1.SelectedItems(0).SubItems(7).Text)
        End If
    End Sub
    Sub saysecilimi()

        Try
            ' Reading SelectedItems(0) throws when nothing is selected, and that exception is what
            ' sets mm to 0. On success, kk receives the count number.
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub cmmkartdetay_Click(sender As System.Object, e As System.EventArgs) Handles cmmkartdetay.Click
        mm = 0
        saysecilimi()
        If mm = 0 Then
            MsgBox("Sayım Seçiniz..", vbExclamation)
        Else
            frm_emtsayimyeni.Show()
            frm_emtsayimyeni.belirle_sayimdetay(lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(1).Text,
                                                 lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(3).Text,
                                                 lv1.SelectedItems(0).SubItems(4).Text, lv1.SelectedItems(0).SubItems(5).Text,
                                                 lv1.SelectedItems(0).SubItems(6).Text, lv1.SelectedItems(0).SubItems(7).Text)
        End If
    End Sub

    Private Sub cmsecsill_Click(sender As System.Object, e As System.EventArgs) Handles cmsecsill.Click
        mm = 0
        saysecilimi()
        If mm = 0 Then
            MsgBox("Sayım Seçiniz..", vbExclamation)
            Exit Sub
        End If
        ' SubItems(5) is the durum column, and a count whose status is "Bitti" cannot be deleted.
        If lv1.SelectedItems(0).SubItems(5).Text = "Bitti" Then
            MsgBox("Kapalı (Biten) Sayım Silinemez !", vbExclamation)
            Exit Sub
        End If
        ans = MsgBox("Sayım " & lv1.SelectedItems(0).Text & " Silinsin mi ?", vbQuestion + vbYesNo, "Onay")
        If ans = vbNo Then Exit Sub
        ' The count forms are closed before the delete runs, and the list is then reloaded with
        ' the same month filter.
        If frm_emtsayimdevam.Visible Then frm_emtsayimdevam.Close()
        If frm_emtsayimyeni.Visible Then frm_emtsayimyeni.Close()
        delete_emt_sayim(lv1.SelectedItems(0).Text)
        listeyukle()
    End Sub

    Private Sub cmmsaysablon_Click(sender As System.Object, e As System.EventArgs) Handles cmmsaysablon.Click
        mm = 0
        saysecilimi()
        If mm = 0 Then
            MsgBox("Sayım Seçiniz..", vbExclamation)
        Else
            frm_report2.Show()
            ' This passes mode 1, while cmmsaybilgi_Click passes 0 for the same count number.
            frm_report2.emt_sayimyazdir(lv1.SelectedItems(0).Text, 1)
        End If
    End Sub

    Private Sub cmmsaybilgi_Click(sender As System.Object, e As System.EventArgs) Handles cmmsaybilgi.Click
        mm = 0
        saysecilimi()
        If mm = 0 Then
            MsgBox("Sayım Seçiniz..", vbExclamation)
        Else
            frm_report2.Show()
            frm_report2.emt_sayimyazdir(lv1.SelectedItems(0).Text, 0)
        End If
    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lv1.SelectedIndexChanged

    End Sub
End Class
