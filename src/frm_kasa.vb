' Shows the cash-till movements in tbl_ksadet for one date. A tree groups them: its first branch
' holds each till code from tbl_ksatan and its second holds fixed type filters. Choosing a node or
' date builds a SQL string in the shared sqlex and passes it to listedoldur, which fills lv1 and
' sums ins and outs into lvtoplam; a text search builds the same kind of string without carry-over
' figures. Row actions read values back from fixed subitem positions of lv1 to delete a document
' after a password check, print a receipt or export the list. Window geometry and column widths
' are saved per user in the registry on close and restored on load.
Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.SqlServerCe
Public Class frm_kasa
    Dim jsira As Integer
    Dim cnode As TreeNode
    ''' <summary>
    ''' Index of the row being filled in listedoldur; since lv1 is cleared first, it equals the
    ''' index of the item just added.
    ''' </summary>
    Dim ingCount As Integer
    Dim tarih1 As Date
    Dim tarihbugun As Date
    Dim AramaTerimi As String
    Dim ArananNe As String

    ''' <summary>
    ''' Running totals kept as strings and converted implicitly on each arithmetic use; listedoldur
    ''' resets them to "0" before every fill.
    ''' </summary>
    Dim topgirisler As String
    Dim topcikislar As String
    Dim degergircik As String
    Dim dundendevir As String
    ''' <summary>
    ''' Values of the selected row copied by cmmsill; tedtahsil reads seckasakod from here rather
    ''' than from a parameter, so it must run only after cmmsill has set them.
    ''' </summary>
    Dim secislemturu As String
    Dim secbelgeid As String
    Dim seckarsikod As String
    Dim seckarsitur As String
    Dim seckasakod As String
    ''' <summary>
    ''' Till whose carry-over the current list shows; a search clears it, so cmmdonemselkasaiss
    ''' accepts only a list built by listeyukle for the till in lblseckasa.
    ''' </summary>
    Dim devirkasa As String
    Private Sub frm_kasa_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        lisayarkaydet()
    End Sub
    ''' <summary>
    ''' filtreyukle runs first, restoring the layout and building the tree, whose selection can
    ''' trigger the first list load.
    ''' </summary>
    Private Sub frm_kasa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        filtreyukle()
        aramakrityukle()
    End Sub


    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' aramaemri compares against these exact strings, so renaming an item here needs the same
    ''' change there.
    ''' </summary>
    Sub aramakrityukle()

        cmbara.Items.Clear()
        cmbara.Items.Add("Kart Adı")
        cmbara.Items.Add("Kısa Kod")
        cmbara.Items.Add("Açıklama")
        cmbara.Items.Add("Özel Kod")
        cmbara.SelectedIndex = 0

        cmbzaman.Items.Clear()
        cmbzaman.Items.Add("Bugün")
        cmbzaman.Items.Add("Son 7 Gün")
        cmbzaman.Items.Add("Son 30 Gün")
        cmbzaman.Items.Add("Tüm Zamanlar")
        cmbzaman.SelectedIndex = 0

    End Sub

    Sub lisayarkaydet()
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", MsgBoxStyle.Question + vbYesNo, "Onay")
            ' On No nothing is saved.
            If ans = vbNo Then
                Exit Sub
            End If
        End If


        ' Every value goes under a key named after the user in MDI1.lb_kullanici, so each user
        ' keeps a separate layout. KSASTS is written as the flag "01" that lisayaroku checks
        ' before reading widths; the widths go in a subkey of that name, with the column index as
        ' the value name.
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Zelva_IXVOZA\" & MDI1.lb_kullanici.Text, "KSALSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Zelva_IXVOZA\" & MDI1.lb_kullanici.Text, "KSALHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Zelva_IXVOZA\" & MDI1.lb_kullanici.Text, "KSALLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Zelva_IXVOZA\" & MDI1.lb_kullanici.Text, "KSALTP", Me.Top)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Zelva_IXVOZA\" & MDI1.lb_kullanici.Text, "KSASTS", "01")
            For l = 0 To lv1.Columns.Count - 1
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Zelva_IXVOZA\" & MDI1.lb_kullanici.Text & "\KSASTS", Trim(Str(l)), lv1.Columns(l).Width)
            Next
        Catch ex As Exception
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try
    End Sub

    Sub lisayaroku()

        Try

            ' The defaults fall below the 200 threshold, so without a saved layout the form keeps
            ' its designer size and position; e.g. a first run reads width "50", 50 < 200, and the
            ' routine exits.
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Zelva_IXVOZA\" & MDI1.lb_kullanici.Text, "KSALSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Zelva_IXVOZA\" & MDI1.lb_kullanici.Text, "KSALHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Zelva_IXVOZA\" & MDI1.lb_kullanici.Text, "KSALLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Zelva_IXVOZA\" & MDI1.lb_kullanici.Text, "KSALTP", "10")
            If widdd = "" Then Exit Sub
            If widdd * 1 < 200 Or heiii * 1 < 200 Then Exit Sub
            Me.Width = (widdd * 1)
            Me.Height = (heiii * 1)
            Me.Left = (lefff * 1)
            Me.Top = (toppp * 1)

            ' Column widths are applied only when the "01" flag exists, and a missing width falls
            ' back to 10. Any registry or conversion error silently leaves the remaining settings
            ' as they are.
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Zelva_IXVOZA\" & MDI1.lb_kullanici.Text, "KSASTS", "00")
            If lsavarmi = "01" Then
                For l = 0 To lv1.Columns.Count - 1
                    lv1.Columns(l).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Zelva_IXVOZA\" & MDI1.lb_kullanici.Text & "\KSASTS", Trim(Str(l)), "10")
                Next
            End If
        Catch ex As Exception
        End Try

    End Sub

    Sub filtreyukle()
        lisayaroku()
        tv1.Nodes.Clear()
        ' Root order matters: gruplaryukle adds till codes under index 0 and the fixed filters go
        ' under index 1; listeyukle matches these display texts.
        tv1.Nodes.Add("Tüm Kasalar", "Tüm Kasalar", 3)
        tv1.Nodes.Add("Diğer", "Diğer", 3)
        jsira = 1
        gruplaryukle()

        cnode = tv1.Nodes.Item(1)
        ' These texts must match the branches in listeyukle exactly.
        cnode.Nodes.Add("ek2", "..Gelir İşlemi", 7)
        cnode.Nodes.Add("ek3", "..Gider İşlemi", 7)
        cnode.Nodes.Add("ek4", "..Vardiyadan Gelen", 7)


        Try
            tv1.Nodes(0).Nodes(0).EnsureVisible()
            tv1.Nodes(1).Nodes(0).EnsureVisible()
        Catch ex As Exception

        End Try
        ' Selecting the first till raises AfterSelect to load its list; with no tills,
        ' Nodes(0).Nodes(0) throws and the root node is selected instead.
        Try
            tv1.SelectedNode = tv1.Nodes(0).Nodes(0)
        Catch ex As Exception
            Try
                tv1.SelectedNode = tv1.Nodes(0)
            Catch exx As Exception

            End Try
        End Try
    End Sub

    Sub gruplaryukle()
        ' Uses the shared conS connection, which must already be open; the code is both key and
        ' text because listeyukle uses the node text as the till code.
        Try
            cmd3 = New SqlCommand("Select ksa_kod From tbl_ksatan order by ksa_kod", conS)
            dread3 = cmd3.ExecuteReader
            Do While dread3.Read
                cnode = tv1.Nodes(0)
                cnode.Nodes.Add(dread3("ksa_kod").ToString, dread3("ksa_kod").ToString, 5)
            Loop
            dread3.Close()
            cmd3.Dispose()
        Catch ex As Exception
            ' The reader is closed here too, so later commands on conS are not blocked by an open
            ' reader; only a failure while closing is shown.
            Try
                dread3.Close()
                cmd3.Dispose()
            Catch exx As Exception
                MsgBox(exx.ToString)
            End Try
        End Try
    End Sub

    Sub aramaemri()
        ' The search text is trimmed first, so input made only of spaces is rejected as empty.
        txtbul.Text = Trim(txtbul.Text)
        If txtbul.Text = "" Then
            xmesaj(Me.Text, "Arama Metni Kısa", False)
            Exit Sub
        End If

        AramaTerimi = "Select * From tbl_ksadet "
        tarihbugun = Date.Today.ToShortDateString

        If cmbara.Text = "Kısa Kod" Then
            ArananNe = " kkod "
        ElseIf cmbara.Text = "Kart Adı" Then
            ArananNe = " kadi "
        ElseIf cmbara.Text = "Açıklama" Then
            ArananNe = " aciklama "
        ElseIf cmbara.Text = "Özel Kod" Then
            ArananNe = " islemozelkod "
        End If


        If cmbzaman.Text = "Tüm Zamanlar" Then
            ' Quotes are doubled before the text goes into the LIKE pattern. Date filters parse
            ' the literal with SQL Server style 103 (dd/mm/yyyy), so the machine's short date
            ' pattern must give day/month/year.
            sqlex = AramaTerimi + " where " & ArananNe & " like '%" & txtbul.Text.Replace("'", "''") & "%' order by tarih"


        ElseIf cmbzaman.Text = "Bugün" Then
            ' "Bugün" filters on the date picked in dtx, while the 7 and 30 day ranges count back
            ' from today; e.g. on 15 March, "Son 7 Gün" keeps rows from 8 March onward.
            sqlex = AramaTerimi + " where ksi_crt = convert(datetime,'" + dtx.Value.ToShortDateString + "',103) and " & ArananNe & " like '%" & txtbul.Text.Replace("'", "''") & "%' order by tarih"

        ElseIf cmbzaman.Text = "Son 7 Gün" Then
            tarih1 = tarihbugun.AddDays(-7)
            sqlex = AramaTerimi + " where ksi_crt >= convert(datetime,'" + tarih1.ToShortDateString + "',103) and " & ArananNe & " like '%" & txtbul.Text.Replace("'", "''") & "%' order by tarih"

        ElseIf cmbzaman.Text = "Son 30 Gün" Then
            tarih1 = tarihbugun.AddDays(-30)
            sqlex = AramaTerimi + " where ksi_crt >= convert(datetime,'" + tarih1.ToShortDateString + "',103) and " & ArananNe & " like '%" & txtbul.Text.Replace("'", "''") & "%' order by tarih"

        End If

        ' False gives search results no carry-over row and leaves devirkasa empty.
        listedoldur(False)

    End Sub

    Sub listeyukle()
        Try
            ' With no selected node the key becomes "*", which reaches the till branch below; its
            ' one-character length then makes the new-entry buttons refuse it.
            sclianahtar = tv1.SelectedNode.Text
        Catch ex As Exception
            sclianahtar = "*"
        End Try

        ' Selecting the "Diğer" parent itself lists nothing and leaves the previous rows on
        ' screen.
        If sclianahtar = "Diğer" Then
            Exit Sub
        End If
        sclianahtar = Trim(sclianahtar)
        If sclianahtar = "Tüm Kasalar" Then
            sqlex = "Select * From tbl_ksadet where ksi_crt = convert(datetime,'" + dtx.Value.ToShortDateString + "',103) order by tarih"

        ElseIf sclianahtar = "..Gelir İşlemi" Then
            sqlex = "Select * From tbl_ksadet where ksi_crt = convert(datetime,'" + dtx.Value.ToShortDateString + "',103) and islemtur ='Gelir Girişi' order by tarih"

        ElseIf sclianahtar = "..Gider İşlemi" Then
            sqlex = "Select * From tbl_ksadet where ksi_crt = convert(datetime,'" + dtx.Value.ToShortDateString + "',103) and islemtur ='Gider Girişi' order by tarih"

        ElseIf sclianahtar = "..Vardiyadan Gelen" Then
            sqlex = "Select * From tbl_ksadet where ksi_crt = convert(datetime,'" + dtx.Value.ToShortDateString + "',103) and vrdno <> '0' order by tarih"

        Else
            ' Any other text is a till code from gruplaryukle; it becomes the current till for new
            ' entries and reports, and its currency is shown in lbldoviz.
            lblseckasa.Text = sclianahtar
            lbldoviz.Text = get_kasadoviz(sclianahtar)
            sqlex = "Select * From tbl_ksadet where ksi_crt = convert(datetime,'" + dtx.Value.ToShortDateString + "',103) and ksa_kod ='" & sclianahtar.Replace("'", "''") & "' order by tarih"

        End If

        ' Every branch passes True, including "Tüm Kasalar" and the type filters, so each asks
        ' ver_kasadevirrakam for a carry-over keyed by the node text.
        listedoldur(True)

    End Sub

    ''' <summary>
    ''' Runs the sqlex the caller has just set and rebuilds lv1 and lvtoplam from scratch.
    ''' </summary>
    Sub listedoldur(normalkasagoruntu_ As Boolean)
        lv1.Items.Clear()
        lvtoplam.Items.Clear()
        ingCount = 0
        ' The tree, date and list-button handlers load data only once lblilk reads "1".
        lblilk.Text = "1"
        topgirisler = "0"
        topcikislar = "0"
        dundendevir = "0"
        devirkasa = ""
        If normalkasagoruntu_ = True Then
            dundendevir = ver_kasadevirrakam(sclianahtar, dtx.Value.ToShortDateString)
            devirkasa = sclianahtar
        End If


        Try
            cmd2 = New SqlCommand(sqlex, conS)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                ' The first four characters of islemtur pick the image.
                If Strings.Left(dread2("islemtur").ToString, 4) = "Pers" Then
                    lv1.Items.Add(dread2("ksa_recno").ToString, 5)
                ElseIf Strings.Left(dread2("islemtur").ToString, 4) = "Bank" Then
                    lv1.Items.Add(dread2("ksa_recno").ToString, 6)
                Else
                    lv1.Items.Add(dread2("ksa_recno").ToString, 0)
                End If
                ' Subitem positions are fixed: 1 tarih (first 16 characters), 5 giren, 6 cikan, 8
                ' islemtur, 11 karsitip, 12 karsikod, 13 belgeid, 14 ksa_kod. cmmsill and
                ' cmmsecdekontyaz read rows back by these indexes, so moving a column here must be
                ' matched there.
                lv1.Items(ingCount).SubItems.Add(Strings.Left(dread2("tarih").ToString, 16))
                lv1.Items(ingCount).SubItems.Add(dread2("belgeno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("kkod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("kadi").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("giren").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("cikan").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("islemtur").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("vrdno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("ftrano").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("karsitip").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("karsikod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("belgeid").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("ksa_kod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("doviz").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("tlrdger").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2("islemozelkod").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("krtgncbky").ToString, "2", True))
                ' Totals come from tutarvey on the raw column values, not from the formatted text
                ' in the row; rows with an outgoing amount are tinted pink.
                topgirisler = topgirisler * 1 + tutarvey(dread2("giren")) * 1
                topcikislar = topcikislar * 1 + tutarvey(dread2("cikan")) * 1
                If tutarvey(dread2("cikan")) * 1 > 0 Then
                    lv1.Items(ingCount).BackColor = Color.FromArgb(250, 230, 230)
                End If
                ingCount += 1
            Loop
            dread2.Close()
            cmd2.Dispose()

        Catch ex As Exception
            ' Rows added before a failure stay listed, and the totals below still run, covering
            ' only those rows.
            If dread2 IsNot Nothing Then dread2.Close()
            If cmd2 IsNot Nothing Then cmd2.Dispose()
            xmesaj(Me.Text, "Liste Yüklenemedi !", True)
        End Try

        tlli_mesaj.Text = lv1.Items.Count & " İşlem Listelendi."
        toplamliekle("İşlem Sayısı", lv1.Items.Count, False)

        lbldunden.Text = dundendevir
        ' Closing balance is carry-over plus ins minus outs; e.g. 100 carried, 250 in and 80 out
        ' gives 270. After a search the carry-over stays "0", so only ins minus outs is shown.
        lblyarina.Text = CStr(dundendevir * 1 + topgirisler * 1 - topcikislar * 1)

        If normalkasagoruntu_ = True Then
            toplamliekle("Dünden Devir", dundendevir, True)
            toplamliekle("Girişler Toplam", topgirisler, True)
            toplamliekle("Çıkışlar Toplam", topcikislar, True)
            toplamliekle("Yarına Devir", dundendevir * 1 + topgirisler * 1 - topcikislar * 1, True)
        Else
            toplamliekle("Girişler Toplam", topgirisler, True)
            toplamliekle("Çıkışlar Toplam", topcikislar, True)
        End If

    End Sub

    ''' <summary>
    ''' Adds a caption row and puts the amount, formatted by paraformat with "2" and the money flag,
    ''' in its first subitem; the count row passes False.
    ''' </summary>
    Sub toplamliekle(ne_ As String, tutar_ As String, parami_ As Boolean)
        lvtoplam.Items.Add(ne_)
        lvtoplam.Items.Item(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub

    Private Sub tv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv1.KeyPress
        ' Escape (character 27) closes the form from the tree; lv1 does the same.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If

    End Sub

    Private Sub lv1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv1.ColumnClick
        SortMyListView(lv1, e.Column, False, True)
        xmesaj(Me.Text, "Sıralama " & lv1.Columns(e.Column).Text & " Olarak Değiştirildi !", False)
    End Sub

    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub


    Private Sub tv1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv1.AfterSelect
        ' Reloads on each tree selection once lblilk reads "1".
        If lblilk.Text = "1" Then
            listeyukle()
        End If
    End Sub

    Private Sub btntarbak_Click(sender As Object, e As EventArgs) Handles btntarbak.Click
        If lblilk.Text = "1" Then listeyukle()
    End Sub

    Private Sub btnbul_Click(sender As Object, e As EventArgs) Handles btnbul.Click
        aramaemri()
    End Sub

    Private Sub cmbara_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbara.KeyPress
        ' Enter moves focus from cmbara to cmbzaman to txtbul, and Enter in txtbul runs the
        ' search.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            cmbzaman.Focus()
        End If
    End Sub

    Private Sub cmbzaman_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbzaman.KeyPress
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            txtbul.Focus()
        End If
    End Sub

    Private Sub txtbul_GotFocus(sender As Object, e As EventArgs) Handles txtbul.GotFocus
        txtbul.BackColor = Color.LightYellow
    End Sub
    Private Sub txtbul_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbul.KeyPress
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            aramaemri()
        End If
    End Sub

    Private Sub txtbul_LostFocus(sender As Object, e As EventArgs) Handles txtbul.LostFocus
        txtbul.BackColor = Color.FromArgb(224, 224, 224)
    End Sub

    Private Sub txtbul_Click(sender As Object, e As EventArgs) Handles txtbul.Click

    End Sub

    Private Sub dtx_ValueChanged(sender As Object, e As EventArgs) Handles dtx.ValueChanged
        ' A new date reloads the current node's list for that date.
        If lblilk.Text = "1" Then
            listeyukle()
        End If
    End Sub

    Private Sub cmmayarvarsa_Click(sender As Object, e As EventArgs) Handles cmmayarvarsa.Click
        ' Widens each column by 60 once, e.g. 100 becomes 160, and sets the flag that makes
        ' lisayarkaydet ask before saving.
        If lbllivarsa.Text = "1" Then Exit Sub
        For k = 0 To lv1.Columns.Count - 1
            lv1.Columns(k).Width = lv1.Columns(k).Width + 60
        Next
        lbllivarsa.Text = "1"
    End Sub

    Private Sub cmmexcell_Click(sender As Object, e As EventArgs) Handles cmmexcell.Click
        aktarxls(lv1)
    End Sub

    Sub aktarxls(ByVal listview As System.Windows.Forms.ListView)

        Dim projectName As String = "Zelva Petworks 6"
        Dim listLine As Long = listview.Items.Count
        Dim listCol = listview.Columns.Count

        Dim satir As Integer
        Dim kolon As Long
        Dim tesatir As Integer

        ' Late-bound COM automation through CreateObject; the application is made visible before
        ' the cells are filled.
        Dim excel As Object = CreateObject("Excel.Application")
        excel.Workbooks.Add()

        Dim xpage = excel.ActiveWorkbook.Sheets(1)

        excel.Visible = True

        ' Row 1 holds a title and the form caption, row 2 the column headers; item i (zero-based)
        ' goes to sheet row i + 3.
        xpage.Cells(1, 1).Value = projectName
        xpage.Cells(1, 2).Value = Me.Text

        For k = 1 To listCol
            xpage.Cells(2, k).Value = listview.Columns.Item(k - 1).Text
        Next

        For satir = 1 To listLine
            xpage.Cells(satir + 2, 1).Value = listview.Items.Item(satir - 1).Text
            ' Sheet column k receives subitem k − 1, and subitem 0 is the item's own text.
            For kolon = 1 To listCol
                tesatir = kolon - 1
                xpage.Cells(satir + 2, kolon).Value = listview.Items.Item(satir - 1).SubItems(tesatir).Text
            Next

        Next


        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)


    End Sub

    Private Sub cmmsill_Click(sender As Object, e As EventArgs) Handles cmmsill.Click
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If
        Try
            ' SelectedItems(0) throws when no row is selected; that becomes "*" and ends the
            ' handler.
            secislemturu = lv1.SelectedItems(0).SubItems(8).Text
        Catch ex As Exception
            secislemturu = "*"
        End Try

        If secislemturu = "*" Then
            Exit Sub
        End If


        secbelgeid = lv1.SelectedItems(0).SubItems(13).Text
        seckarsikod = lv1.SelectedItems(0).SubItems(12).Text
        seckarsitur = lv1.SelectedItems(0).SubItems(11).Text
        seckasakod = lv1.SelectedItems(0).SubItems(14).Text

        ' The typed password must equal MDI1.lblyetsifre.Text; Dialog1 is disposed after each use.
        If Dialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()
        If Not strnumber = MDI1.lblyetsifre.Text Then
            ' yeni sifre doğru değil !!!
            MsgBox("Geçersiz Yetki Şifresi !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' Mahsup-T removes the till entry, then calls the ggislem, prshrk and chhrk delete
        ' routines with the same document id and "*".
        If secislemturu = "Mahsup-T" Then
            ' The till passed is the row's own till code column.
            delete_kasaislemBelgeID(secbelgeid, seckasakod)
            Application.DoEvents()
            delete_ggislemkarsikod(secbelgeid, "*")
            delete_prshrkkarsikod(secbelgeid, "*")
            delete_chhrk_karsikod(secbelgeid, "*")
            MsgBox("Silme Başarılı !", MsgBoxStyle.OkOnly)
            listeyukle()

        ElseIf secislemturu = "Tediye" Then
            tedtahsil(seckarsitur, secbelgeid, seckarsikod)
        ElseIf secislemturu = "Tahsilat" Then
            tedtahsil(seckarsitur, secbelgeid, seckarsikod)
        Else
            MsgBox(secislemturu & " Bu Bölümden Silinemez !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End If

    End Sub

    Sub tedtahsil(karsitur_ As String, belgeid_ As String, kkarsikod_ As String)

        ' An unmatched counterpart type skips the counterpart delete but still removes the till
        ' entry and reloads the list.
        If karsitur_ = "Müşteri-Satıcı" Then
            delete_chhrk_karsikod(belgeid_, "*")
            delete_chhdt_blgID(kkarsikod_, "*")
        ElseIf karsitur_ = "Banka Hesapları" Then
            delete_bnkhrkKarsiKOD(belgeid_, "*")
        ElseIf karsitur_ = "Gelir-Gider" Then
            delete_ggislemkarsikod(belgeid_, "*")
        ElseIf karsitur_ = "Personel" Then
            delete_prshrkkarsikod(belgeid_, "*")
        End If
        ' Takes the till from the seckasakod field filled by cmmsill.
        delete_kasaislemBelgeID(belgeid_, seckasakod)
        MsgBox("Silme Başarılı !", MsgBoxStyle.Information)
        listeyukle()
    End Sub


    Private Sub btnislemm_Click(sender As Object, e As EventArgs) Handles btnislemm.Click
        ' Needs a till code of at least two characters; then Show, belirle with till, date,
        ' currency and False, and xyeniset run in that order.
        If Len(lblseckasa.Text) < 2 Then
            xmesaj(Me.Text, "Kasa Seçiniz..", True)
            Exit Sub
        End If

        frm_kasaislem.Show()
        frm_kasaislem.belirle(lblseckasa.Text, dtx.Value.ToShortDateString, lbldoviz.Text, False)
        frm_kasaislem.xyeniset()
    End Sub

    Private Sub cmmyeniislem_Click(sender As Object, e As EventArgs) Handles cmmyeniislem.Click
        ' Same steps as btnislemm, reached from the menu.
        If Len(lblseckasa.Text) < 2 Then
            xmesaj(Me.Text, "Kasa Seçiniz..", True)
            Exit Sub
        End If

        frm_kasaislem.Show()
        frm_kasaislem.belirle(lblseckasa.Text, dtx.Value.ToShortDateString, lbldoviz.Text, False)
        frm_kasaislem.xyeniset()
    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged

    End Sub

    Private Sub cmmdonemselkasaiss_Click(sender As Object, e As EventArgs) Handles cmmdonemselkasaiss.Click
        ' The report gets the opening and closing balances from lbldunden and lblyarina, so they
        ' must come from a list of this till.
        If devirkasa <> lblseckasa.Text Then
            xmesaj(Me.Text, "Kasa Seçiniz..", True)
            Exit Sub
        End If
        frm_report2.Show()
        frm_report2.rpkasagunson(lblseckasa.Text, dtx.Value.ToShortDateString, lbldunden.Text, lblyarina.Text)
    End Sub

    Private Sub cmmsecdekontyaz_Click(sender As Object, e As EventArgs) Handles cmmsecdekontyaz.Click
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If
        Try
            secislemturu = lv1.SelectedItems(0).SubItems(8).Text
        Catch ex As Exception
            secislemturu = "*"
        End Try

        If secislemturu = "*" Then
            Exit Sub
        End If
        ' The direction comes from the row's giren text: above zero prints with True and that
        ' amount, otherwise with False and the cikan amount, both keyed by belgeid in subitem 13.
        If lv1.SelectedItems(0).SubItems(5).Text * 1 > 0 Then
            frm_report3.Show()
            frm_report3.kasa_makbuz(lv1.SelectedItems(0).SubItems(13).Text, True, yaz(lv1.SelectedItems(0).SubItems(5).Text * 1))
        Else
            frm_report3.Show()
            frm_report3.kasa_makbuz(lv1.SelectedItems(0).SubItems(13).Text, False, yaz(lv1.SelectedItems(0).SubItems(6).Text * 1))

        End If

    End Sub
End Class
