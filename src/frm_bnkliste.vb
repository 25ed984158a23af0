''' <summary>
''' Lists the bank accounts of the branch held in MDI1.lb_sube in lv1, with a totals grid in
''' lvtoplam, and restores or saves the form's size, position and column widths in the current
''' user's registry key. Selecting a node in tv1, or running a text search, first puts a query into
''' the shared variable sqlex; listedoldur then runs that query and fills both lists. The group
''' nodes and cmbxgrp come from tbl_bnkgrp, while the fixed filter nodes under "Diğer" are matched
''' in listeyukle by their exact text. Row buttons read the selected row's cells by column index, so
''' column order matters.
''' </summary>
Public Class frm_bnkliste
    Dim jsira As Integer
    ''' <summary>
    ''' Scratch node reference, used only to add child nodes under a chosen root.
    ''' </summary>
    Dim cnode As TreeNode
    ''' <summary>
    ''' Row counter in listedoldur; it equals the index of the item just added, so SubItems calls
    ''' address that new row.
    ''' </summary>
    Dim ingCount As Integer
    Dim tarih1 As Date
    Dim tarihbugun As Date
    Dim AramaTerimi As String
    Dim ArananNe As String
    Dim toplihspbak As String
    ''' <summary>
    ''' Running totals kept as strings and summed through VB's late-bound string-to-number
    ''' conversion.
    ''' </summary>
    Dim topliposbak As String
    Dim bakhesap, bakpos, gelenbakiye, aastr As String
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Saving happens on every close, including Esc and the close button.
    ''' </summary>
    Private Sub frm_bnkliste_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        lisayarkaydet()
    End Sub
    Private Sub frm_bnkliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Layout restore and tree building run before the search choices are filled.
        filtreyukle()
        aramakrityukle()
    End Sub
    Public Sub aramakrityukle()
        cmbara.Items.Clear()
        cmbara.Items.Add("Hesap Adı")
        cmbara.Items.Add("Kısa Kod")
        cmbara.Items.Add("Hesap No")
        cmbara.Items.Add("Özel Kod")
        ' The search defaults to "Hesap Adı", so aramaemri always finds a matching field on first
        ' use.
        cmbara.SelectedIndex = 0
    End Sub
    Public Sub lisayarkaydet()
        ' lbllivarsa is "1" only after cmmayarvarsa widened the columns, and only then is the user
        ' asked to confirm; answering No skips the whole save.
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question,
                         "Onay")
            If ans = vbNo Then Exit Sub
        End If
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "BBLSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "BBLHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "BBLLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "BBLTP", Me.Top)
            ' The "01" marker tells lisayaroku that per-column widths exist under the BBLTS
            ' subkey.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "BBLTS", "01")
            For iss As Integer = 0 To lv1.Columns.Count - 1 Step 1
                ' Str gives positive numbers a leading space, so Trim turns column 3 into the
                ' value name "3".
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text & "\BBLTS",
                Trim(Str(iss)), lv1.Columns(iss).Width)
            Next
        Catch ex As Exception
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try
    End Sub
    Public Sub lisayaroku()
        Try
            ' The defaults of "50" fall below the 200 limit below, so a user with no saved layout
            ' gets no restore at all.
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "BBLSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "BBLHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "BBLLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "BBLTP", "10")

            ' If the user's key itself is missing, GetValue returns Nothing, which VB treats as
            ' equal to "", so the method stops here.
            If widdd = "" Then Exit Sub
            ' Multiplying by 1 forces a numeric conversion; for example a saved width of 180 stops
            ' the restore, so position and column widths are left at their designer values too.
            If widdd * 1 < 200 Or heiii * 1 < 200 Then Exit Sub
            Me.Width = widdd * 1
            Me.Height = heiii * 1
            Me.Left = lefff * 1
            Me.Top = toppp * 1
            ' Column widths are applied only when the "01" marker was written; a missing column
            ' value falls back to width 10.
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "BBLTS", "00")
            If lsavarmi = "01" Then
                For iss As Integer = 0 To lv1.Columns.Count - 1 Step 1
                    lv1.Columns(iss).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text & "\BBLTS",
                    Trim(Str(iss)), "10")
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub filtreyukle()

        lisayaroku()
        tv1.Nodes.Clear()
        tv1.Nodes.Add("Tüm Gruplar", "Tüm Gruplar", 3)
        tv1.Nodes.Add("Diğer", "Diğer", 3)
        jsira = 1
        gruplaryukle()
        cnode = tv1.Nodes(1)
        ' These texts must match the string comparisons in listeyukle character for character,
        ' leading dots included.
        cnode.Nodes.Add("ek1", "..Pos Hesapları", 7)
        cnode.Nodes.Add("ek0", "..Mevduat Hesapları", 7)
        cnode.Nodes.Add("ek2", "..Negatif Hesaplar", 7)
        cnode.Nodes.Add("ek3", "..Sıfır Bakiye", 7)
        cnode.Nodes.Add("ek4", "..Durağan Hesaplar (30)", 7)
        cnode.Nodes.Add("ek5", "..Bakiye > 5000", 7)
        cnode.Nodes.Add("ek6", "..Bakiye < 100", 7)
        Try
            tv1.Nodes(0).Nodes(0).EnsureVisible()
            tv1.Nodes(1).Nodes(0).EnsureVisible()
        Catch ex As Exception
        End Try
        ' Selecting the first group raises AfterSelect; with no groups Nodes(0).Nodes(0) throws,
        ' and the root "Tüm Gruplar" is selected instead.
        Try
            tv1.SelectedNode = tv1.Nodes(0).Nodes(0)
        Catch ex As Exception

            Try
                tv1.SelectedNode = tv1.Nodes(0)
            Catch ex2 As Exception

            End Try
        End Try
    End Sub
    Public Sub gruplaryukle()
        cmbxgrp.Items.Clear()
        Try
            cmd3 = New SqlClient.SqlCommand("Select bnk_grp From tbl_bnkgrp order by bnk_grp", conS)
            dread3 = cmd3.ExecuteReader()
            Do While dread3.Read
                cnode = tv1.Nodes(0)
                ' Each group name is both the node key and its text; listeyukle later filters on
                ' the text.
                cnode.Nodes.Add(dread3("bnk_grp").ToString, dread3("bnk_grp").ToString, 5)
                cmbxgrp.Items.Add(dread3("bnk_grp").ToString)
            Loop
            Try
                ' Inside its own Try because an empty group table leaves no index 0.
                cmbxgrp.SelectedIndex = 0
            Catch ex As Exception
            End Try

            dread3.Close() : cmd3.Dispose()
        Catch ex As Exception
            xmesaj(Me.Text, "Hesap Grupları Yüklenemedi !", True)
            Try
                dread3.Close() : cmd3.Dispose()
            Catch ex1 As Exception
                MsgBox(ex1.ToString)
            End Try

        End Try
    End Sub
    Public Sub aramaemri()
        txtbul.Text = Trim(txtbul.Text)
        ' Text made only of spaces is trimmed to empty and rejected here.
        If txtbul.Text = "" Then xmesaj(Me.Text, "Arama Metni Kısa", False) : Exit Sub
        AramaTerimi = "Select * From tbl_bnkhsp "
        ' If cmbara's text matches none of the four choices, ArananNe keeps the value from an
        ' earlier search.
        If cmbara.Text = "Kısa Kod" Then
            ArananNe = " hsp_kod "
        ElseIf cmbara.Text = "Hesap Adı" Then
            ArananNe = " hsp_ad "
        ElseIf cmbara.Text = "Hesap No" Then
            ArananNe = " hsp_no "
        ElseIf cmbara.Text = "Özel Kod" Then
            ArananNe = " hsp_ozel1 "
        End If
        ' Single quotes in the search text are doubled so the text stays inside the SQL literal;
        ' for example O'Neil becomes like '%O''Neil%'.
        sqlex = AramaTerimi & " where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and " &
            ArananNe & " like '%" & Replace(txtbul.Text, "'", "''") & "%' order by hsp_ad"
        listedoldur(True)
    End Sub
    Public Sub listeyukle()
        Try
            ' With no selected node the Catch sets "*", which falls through to the group query and
            ' looks for a group literally named "*".
            sclianahtar = tv1.SelectedNode.Text
        Catch ex As Exception
            sclianahtar = "*"
        End Try

        ' Clicking the "Diğer" root itself leaves the current list as it is.
        If sclianahtar = "Diğer" Then Exit Sub
        sclianahtar = Trim(sclianahtar)
        If sclianahtar = "Tüm Gruplar" Then
            sqlex = "Select * From tbl_bnkhsp where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by hsp_ad"
        ElseIf sclianahtar = "..Pos Hesapları" Then
            sqlex = "Select * From tbl_bnkhsp where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and hesaptur ='Pos Hesabı' order by hsp_ad"
        ElseIf sclianahtar = "..Mevduat Hesapları" Then
            sqlex = "Select * From tbl_bnkhsp where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and hesaptur <> 'Pos Hesabı' order by hsp_ad"
        ElseIf sclianahtar = "..Negatif Hesaplar" Then
            sqlex = "Select * From tbl_bnkhsp where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and hsp_bakiye < 0 order by hsp_bakiye"
        ElseIf sclianahtar = "..Sıfır Bakiye" Then
            sqlex = "Select * From tbl_bnkhsp where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and hsp_bakiye = 0 order by hsp_ad"
        ElseIf sclianahtar = "..Durağan Hesaplar (30)" Then
            ' Going through the short date string drops the time part, so the cutoff is exactly 30
            ' calendar days before today.
            tarihbugun = CDate(Date.Today.ToShortDateString)
            tarih1 = tarihbugun.AddDays(-30)
            ' Style 103 reads dd/mm/yyyy, so this relies on the current culture's short date
            ' putting the day first; the cutoff includes the whole of that day up to 23:59.
            sqlex = "Select * From tbl_bnkhsp where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and sonislemtar <= convert(datetime,'" & tarih1.ToShortDateString & " 23:59',103) order by sonislemtar"
        ElseIf sclianahtar = "..Bakiye > 5000" Then
            sqlex = "Select * From tbl_bnkhsp where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and hsp_bakiye >  5000 order by hsp_bakiye"
        ElseIf sclianahtar = "..Bakiye < 100" Then
            sqlex = "Select * From tbl_bnkhsp where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and hsp_bakiye <  100 order by hsp_bakiye"
        Else
            sqlex = "Select * From tbl_bnkhsp where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and bnk_grp ='" & Replace(sclianahtar, "'", "''") & "' order by hsp_ad"
        End If
        listedoldur(True)

    End Sub
    Public Sub listedoldur(bakiyevar_ As Boolean)
        ' Both lists and all totals are reset first, so every call shows only the rows of the
        ' current sqlex.
        lv1.Items.Clear() : lvtoplam.Items.Clear()
        ' Setting lblilk to "1" is what lets later tree selections reload the list through
        ' tv1_AfterSelect.
        ingCount = 0 : lblilk.Text = "1"
        toplihspbak = "0" : topliposbak = "0"
        bakhesap = "0" : bakpos = "0"
        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            dread2 = cmd2.ExecuteReader()
            Do While dread2.Read
                ' Item text is the group (read back as SelectedItems(0).Text), subitem 1 the
                ' account code, 3 the name, 4 the type and 9 the balance; katdetay, hardokum and
                ' btntarbak rely on these indices.
                lv1.Items.Add(dread2("bnk_grp").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2("hsp_kod").ToString) 'kod / 1
                lv1.Items(ingCount).SubItems.Add(dread2("hsp_no").ToString) 'hesap no /2
                lv1.Items(ingCount).SubItems.Add(dread2("hsp_ad").ToString) 'adı / 3
                lv1.Items(ingCount).SubItems.Add(dread2("hesaptur").ToString) 'Tür / 4
                lv1.Items(ingCount).SubItems.Add(dread2("hsp_ozel1").ToString) 'Özel Kod/5
                lv1.Items(ingCount).SubItems.Add(dread2("hsp_ozel2").ToString) 'Özel Kod/6
                lv1.Items(ingCount).SubItems.Add(dread2("subead").ToString) 'Banka Şubesi / 7
                lv1.Items(ingCount).SubItems.Add(dread2("dovizad").ToString) 'Para Br / 8
                If bakiyevar_ = True Then
                    ' With bakiyevar_ False both balances show as zero; btntarbak uses this and
                    ' writes its own date balances afterwards.
                    bakhesap = dread2("hsp_bakiye").ToString : bakpos = dread2("pos_bakiye").ToString
                Else
                    bakhesap = "0" : bakpos = "0"
                End If
                lv1.Items(ingCount).SubItems.Add(Modgenel.paraformat(bakhesap, "2", True)) '9 hesap bakiye
                lv1.Items(ingCount).SubItems.Add(Modgenel.paraformat(bakpos, "2", True)) '10 pos bakiye
                ' This takes the first 10 characters of the culture-formatted date; an empty value
                ' stays empty.
                lv1.Items(ingCount).SubItems.Add(Strings.Left(dread2("sonislemtar").ToString, 10)) '11 tarih son işlem xsonislmx
                lv1.Items(ingCount).SubItems.Add(dread2("prjkod").ToString) '12 proje kodu xprjkodx
                lv1.Items(ingCount).SubItems.Add(dread2("subetel1").ToString) ' tel 13 xsubetelx
                lv1.Items(ingCount).SubItems.Add(dread2("subeaciklama").ToString) ' açıklama 14 xsubackx
                ' Example: totals "0", then balances 120 and -20 give 120 and then 100.
                toplihspbak = toplihspbak * 1 + bakhesap * 1
                topliposbak = topliposbak * 1 + bakpos * 1
                ingCount = ingCount + 1
            Loop
            dread2.Close() : cmd2.Dispose()
        Catch ex As Exception
            xmesaj(Me.Text, "Liste Tam Yüklenemedi !", True)
            ' A failure part way through keeps the rows already added, and the totals below still
            ' cover them.
            dread2.Close() : cmd2.Dispose()
        End Try
        tlli_mesaj.Text = lv1.Items.Count & " Hesap Listelendi."
        toplamliekle("Kart Sayısı", lv1.Items.Count, False)
        toplamliekle("Güncel Bakiye", toplihspbak, True)
        toplamliekle("Vadeli Bakiye", topliposbak, True)
        ' Total is account balance minus POS balance; for example 1000 and 300 give 700.
        toplamliekle("Toplam Bakiye", toplihspbak * 1 - topliposbak * 1, True)

    End Sub
    ''' <summary>
    ''' Adds one row to lvtoplam: the label, then the amount formatted by Modgenel.paraformat with
    ''' parami_ passed on.
    ''' </summary>
    Public Sub toplamliekle(ne_ As String, tutar_ As String, parami_ As Boolean)
        lvtoplam.Items.Add(ne_)
        lvtoplam.Items(lvtoplam.Items.Count - 1).SubItems.Add(Modgenel.paraformat(tutar_, "2", parami_))

    End Sub
    Private Sub tv1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv1.AfterSelect
        ' Before the first listedoldur call the tree selections made while building do not load a
        ' list.
        If lblilk.Text = "1" Then
            listeyukle()
        End If
    End Sub
    Private Sub tv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv1.KeyPress
        ' Character 27 is Esc; marking it handled keeps the key from reaching the control.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub lv1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv1.ColumnClick
        SortMyListView(lv1, e.Column, False, True)
        xmesaj(Me.Text, "Sıralama " & lv1.Columns(e.Column).Text & " Olarak Değiştirildi !", False)
    End Sub
    Private Sub lv1_DoubleClick(sender As Object, e As EventArgs) Handles lv1.DoubleClick
        hardokum()
    End Sub
    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged

    End Sub
    Private Sub btnbul_Click(sender As Object, e As EventArgs) Handles btnbul.Click
        aramaemri()
    End Sub
    Private Sub cmbara_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbara.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtbul.Focus()
        End If
    End Sub
    Private Sub txtbul_GotFocus(sender As Object, e As EventArgs) Handles txtbul.GotFocus
        txtbul.BackColor = System.Drawing.Color.LightYellow
    End Sub
    Private Sub txtbul_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbul.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            aramaemri()
        End If
    End Sub
    Private Sub txtbul_LostFocus(sender As Object, e As EventArgs) Handles txtbul.LostFocus
        txtbul.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    End Sub
    Private Sub btntarbak_Click(sender As Object, e As EventArgs) Handles btntarbak.Click

        If cmbxgrp.Text = "" Then Exit Sub
        ' Only the group chosen in cmbxgrp is listed, whatever node is selected in the tree.
        sqlex = "Select * From tbl_bnkhsp where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and bnk_grp ='" & Replace(cmbxgrp.Text, "'", "''") & "' order by hsp_ad"
        ' Listing with zero balances, then replacing column 9 per row with the balance on the date
        ' in dtx.
        listedoldur(False)
        ' The totals written by listedoldur are reset; the POS total stays "0", so "Toplam Bakiye"
        ' equals "Güncel Bakiye" in this view.
        toplihspbak = "0" : topliposbak = "0"
        If lv1.Items.Count = 0 Then Exit Sub
        For det As Integer = 0 To lv1.Items.Count - 1 Step 1
            ' Each balance is looked up by the account code in subitem 1.
            gelenbakiye = ver_bnkhsp_tarihbakiye(lv1.Items(det).SubItems(1).Text, dtx.Value.ToShortDateString)
            lv1.Items(det).SubItems(9).Text = Modgenel.paraformat(gelenbakiye, "2", True)
            toplihspbak = toplihspbak * 1 + gelenbakiye * 1
        Next
        ' Clears the zero-based totals from listedoldur before adding the date-based ones.
        lvtoplam.Items.Clear()
        tlli_mesaj.Text = lv1.Items.Count & " Hesap Listelendi."
        toplamliekle("Kart Sayısı", lv1.Items.Count, False)
        toplamliekle("Güncel Bakiye", toplihspbak, True)
        toplamliekle("Vadeli Bakiye", topliposbak, True)
        toplamliekle("Toplam Bakiye", toplihspbak * 1 - topliposbak * 1, True)
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        frm_bnkyeni.Show()
        ' Show runs before belirle_yeni, so the shared default instance of frm_bnkyeni exists and
        ' is visible when it is set up.
        frm_bnkyeni.belirle_yeni()
    End Sub

    Private Sub cmmyenibnk_Click(sender As Object, e As EventArgs) Handles cmmyenibnk.Click
        frm_bnkyeni.Show()
        frm_bnkyeni.belirle_yeni()
    End Sub

    Private Sub btndetay_Click(sender As Object, e As EventArgs) Handles btndetay.Click
        katdetay()
    End Sub

    Private Sub cmmkartdetay_Click(sender As Object, e As EventArgs) Handles cmmkartdetay.Click
        katdetay()
    End Sub
    Public Sub katdetay()
        If lv1.Items.Count = 0 Then Exit Sub
        ' mm is a shared flag: kartsecilimi sets it to 1 only when a row is selected, since
        ' SelectedItems(0) throws otherwise.
        mm = 0
        kartsecilimi()
        If mm = 0 Then xmesaj(Me.Text, "Kart Seçiniz !", False) : Exit Sub
        frm_bnkyeni.Show()
        ' Passes code, name, group and type from the selected row, in that order.
        frm_bnkyeni.belirle_kartdetay(lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(3).Text, lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(4).Text)
    End Sub
    Public Sub kartsecilimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub cmmhardok_Click(sender As Object, e As EventArgs) Handles cmmhardok.Click
        hardokum()
    End Sub
    Public Sub hardokum()
        ' Same selection check as katdetay; the code and name of the selected row go to
        ' frm_bnkhardokum.
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then xmesaj(Me.Text, "Kart Seçiniz !", False) : Exit Sub
        frm_bnkhardokum.Show()
        frm_bnkhardokum.belirle(lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(3).Text)
    End Sub

    Private Sub cmmayarvarsa_Click(sender As Object, e As EventArgs) Handles cmmayarvarsa.Click
        ' Works once per session: later clicks do nothing, and the set flag makes lisayarkaydet
        ' ask before saving.
        If lbllivarsa.Text = "1" Then Exit Sub
        For sire As Integer = 0 To lv1.Columns.Count - 1 Step 1
            ' Every column grows by 60 pixels, for example 100 to 160.
            lv1.Columns(sire).Width = lv1.Columns(sire).Width + 60
        Next
        lbllivarsa.Text = "1"
    End Sub
    Private Sub cmmexcell_Click(sender As Object, e As EventArgs) Handles cmmexcell.Click
        aktarxls(lv1)
    End Sub
    Sub aktarxls(ByVal listview As ListView)
        Dim xlapp As Object
        Dim XLSheet As Object
        Dim satir As Long
        Dim asys As String = "CyreVio 6"
        Dim sutun As Integer
        Dim i As Integer
        Dim j As Integer
        satir = listview.Items.Count
        sutun = listview.Columns.Count
        ' Late-bound COM automation: the spreadsheet application is started through CreateObject
        ' and used through Object variables, so member names are resolved at run time.
        xlapp = CreateObject("Excel.Application")
        xlapp.Workbooks.Add()
        XLSheet = xlapp.ActiveWorkbook.Sheets(1)
        xlapp.Visible = True
        ' Row 1 holds the fixed label in asys and the form title, row 2 the column headers, and
        ' data starts at row 3.
        XLSheet.Cells(1, 1).Value = asys
        XLSheet.Cells(1, 2).Value = Me.Text
        For i = 1 To sutun
            XLSheet.Cells(2, i).Value = listview.Columns(i - 1).Text
        Next
        For i = 1 To satir
            XLSheet.Cells(i + 2, 1).Value = listview.Items(i - 1).Text
            For j = 1 To sutun
                ' Sheet cells are 1-based while the ListView is 0-based, so list row 0, subitem 0
                ' lands in cell (3, 1).
                XLSheet.Cells(i + 2, j).Value = listview.Items(i - 1).SubItems(j - 1).Text
            Next
        Next
        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub

    Private Sub cmbukaduzenle_Click(sender As Object, e As EventArgs) Handles cmbukaduzenle.Click
        If lv1.Items.Count = 0 Then Exit Sub
        For det As Integer = 0 To lv1.Items.Count - 1 Step 1
            ' Each listed account is passed by its code in subitem 1, together with "*", and the
            ' list is then reloaded from the tree selection.
            push_bnkkart(lv1.Items(det).SubItems(1).Text, "*")
        Next
        xmesaj(Me.Text, "Düzenleme Başarılı !", False)
        listeyukle()
    End Sub

    Private Sub aktonckontrol_Click(sender As Object, e As EventArgs) Handles aktonckontrol.Click
        ' This statement runs on the conR connection and changes every row with that karsitur, not
        ' just the accounts shown in the list.
        aastr = "UPDATE    vie_torostransfer1 SET  karsikod = ch_kod  WHERE  (karsitur = 'Müşteri-Satıcı')"
        Try
            cmdR1 = New SqlClient.SqlCommand(aastr, conR)
            cmdR1.ExecuteNonQuery()
            MsgBox("Başarılı !")
        Catch ex As Exception
            ' Err.Description shows the message of the exception just caught.
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
