' Lists the sales invoices of the current branch (sbid taken from MDI1.lb_sube) from
' tbl_ftsstdmst, filtered either by the month chosen in tv1 or by a search term. The matches fill
' lv1 with one row each, and lvtoplam gets the count and totals. listeyukle and aramaemri only
' build the SQL into sqlex (and the LIKE value into aramadeger), and listedoldur runs it, so sqlex
' must be set before every listedoldur call. Printing loads an invoice's lines into lvd, copies
' them into the staging tables tbl_yzcfatmst/tbl_yzcfatdet and then calls frm_report3. Window
' size, position and column widths are stored per user in the registry under the section suffix
' "FASA".
Imports System.Data.SqlClient


Public Class frm_fatsatliste
    Dim jsira As Integer
    ''' <summary>
    ''' Number of rows fatrasec checked for a batch print; cmmtoplubas_Click reads it to decide
    ''' whether to go on.
    ''' </summary>
    Dim secilenfat As Integer
    Dim cnode As TreeNode
    ''' <summary>
    ''' Index of the lv1 row being filled in listedoldur; it works because lv1 is cleared first, so
    ''' the next added item always has this index.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' Same role as ingCount, for lvd in faturadetyayukle.
    ''' </summary>
    Dim ingDount As Integer
    Dim SecFattur As String
    Dim AramaTerimi As String
    Dim ArananNe As String
    Dim secilay As String
    ''' <summary>
    ''' Running KDV and grand totals, kept as text and coerced with *1 on each row; they are
    ''' formatted only when shown in lvtoplam.
    ''' </summary>
    Dim toptopkdvkdvtoplam As String
    Dim toptopgenel As String
    Dim fatvadesi_ As String
    Dim fataltara_ As String
    Dim fatbaslik_ As String
    Dim fatozelkod_ As String
    Dim fatplaka_ As String
    Dim fatids_ As String
    Dim mysql As String
    ''' <summary>
    ''' Range bounds typed for batch printing; fatrasec reads them directly, so they must be set
    ''' before it runs.
    ''' </summary>
    Dim sbasla As String
    Dim sbitir As String
    Dim gelenfatno As String
    Dim aramadeger As String

    Private Sub frm_fatsatliste_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Reads the selected tv2 node before saving the layout; tv2 holds its single node from
        ' filtreyukle.
        SecFattur = tv2.SelectedNode.Text
        lisayarkaydet("FASA")
    End Sub

    Private Sub frm_fatsatliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' filtreyukle runs first so the saved layout is applied before the month node is selected,
        ' and that selection raises tv1.AfterSelect, which reloads the list only when lblilk reads
        ' "1".
        filtreyukle()
        aramakrityukle()
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub

    Sub filtreyukle()
        ' Restores the window and columns before the trees are built.
        lisayaroku("FASA")
        tv2.Nodes.Clear()
        tv2.Nodes.Add("Standart Satış", "Standart Satış", 4)
        Try
            tv2.SelectedNode = tv2.Nodes(0)
        Catch ex As Exception
        End Try
        SecFattur = tv2.SelectedNode.Text
        '------------------------ DÖNEMLERİ YÜKLE ( AY BAZINDA )
        tv1.Nodes.Clear()
        tv1.Nodes.Add("Tüm Dönemler", "Tüm Dönemler", 3)
        ' The twelve months are added in calendar order so that a child's Index + 1 is its month
        ' number, which listeyukle turns into the ftrdonem filter.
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
        '---------------------------------------------------
        Try
            tv1.Nodes(0).Nodes(0).EnsureVisible()
        Catch ex As Exception
        End Try
        Try
            ' Selects the current month; in March, Month is 3, giving index 2, the "Mart" node. If
            ' this fails, the root "Tüm Dönemler" is selected instead.
            tv1.SelectedNode = tv1.Nodes(0).Nodes(CInt(DateTime.Today.Month.ToString) * 1 - 1)
        Catch ex As Exception
            Try
                tv1.SelectedNode = tv1.Nodes(0)
            Catch ex2 As Exception

            End Try
        End Try
    End Sub

    Sub aramakrityukle()
        cmbara.Items.Clear()
        ' These captions must match exactly the strings aramaemri compares cmbara.Text against to
        ' pick the column.
        cmbara.Items.Add("Fatura No")
        cmbara.Items.Add("C/H Kodu")
        cmbara.Items.Add("C/H Ad-Ünvan")
        cmbara.Items.Add("Özel Kod")
        cmbara.SelectedIndex = 0
    End Sub

    Sub lisayarkaydet(fatbolum_ As String)
        ' lbllivarsa is "1" only after "Varsayılan Ayarlar" widened the columns. No
        ' leaves the saved layout as it was.
        If lbllivarsa.Text = "1" Then
            ' Asks only when the columns were widened by cmmayarvarsa_Click; answering No leaves
            ' the registry untouched.
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", vbQuestion + vbYesNo, "Onay")
            If ans = vbNo Then
                Exit Sub
            End If
        End If
        Try
            ' Each value sits under a per-user subkey named after MDI1.lb_kullanici; the names are
            ' a fixed prefix plus the section, e.g. "FLSW" & "FASA".
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FLSW" & fatbolum_, Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FLHI" & fatbolum_, Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FLLF" & fatbolum_, Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FLTP" & fatbolum_, Me.Top)
            ' Marker that column widths were saved; lisayaroku restores widths only when it reads
            ' "01".
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FSTS" & fatbolum_, "01")
            For sira As Integer = 0 To lv1.Columns.Count - 1
                ' Widths go to a "FSTS"+section subkey, one value per column. Str puts a leading
                ' space before non-negative numbers, so Trim gives names "0", "1", … that match
                ' what lisayaroku asks for.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text & "\FSTS" & fatbolum_, Trim(Str(sira)), lv1.Columns(sira).Width)
            Next
        Catch ex As Exception
            ' A registry failure at any step stops the rest of the save and shows this message.
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try
    End Sub

    Sub lisayaroku(fatbolum_ As String)
        Try
            ' The defaults 50/50/10/10 are returned when nothing has been saved yet.
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FLSW" & fatbolum_, "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FLHI" & fatbolum_, "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FLLF" & fatbolum_, "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FLTP" & fatbolum_, "10")
            If widdd = "" Then
                Exit Sub
            End If
            ' A width or height under 200 ends the restore and keeps the designer layout. On a
            ' first run the default "50" hits this, so no columns are touched.
            If widdd * 1 < 200 Or heiii * 1 < 200 Then
                Exit Sub
            End If

            Me.Width = widdd * 1
            Me.Height = heiii * 1
            Me.Left = lefff * 1
            Me.Top = toppp * 1
            ' Column widths are read only after a layout save has written "01"; otherwise "00"
            ' comes back and the designer widths stay.
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "FSTS" & fatbolum_, "00")
            If lsavarmi = "01" Then
                For sira As Integer = 0 To lv1.Columns.Count - 1
                    ' A missing column value falls back to "10"; any exception, such as
                    ' non-numeric data, silently ends the restore.
                    lv1.Columns(sira).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text & "\FSTS" & fatbolum_, Trim(Str(sira)), "10")
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    Sub aramaemri()
        ' The term is trimmed in the box itself, so a text of only spaces counts as empty and is
        ' refused.
        txtbul.Text = Trim(txtbul.Text)
        If txtbul.Text = "" Then
            xmesaj(Me.Text, "Arama Metni Kısa", False)
            Exit Sub
        End If
        SecFattur = tv2.SelectedNode.Text
        AramaTerimi = "Select * From tbl_ftsstdmst "
        If cmbara.Text = "Fatura No" Then
            ArananNe = " ftr_no "
        ElseIf cmbara.Text = "C/H Kodu" Then
            ArananNe = " chkod "
        ElseIf cmbara.Text = "C/H Ad-Ünvan" Then
            ArananNe = " chad "
        ElseIf cmbara.Text = "Özel Kod" Then
            ArananNe = " ftr_ozelkod "
        End If
        ' Wraps the term for a substring match; "123" becomes "%123%" and so matches "FT0001234".
        aramadeger = "%" & txtbul.Text & "%"
        ' The search ignores the month tree; only the branch and the chosen column limit it. The
        ' term is bound as a parameter in listedoldur, not joined into the text.
        sqlex = AramaTerimi & " where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and " & ArananNe & " like @arama order by ftr_tarih"
        listedoldur()
    End Sub

    Sub listeyukle()
        Try
            sclianahtar = tv1.SelectedNode.Text
        Catch ex As Exception
            sclianahtar = "*"
        End Try
        ' A node with this caption loads nothing and keeps the current list.
        If sclianahtar = "Diğer" Then
            Exit Sub
        End If
        sclianahtar = Trim(sclianahtar)
        SecFattur = tv2.SelectedNode.Text
        AramaTerimi = "Select * From tbl_ftsstdmst "
        ' The caption is reset here because aktarxls writes Me.Text into the sheet header.
        Me.Text = "Satış Faturaları"
        If sclianahtar = "Tüm Dönemler" Then
            sqlex = AramaTerimi & " where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by ftr_tarih"
        Else
            ' Turns the month node's position into a two-digit period code; "Mayıs" has index 4,
            ' so 4 + 1 = 5 becomes "05", compared with ftrdonem.
            secilay = tv1.SelectedNode.Index.ToString * 1 + 1
            If Len(secilay) < 2 Then
                secilay = "0" & secilay
            End If
            sqlex = AramaTerimi & " where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and ftrdonem ='" & secilay & "' order by ftr_tarih"
        End If
        listedoldur()
    End Sub

    Sub listedoldur()
        ' Both lists and the totals are reset before every query, so repeated loads never stack
        ' rows.
        lv1.Items.Clear()
        lvtoplam.Items.Clear()
        ingCount = 0
        ' Setting lblilk to "1" is what lets the tv1/tv2 AfterSelect handlers trigger reloads.
        lblilk.Text = "1"
        toptopkdvkdvtoplam = "0"
        toptopgenel = "0"
        SecFattur = tv2.SelectedNode.Text
        Try
            ' Runs on the shared connection conS, which must already be open.
            cmd2 = New SqlCommand(sqlex, conS)
            If sqlex.Contains("@arama") Then
                cmd2.Parameters.AddWithValue("@arama", aramadeger)
            End If
            dread2 = cmd2.ExecuteReader()
            Do While dread2.Read()
                ' Keeps the first 10 characters of the date text. A shorter value throws, and the
                ' catch then ends the loop, keeping the rows added so far.
                fatvadesi_ = dread2("ftr_vade").ToString.Substring(0, 10)
                fataltara_ = dread2("alt_ara").ToString
                fatbaslik_ = dread2("ftrbaslik").ToString
                fatozelkod_ = dread2("ftr_ozelkod").ToString
                fatplaka_ = dread2("plaka").ToString
                ' Column layout the rest of the form depends on: item text is ftr_ids, SubItems(1)
                ' chkod, (2) chad, (3) ftr_no, (9) KDV, (10) grand total, (16) the status.
                lv1.Items.Add(dread2("ftr_ids").ToString(), 0)
                lv1.Items(ingCount).SubItems.Add(dread2("chkod").ToString())
                lv1.Items(ingCount).SubItems.Add(dread2("chad").ToString())
                lv1.Items(ingCount).SubItems.Add(dread2("ftr_no").ToString())
                lv1.Items(ingCount).SubItems.Add(dread2("ftr_tarih").ToString.Substring(0, 10))
                lv1.Items(ingCount).SubItems.Add(fatozelkod_)
                lv1.Items(ingCount).SubItems.Add(fatvadesi_)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("alt_iskyuzde").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(fataltara_, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("alt_kdv").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("alt_geneltoplam").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("alt_isktutar").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("alt_iskontolu").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2("aciklama").ToString())
                lv1.Items(ingCount).SubItems.Add(fatplaka_)
                lv1.Items(ingCount).SubItems.Add(fatbaslik_)

                ' Rows whose ftr_sahip is "9999" show "Tamam" in the last column; all others show
                ' "-".
                If dread2("ftr_sahip").ToString = "9999" Then
                    lv1.Items(ingCount).SubItems.Add("Tamam")
                Else
                    lv1.Items(ingCount).SubItems.Add("-")
                End If

                ' Sums the raw database values, not the formatted cells, so thousands separators
                ' from paraformat do not enter the arithmetic.
                toptopkdvkdvtoplam = toptopkdvkdvtoplam * 1 + dread2("alt_kdv").ToString * 1
                toptopgenel = toptopgenel * 1 + dread2("alt_geneltoplam").ToString * 1

                ingCount += 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            ' After an error the rows already added stay in lv1, and the totals below cover only
            ' those rows.
            MsgBox("Fatura Listesi Tam Yüklenemedi !" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
            dread2.Close()
            cmd2.Dispose()
        End Try
        tlli_mesaj.Text = lv1.Items.Count & " Fatura Listelendi."
        ' The count is passed with False so paraformat treats it as a plain number, not money.
        toplamliekle("Fatura Sayısı", lv1.Items.Count, False)
        toplamliekle("KDV Toplam", toptopkdvkdvtoplam, True)
        toplamliekle("Genel Toplam", toptopgenel, True)
    End Sub

    Sub toplamliekle(ne_ As String, tutar_ As String, parami_ As Boolean)
        ' Adds a label row and puts the formatted amount in its second column; the new row is the
        ' last item.
        lvtoplam.Items.Add(ne_)
        lvtoplam.Items(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub

    Private Sub tv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv1.KeyPress
        If e.KeyChar = Chr(27) Then     ' ESC
            e.Handled = True
            ' Marking the key handled keeps ESC from doing anything else before the form closes;
            ' tv2 and lv1 do the same.
            Me.Close()
        End If
    End Sub

    Private Sub tv2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv2.KeyPress
        If e.KeyChar = Chr(27) Then     ' ESC
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub lv1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv1.ColumnClick
        ' Sorts by the clicked column through the shared SortMyListView helper and reports the
        ' column name.
        SortMyListView(lv1, e.Column, False, True)
        xmesaj(Me.Text, "Sıralama " & lv1.Columns(e.Column).Text & " Olarak Değiştirildi !", False)
    End Sub

    Private Sub lv1_DoubleClick(sender As Object, e As EventArgs) Handles lv1.DoubleClick
        ' With an empty list there is nothing to open, so the selection check in fatdetai_ac is
        ' skipped.
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If

        fatdetai_ac()
    End Sub

    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = Chr(27) Then     ' ESC
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub tv1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv1.AfterSelect
        ' Blocks reloads until listedoldur has run once and set lblilk to "1".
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
        ' Enter in the criteria box moves to the text box, and Enter there runs the search, so a
        ' search needs no mouse.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtbul.Focus()
        End If
    End Sub

    Private Sub txtbul_GotFocus(sender As Object, e As EventArgs) Handles txtbul.GotFocus
        txtbul.BackColor = Color.LightYellow
    End Sub

    Private Sub txtbul_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbul.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            aramaemri()
        End If
    End Sub

    Private Sub txtbul_LostFocus(sender As Object, e As EventArgs) Handles txtbul.LostFocus
        txtbul.BackColor = Color.FromArgb(224, 224, 224)
    End Sub

    Private Sub cmmayarvarsa_Click(sender As Object, e As EventArgs) Handles cmmayarvarsa.Click
        ' Widening is done only once; the "1" flag also makes lisayarkaydet ask before saving this
        ' layout.
        If lbllivarsa.Text = "1" Then
            Exit Sub
        End If
        For sira As Integer = 0 To lv1.Columns.Count - 1
            ' Each column grows by 60 pixels; a 100-pixel column becomes 160.
            lv1.Columns(sira).Width = lv1.Columns(sira).Width + 60
        Next
        lbllivarsa.Text = "1"
    End Sub


    Private Sub cmmexcell_Click(sender As Object, e As EventArgs) Handles cmmexcell.Click
        aktarxls(lv1)
    End Sub

    'aciklama: Listview Bileşeninin Export Procedure Olusturulması
    Sub aktarxls(ByVal listview As ListView)
        ' Exports through Excel by late-bound COM: row 1 holds a title and the form caption, row 2
        ' the column headers, and list item k lands on sheet row k + 2.
        Dim i As Long
        Dim j, k As Integer
        Dim k2 As Integer
        Dim Baslik As String
        Baslik = "Contoso Petworks 6"
        i = listview.Items.Count
        j = listview.Columns.Count
        Dim ExcelApp As Object, ExcelBook As Object, ExcelSheet As Object
        ExcelApp = CreateObject("Excel.Application")
        ExcelApp.Workbooks.Add()
        ExcelBook = ExcelApp.ActiveWorkbook
        ExcelSheet = ExcelBook.Sheets(1)
        ' The workbook is made visible before filling, so the user watches the rows appear.
        ExcelApp.Visible = True
        ExcelSheet.Cells(1, 1).Value = Baslik
        ExcelSheet.Cells(1, 2).Value = Me.Text
        For k = 1 To j
            ExcelSheet.Cells(2, k).Value = listview.Columns(k - 1).Text
        Next
        For k = 1 To i
            ExcelSheet.Cells(k + 2, 1).Value = listview.Items(k - 1).Text 'Item butunu alıyor
            For k2 = 1 To j
                ' SubItems(0) of a ListViewItem is the item text itself, so column 1 gets the same
                ' value written at the line above.
                ExcelSheet.Cells(k + 2, k2).Value = listview.Items(k - 1).SubItems(k2 - 1).Text 'Sutun alıyor.
            Next
        Next
        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub

    Private Sub tbtn_satstd_Click(sender As Object, e As EventArgs) Handles tbtn_satstd.Click
        frm_fatsat_std.Show()
        ' The form is shown first and then switched to a blank new invoice by xyeniset.
        frm_fatsat_std.xyeniset()
    End Sub

    Private Sub cmmkartdetay_Click(sender As Object, e As EventArgs) Handles cmmkartdetay.Click
        fatdetai_ac()
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        fatdetai_ac()
    End Sub

    Sub fatsecildimi()
        Try
            ' SelectedItems(0) throws when nothing is selected; the catch turns that into mm = 0,
            ' and mm = 1 means a row is selected.
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Sub fatdetai_ac()
        ' mm is shared with other helpers, so it is reset before fatsecildimi sets it.
        mm = 0
        fatsecildimi()
        If mm = 0 Then
            MsgBox("Fatura Seçiniz.. !")
            Exit Sub
        End If

        frm_fatsat_std.Show()
        ' Passes the selected row's ftr_ids, chkod and chad to the detail form.
        frm_fatsat_std.belirle(lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text)
    End Sub

    Private Sub cmmyenisatfat_Click(sender As Object, e As EventArgs) Handles cmmyenisatfat.Click
        frm_fatsat_std.Show()
        frm_fatsat_std.xyeniset()
    End Sub

    Private Sub ToolStripDropDownButton1_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton1.Click
        frm_fatsat_std.Show()
        frm_fatsat_std.xyeniset()
    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged

    End Sub

    Private Sub cmmsecfat_Click(sender As Object, e As EventArgs) Handles cmmsecfat.Click
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If
        mm = 0
        fatsecildimi()
        If mm = 0 Then
            MsgBox("Fatura Seçiniz.. !")
            Exit Sub
        End If
        fatids_ = lv1.SelectedItems(0).Text
        ' Fills lvd with this invoice's lines before anything is written to the staging tables.
        faturadetyayukle(fatids_)
        ' The staging tables are emptied first so the report sees only the invoice being printed.
        lis_siliver("tbl_yzcfatmst")
        lis_siliver("tbl_yzcfatdet")
        If lvd.Items.Count = 0 Then
            MsgBox("Fatura Detayları Yüklenemedi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        System.Windows.Forms.Application.DoEvents()
        ' The master record gets ftr_ids and ftr_no (SubItems(3)).
        save_yzc_fatmaster(lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(3).Text)

        For sira As Integer = 0 To lvd.Items.Count - 1
            With lvd.Items(sira)
                ' Arguments are taken by lvd column index and not in column order: kesafet (4)
                ' comes before birim (3), and satirkdvsi (10) before tutar (9). Any change to
                ' lvd's columns must keep these indexes on the same fields.
                save_yzc_fatdetay(fatids_, .Text, .SubItems(1).Text, .SubItems(2).Text, .SubItems(4).Text, .SubItems(3).Text, .SubItems(5).Text, .SubItems(6).Text, .SubItems(7).Text, .SubItems(8).Text, .SubItems(10).Text, .SubItems(9).Text)
            End With
        Next

        System.Windows.Forms.Application.DoEvents()
        frm_report3.Show()
        ' yaz gets the grand total from SubItems(10), coerced to a number; the row's ftr_ids
        ' chooses the invoice for the report.
        frm_report3.rpr_fatyazdir(fatids_, yaz(lv1.SelectedItems(0).SubItems(10).Text * 1), 1)
    End Sub

    Sub faturadetyayukle(fatidsi_ As String)
        lvd.Items.Clear()
        ' Reads the invoice lines by ftr_ids, with the id bound as a parameter.
        mysql = "Select * from tbl_ftsstddty where ftr_ids = @ftrids"
        ingDount = 0
        Try
            cmd2S = New SqlCommand(mysql, conS)
            cmd2S.Parameters.AddWithValue("@ftrids", fatidsi_)
            dread2S = cmd2S.ExecuteReader()
            Do While dread2S.Read()
                ' lvd columns: item text stokkod, then stokad, miktar, birim, kesafet, birimfiyat,
                ' satiriskyuzde, satirisktutar, kdvyuzde, tutar, satirkdvsi, stokguncelalis,
                ' satirtip at SubItems(1)–(12).
                lvd.Items.Add(dread2S("stokkod").ToString())
                lvd.Items(ingDount).SubItems.Add(dread2S("stokad").ToString())
                lvd.Items(ingDount).SubItems.Add(dread2S("miktar").ToString())
                lvd.Items(ingDount).SubItems.Add(dread2S("birim").ToString())
                lvd.Items(ingDount).SubItems.Add(dread2S("kesafet").ToString())
                lvd.Items(ingDount).SubItems.Add(dread2S("birimfiyat").ToString())
                lvd.Items(ingDount).SubItems.Add(dread2S("satiriskyuzde").ToString())
                lvd.Items(ingDount).SubItems.Add(dread2S("satirisktutar").ToString())
                lvd.Items(ingDount).SubItems.Add(dread2S("kdvyuzde").ToString())
                lvd.Items(ingDount).SubItems.Add(dread2S("tutar").ToString())
                lvd.Items(ingDount).SubItems.Add(dread2S("satirkdvsi").ToString())
                lvd.Items(ingDount).SubItems.Add(dread2S("stokguncelalis").ToString())
                lvd.Items(ingDount).SubItems.Add(dread2S("satirtip").ToString())
                ingDount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            ' Errors are swallowed here; lvd keeps whatever rows were read, and callers check
            ' lvd.Items.Count.
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    Private Sub cmmtoplubas_Click(sender As Object, e As EventArgs) Handles cmmtoplubas.Click
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If

        sbasla = InputBox("Başlangıç", "Başlangıç Fatura Numarası Giriniz.", "")
        sbitir = InputBox("Bitiş", "Bitiş Fatura Numarası Giriniz.", "")
        sbasla = Trim(sbasla)
        sbitir = Trim(sbitir)
        ' A value rakamkontrol rejects becomes "0", so a non-numeric or empty bound stops at the
        ' check below.
        mm = rakamkontrol(sbasla, False)

        If mm = 0 Then sbasla = "0"
        mm = rakamkontrol(sbitir, False)
        If mm = 0 Then sbitir = "0"

        If sbasla * 1 = 0 Or sbitir * 1 = 0 Then
            MsgBox("Başlangıç veya Bitiş No !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Passes the length of the longer of the two numbers, not a value.
        fatrasec(Math.Max(Len(sbasla), Len(sbitir)))
        If secilenfat * 1 = 0 Then
            MsgBox("Belirtilen Fat. Aralığı Tesbit Edilemedi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' secilenfat is the number of rows fatrasec checked; the user confirms that count before
        ' anything is printed.
        ans = MsgBox("Seçilen " & Str(secilenfat) & " Adet Fatura Yazdırılsın mı ?", vbQuestion + vbYesNo)
        If ans = vbNo Then
            Exit Sub
        End If

        frm_report3.Show()
        ' Prints only rows left checked by fatrasec, one after another.
        For sira As Integer = 0 To lv1.Items.Count - 1
            With lv1.Items(sira)
                If .Checked Then
                    ' Staging is cleared for each invoice so each print job holds only that
                    ' invoice.
                    lis_siliver("tbl_yzcfatmst")
                    lis_siliver("tbl_yzcfatdet")
                    System.Windows.Forms.Application.DoEvents()

                    fatids_ = .Text
                    faturadetyayukle(.Text)
                    ' An invoice with no detail rows is skipped without a message.
                    If lvd.Items.Count > 0 Then
                        save_yzc_fatmaster(.Text, .SubItems(3).Text)
                        For sira3 As Integer = 0 To lvd.Items.Count - 1
                            With lvd.Items(sira3)
                                save_yzc_fatdetay(fatids_, .Text, .SubItems(1).Text, .SubItems(2).Text, .SubItems(4).Text, .SubItems(3).Text, .SubItems(5).Text, .SubItems(6).Text, .SubItems(7).Text, .SubItems(8).Text, .SubItems(10).Text, .SubItems(9).Text)
                            End With
                        Next
                        System.Windows.Forms.Application.DoEvents()
                        frm_report3.rpr_fatyazdir(fatids_, yaz(.SubItems(10).Text * 1), 1)
                    End If
                End If
            End With
        Next
        MsgBox("Yazıcıya Gönderildi !", MsgBoxStyle.Information)
    End Sub

    Sub fatrasec(KARAKTERsayisi As String)
        For sira As Integer = 0 To lv1.Items.Count - 1
            ' Clears every check mark first, so afterwards only rows in the new range are checked.
            lv1.Items(sira).Checked = False
        Next
        secilenfat = 0
        Try
            For sira As Integer = 0 To lv1.Items.Count - 1
                ' Only the last N characters of each invoice number are compared, where N is the
                ' longer length of the typed start and end numbers. With start "100" and end "105", invoice
                ' "FT000103" gives "103" and is checked; "FT000099" gives "099" (99) and is
                ' skipped.
                gelenfatno = Strings.Right(lv1.Items(sira).SubItems(3).Text, KARAKTERsayisi * 1)
                ' Number tails that rakamkontrol rejects are skipped and never checked.
                mm = rakamkontrol(gelenfatno, False)
                If mm = 0 Then
                    Continue For
                End If
                ' Both bounds are inclusive: with start 100 and end 105, tails 100 and 105 are
                ' both selected.
                If gelenfatno * 1 < sbasla * 1 Then
                    Continue For
                End If
                If gelenfatno * 1 > sbitir * 1 Then
                    Continue For
                End If
                secilenfat += 1
                ' The check mark is what cmmtoplubas_Click later reads to choose the invoices to
                ' print.
                lv1.Items(sira).Checked = True
            Next
        Catch ex As Exception

        End Try
    End Sub

End Class
