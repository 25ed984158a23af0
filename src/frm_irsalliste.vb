''' <summary>
''' Lists the branch's waybills of one of two kinds, "Akaryakıt Alış" or "Emtia Alış", filtered by
''' month or by a text search, and opens a chosen row in frm_irsalyeni. On load, the saved window
''' bounds and column widths are read from a per-user registry key, then the kind tree tv2 and the
''' period tree tv1 are built. Selecting a node in either tree calls listeyukle, and the search box
''' calls aramaemri. Both only compose SQL text into the shared sqlex, with the table in
''' AramaTerimi, and then call listedoldur, which runs it on conS, refills lv1 and writes the count
''' and quantity total into lvtoplam. On close, the bounds and widths are written back under the
''' same "ALIR" suffix that Load reads.
''' </summary>
Public Class frm_irsalliste
    Dim jsira As Integer
    Dim cnode As TreeNode
    ''' <summary>
    ''' Row index used by listedoldur to address the ListViewItem just added; it is reset to 0
    ''' before each fill, so it matches lv1.Items.Count while rows are read.
    ''' </summary>
    Dim ingCount As Integer
    Dim SecFattur As String
    Dim AramaTerimi As String
    Dim ArananNe As String
    Dim secilay As String
    ''' <summary>
    ''' Running quantity total held as a string and summed through implicit numeric conversion; it
    ''' starts at "0" before each fill.
    ''' </summary>
    Dim toptopgenel As String
    ''' <summary>
    ''' Set by ideiaac from the first letter of the selected row's type column and passed to
    ''' frm_irsalyeni.belirle.
    ''' </summary>
    Dim akrirsmi As Boolean
    Private Sub frm_irsalliste_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The selected kind is read before saving, so closing with no tv2 selection raises here
        ' and the settings are not saved.
        SecFattur = tv2.SelectedNode.Text
        lisayarkaydet("ALIR")
    End Sub
    Private Sub frm_irsalliste_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Settings must be applied and the trees built before aramakrityukle, because selecting
        ' tree nodes can already trigger a list load through the AfterSelect handlers.
        filtreyukle()
        aramakrityukle()
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    Sub filtreyukle()
        ' Registry bounds are applied before any node exists, so the first list is drawn at the
        ' restored size.
        lisayaroku("ALIR")
        tv2.Nodes.Clear()
        tv2.Nodes.Add("Akaryakıt Alış", "Akaryakıt Alış", 4)
        tv2.Nodes.Add("Emtia Alış", "Emtia Alış", 4)
        Try
            ' Defaults the kind to the first node; the Try swallows any failure so the period tree
            ' is still built.
            tv2.SelectedNode = tv2.Nodes(0)
        Catch ex As Exception
        End Try
        SecFattur = tv2.SelectedNode.Text

        tv1.Nodes.Clear()
        tv1.Nodes.Add("Tüm Dönemler", "Tüm Dönemler", 3)
        ' The twelve months are added in calendar order under this root, so a month node's Index
        ' plus one is its month number, which listeyukle relies on.
        cnode = tv1.Nodes(0)

        cnode.Nodes.Add("Ocak", "Ocak", 5)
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
        cnode.Nodes.Add("Aralık", "Aralık", 5)

        Try
            tv1.Nodes(0).Nodes(0).EnsureVisible()
        Catch ex As Exception
        End Try
        Try
            ' Preselects the current month, for example March: "3" * 1 - 1 = 2 gives Nodes(2),
            ' "Mart". If that fails, the root "Tüm Dönemler" is selected instead.
            tv1.SelectedNode = tv1.Nodes(0).Nodes(CInt(DateTime.Today.Month.ToString * 1 - 1))
        Catch ex As Exception
            Try
                tv1.SelectedNode = tv1.Nodes(0)
            Catch ex2 As Exception
            End Try
        End Try


    End Sub

    Sub aramakrityukle()
        ' The item texts below are matched literally in aramaemri to choose the searched column,
        ' so renaming one here also needs a change there.
        cmbara.Items.Clear()
        cmbara.Items.Add("İrsaliye No")
        cmbara.Items.Add("C/H Kodu")
        cmbara.Items.Add("C/H Ad-Ünvan")
        cmbara.Items.Add("Özel Kod")
        cmbara.SelectedIndex = 0
    End Sub
    Sub lisayarkaydet(ByVal fatbolum_ As String)
        ' lbllivarsa is "1" only after cmmayarvarsa_Click widened the columns; then the user must
        ' confirm, and answering No skips saving entirely.
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = DialogResult.No Then

                Exit Sub
            End If

        End If
        Try
            ' Values go under a key named after the logged-in user from MDI1.lb_kullanici, with
            ' the section suffix appended to each value name, so each user and section keeps its
            ' own bounds.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FLSW" & fatbolum_, Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FLHI" & fatbolum_, Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FLLF" & fatbolum_, Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FLTP" & fatbolum_, Me.Top)
            ' The "01" flag tells lisayaroku that per-column widths exist; without it, saved
            ' widths are ignored.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FSTS" & fatbolum_, "01")
            For gg As Integer = 0 To lv1.Columns.Count - 1
                ' Column widths go into a subkey per section, one value per column named by its
                ' index, for example "0", "1", …, so a column count change leaves old or missing
                ' entries.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text & "\FSTS" & fatbolum_, Trim(Str(gg)), lv1.Columns(gg).Width)
            Next
        Catch ex As Exception
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
            Exit Sub
        End Try
    End Sub

    Sub lisayaroku(ByVal fatbolum_ As String)
        Try
            ' Missing values fall back to "50" and "10", and the size check below rejects the "50"
            ' default, so a first run keeps the designer size.
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FLSW" & fatbolum_, "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FLHI" & fatbolum_, "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FLLF" & fatbolum_, "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FLTP" & fatbolum_, "10")
            If widdd = "" Then Exit Sub
            ' Any saved width or height under 200 aborts the restore, including position and
            ' column widths, so a collapsed window is never restored.
            If widdd * 1 < 200 Or heiii * 1 < 200 Then Exit Sub
            Me.Width = widdd * 1
            Me.Height = heiii * 1
            Me.Left = lefff * 1
            Me.Top = toppp * 1
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FSTS" & fatbolum_, "00")
            If lsavarmi = "01" Then
                For gg As Integer = 0 To lv1.Columns.Count - 1
                    ' A missing column entry defaults to width 10. Any read or conversion error is
                    ' swallowed by the empty Catch, leaving the remaining settings as they were.
                    lv1.Columns(gg).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text & "\FSTS" & fatbolum_, Trim(Str(gg)), "10")
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    Sub aramaemri()
        ' Trimming first means a search of only spaces is rejected as empty.
        txtbul.Text = Trim(txtbul.Text)
        If txtbul.Text = "" Then
            xmesaj(Me.Text, "Arama Metni Kısa", False)
            Exit Sub
        End If
        ' The table follows the selected kind: tbl_irsakralm for fuel and tbl_irsemtalm for goods;
        ' the column names are the same in both branches.
        SecFattur = tv2.SelectedNode.Text
        If SecFattur = "Akaryakıt Alış" Then
            AramaTerimi = "Select * From tbl_irsakralm "
        ElseIf SecFattur = "Emtia Alış" Then
            AramaTerimi = "Select * From tbl_irsemtalm "
        End If
        If SecFattur = "Akaryakıt Alış" Then
            If cmbara.Text = "İrsaliye No" Then
                ArananNe = " irs_no "
            ElseIf cmbara.Text = "C/H Kodu" Then
                ArananNe = " chkod "
            ElseIf cmbara.Text = "C/H Ad-Ünvan" Then
                ArananNe = " chad "
            ElseIf cmbara.Text = "Özel Kod" Then
                ArananNe = " irs_ozelkod "
            End If
        ElseIf SecFattur = "Emtia Alış" Then
            If cmbara.Text = "İrsaliye No" Then
                ArananNe = " irs_no "
            ElseIf cmbara.Text = "C/H Kodu" Then
                ArananNe = " chkod "
            ElseIf cmbara.Text = "C/H Ad-Ünvan" Then
                ArananNe = " chad "
            ElseIf cmbara.Text = "Özel Kod" Then
                ArananNe = " irs_ozelkod "
            End If
        End If

        ' Searches only the current branch from MDI1.lb_sube with a LIKE on both sides of the
        ' text. Single quotes are doubled so the typed text stays inside the SQL literal; for
        ' example, O'Neil becomes O''Neil.
        sqlex = AramaTerimi & " where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and " & ArananNe & " like '%" & txtbul.Text.Replace("'", "''") & "%' order by irs_tarih"
        listedoldur()
    End Sub

    Sub listeyukle()

        Try
            ' With nothing selected in tv1 the key falls back to "*", which is not "Tüm Dönemler",
            ' so the month branch is taken.
            sclianahtar = tv1.SelectedNode.Text
        Catch ex As Exception
            sclianahtar = "*"
        End Try
        If sclianahtar = "Diğer" Then
            Exit Sub
        End If
        sclianahtar = Trim(sclianahtar)
        SecFattur = tv2.SelectedNode.Text
        If SecFattur = "Akaryakıt Alış" Then
            AramaTerimi = "Select * From tbl_irsakralm "
        ElseIf SecFattur = "Emtia Alış" Then
            AramaTerimi = "Select * From tbl_irsemtalm "
        End If
        ' The window title follows the selected kind, and listedoldur and aktarxls reuse it in
        ' messages and in the sheet header.
        Me.Text = SecFattur & " İrsaliyeleri"

        If sclianahtar = "Tüm Dönemler" Then
            sqlex = AramaTerimi & " where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by irs_tarih"
        Else
            ' Month node index becomes a two-digit period matching irsdonem: Ocak, index 0, gives
            ' "1" and then "01"; Aralık, index 11, gives "12".
            secilay = tv1.SelectedNode.Index.ToString * 1 + 1
            If Len(secilay) < 2 Then secilay = "0" & secilay
            sqlex = AramaTerimi & " where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and irsdonem ='" & secilay & "' order by irs_tarih"
        End If
        listedoldur()
    End Sub

    Sub listedoldur()

        ' Both lists are cleared and the totals reset before the query runs, so a failed query
        ' leaves them empty instead of stale.
        lv1.Items.Clear()
        lvtoplam.Items.Clear()
        ingCount = 0
        ' Marks the form as loaded at least once; the tree AfterSelect handlers reload only while
        ' this label reads "1".
        lblilk.Text = "1"
        toptopgenel = "0"
        SecFattur = tv2.SelectedNode.Text
        Try

            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            dread2 = cmd2.ExecuteReader()
            Do While dread2.Read
                'Sub-Item olmayacak
                lv1.Items.Add(dread2("irs_ids").ToString(), 0)
                lv1.Items(ingCount).SubItems.Add(dread2("chkod").ToString())
                lv1.Items(ingCount).SubItems.Add(dread2("chad").ToString())
                lv1.Items(ingCount).SubItems.Add(dread2("irs_no").ToString())
                ' Keeps only the first ten characters of the date text; a shorter value throws and
                ' aborts the whole list through the Catch.
                lv1.Items(ingCount).SubItems.Add(dread2("irs_tarih").ToString().Substring(0, 10))
                lv1.Items(ingCount).SubItems.Add(dread2("irs_ozelkod").ToString())
                lv1.Items(ingCount).SubItems.Add(dread2("irs_tur").ToString())
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("alt_miktar").ToString(), "2", False))
                If SecFattur = "Akaryakıt Alış" Then

                    ' Only fuel records have an alt_kg column; goods rows get "0" so every row
                    ' keeps the same column count.
                    lv1.Items(ingCount).SubItems.Add(paraformat(dread2("alt_kg").ToString(), "2", True))
                Else
                    lv1.Items(ingCount).SubItems.Add("0")
                End If
                lv1.Items(ingCount).SubItems.Add(dread2("aciklama").ToString())
                ' For example, "0" and "12,5" then "7" give 19,5, with the numeric text parsed
                ' under the current culture.
                toptopgenel = toptopgenel * 1 + dread2("alt_miktar").ToString * 1
                ingCount = ingCount + 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            ' On failure the reader and command are closed here because the normal close above was
            ' skipped; the error message follows and the totals are not written.
            If dread2 IsNot Nothing AndAlso Not dread2.IsClosed Then dread2.Close()
            If cmd2 IsNot Nothing Then cmd2.Dispose()
            xmesaj(Me.Text, "İrsaliye Listesi Yüklenemedi !", True)
            Exit Sub
        End Try

        ' The count and totals are written only when the whole list was loaded.
        tlli_mesaj.Text = lv1.Items.Count & " İrsaliye Listelendi."
        toplamliekle("İrsaliye Sayısı", lv1.Items.Count, False)
        toplamliekle("Miktar Toplam", toptopgenel, True)
    End Sub
    Sub toplamliekle(ByVal ne_ As String, ByVal tutar_ As String, ByVal parami_ As Boolean)
        lvtoplam.Items.Add(ne_)
        ' The total row shows the amount in the second column, passed through paraformat with two
        ' decimals; the flag chooses its money formatting.
        lvtoplam.Items(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub
    Private Sub tv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv1.KeyPress
        If e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub tv2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv2.KeyPress
        If e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
            Me.Close()
            Exit Sub
        End If
    End Sub
    Private Sub lv1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv1.ColumnClick
        ' Clicking a column re-sorts lv1 by that column through SortMyListView; the sort is not
        ' kept when the list is reloaded.
        Call SortMyListView(lv1, e.Column, False, True)
        xmesaj(Me.Text, "Sıralama " & lv1.Columns(e.Column).Text & " Olarak Değiştirildi !", False)
    End Sub
    Private Sub lv1_DoubleClick(sender As Object, e As EventArgs) Handles lv1.DoubleClick
        ideiaac()
    End Sub

    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub tv1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv1.AfterSelect
        ' Skips reloads while lblilk is not "1", which covers selections made before the first
        ' list fill.
        If lblilk.Text <> "1" Then
            Exit Sub
        End If
        listeyukle()
    End Sub

    Private Sub tv2_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv2.AfterSelect
        If lblilk.Text <> "1" Then
            Exit Sub
        End If
        listeyukle()
    End Sub

    Private Sub btnbul_Click(sender As Object, e As EventArgs) Handles btnbul.Click
        aramaemri()
    End Sub

    Private Sub cmbara_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbara.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            txtbul.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub txtbul_GotFocus(sender As Object, e As EventArgs) Handles txtbul.GotFocus
        txtbul.BackColor = Color.LightYellow
    End Sub

    Private Sub txtbul_LostFocus(sender As Object, e As EventArgs) Handles txtbul.LostFocus
        txtbul.BackColor = Color.FromArgb(224, 224, 224)
    End Sub

    Private Sub txtbul_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbul.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            Call aramaemri()
            Exit Sub
        End If
    End Sub

    Private Sub cmmayarvarsa_Click(sender As Object, e As EventArgs) Handles cmmayarvarsa.Click
        If lbllivarsa.Text = "1" Then
            Exit Sub
        End If
        For j As Integer = 0 To lv1.Columns.Count - 1
            ' Each column grows by 60 pixels once; the label check above stops repeated widening,
            ' and the flag triggers the save prompt on close.
            lv1.Columns(j).Width = lv1.Columns(j).Width + 60
        Next
        lbllivarsa.Text = "1"
    End Sub
    Private Sub cmmexcell_Click(sender As Object, e As EventArgs) Handles cmmexcell.Click
        Call aktarxls(lv1)
    End Sub
    Sub aktarxls(ByVal listview As ListView)
        Dim strMusteri, itmc, colc As String, rowCount As Long, xlApp As Object
        ' The text in cell A1 is fixed, and the form title goes next to it in B1.
        strMusteri = "Contoso Petworks 6"
        rowCount = listview.Items.Count
        Dim colCount As Integer = listview.Columns.Count
        Dim counter As Integer
        Dim xlappp As Object = CreateObject("Excel.Application")
        xlappp.Workbooks.Add()
        Dim xlSheet As Object = xlappp.ActiveWorkbook.Sheets(1)
        ' Excel is shown before filling, so the user sees the rows appear. The sheet starts with
        ' the title row, then the column headers in row 2, then the data from row 3.
        xlappp.Visible = True
        xlSheet.Cells(1, 1).Value = strMusteri
        xlSheet.Cells(1, 2).Value = Text
        For counter = 1 To colCount
            With xlSheet.Cells(2, counter)
                .Value = listview.Columns(counter - 1).Text
            End With
        Next
        Dim i As Integer, j As Long
        For i = 1 To rowCount
            ' The inner loop below also writes column 1 from SubItems(0), which holds the same
            ' item text, so this line's value is written again.
            xlSheet.Cells(i + 2, 1).Value = listview.Items.Item(i - 1).Text
            j = CType(1, Long)
            While j <= colCount
                Dim itmIndex As Integer = CType(j - 1, Integer)
                ' Column j takes SubItems(j - 1), so each listed row needs at least as many
                ' subitems as lv1 has columns.
                xlSheet.Cells(i + 2, j).Value = listview.Items.Item(i - 1).SubItems(itmIndex).Text
                j = j + 1
            End While
        Next
        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub
    Private Sub cmmyeniirs_Click(sender As Object, e As EventArgs) Handles cmmyeniirs.Click
        ' Show comes first so the form exists before ilkyuklemeler sets it up and xyeniset
        ' prepares an empty record; the other two "new" buttons repeat this order.
        frm_irsalyeni.Show()
        frm_irsalyeni.ilkyuklemeler()
        frm_irsalyeni.xyeniset()
    End Sub
    Private Sub ToolStripDropDownButton1_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton1.Click
        frm_irsalyeni.Show()
        frm_irsalyeni.ilkyuklemeler()
        frm_irsalyeni.xyeniset()
    End Sub
    Private Sub tbtn_yeniirsa_Click(sender As Object, e As EventArgs) Handles tbtn_yeniirsa.Click
        frm_irsalyeni.Show()
        frm_irsalyeni.ilkyuklemeler()
        frm_irsalyeni.xyeniset()
    End Sub
    Private Sub cmmkartdetay_Click(sender As Object, e As EventArgs) Handles cmmkartdetay.Click
        ideiaac()
    End Sub
    Sub isecildimi()
        Try
            ' Reading item 0 of an empty selection throws, so the Catch records "no selection" by
            ' setting mm to 0.
            kk = lv1.SelectedItems.Item(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Sub ideiaac()
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        isecildimi()

        If mm = 0 Then
            Exit Sub
        End If
        ' A type starting with "A" marks the row as fuel; the id, type, C/H code and name are then
        ' passed to belirle after the form is set up.
        If lv1.SelectedItems.Item(0).SubItems.Item(6).Text.Substring(0, 1) = "A" Then
            akrirsmi = True
        Else
            akrirsmi = False
        End If
        frm_irsalyeni.Show()
        frm_irsalyeni.ilkyuklemeler()
        frm_irsalyeni.belirle(lv1.SelectedItems.Item(0).Text, _
                              lv1.SelectedItems.Item(0).SubItems.Item(6).Text, lv1.SelectedItems.Item(0).SubItems.Item(1).Text, lv1.SelectedItems.Item(0).SubItems.Item(2).Text, akrirsmi)
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ideiaac()
    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged

    End Sub

    Private Sub lbllivarsa_Click(sender As Object, e As EventArgs) Handles lbllivarsa.Click

    End Sub
End Class
