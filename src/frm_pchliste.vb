' Shows card records from tbl_pchmst in the list view lv1, with a count and point total in
' lvtoplam. A tree offers every group from tbl_pchgrp plus fixed filter nodes, and a text search
' covers five fields; both write a SQL string into the shared sqlex, and listedoldur runs it
' against the open connection conS to rebuild the list. Window size, position and column widths
' are read from the registry under the current user's name before the tree is built, and written
' back when the form closes. The other actions work on the selected card or on every listed card:
' opening other forms, recomputing balances as of a chosen date, exporting to Excel and pushing
' each card.
#Region "Imports Directives"
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports InposExt.Net
#End Region

Public Class frm_pchliste

    Private jsira As Integer
    ''' <summary>
    ''' Working node shared by filtreyukle and gruplaryukle; it points at the parent that new child
    ''' nodes are added to.
    ''' </summary>
    Private cnode As TreeNode
    ''' <summary>
    ''' Index of the row listedoldur is filling, so each SubItems.Add lands on the item just added.
    ''' </summary>
    Private ingCount As Integer
    Private tarih1 As Date
    Private tarihbugun As Date
    Private AramaTerimi As String
    ''' <summary>
    ''' Column name used by the search; if cmbara.Text matches none of the five captions, it keeps
    ''' whatever an earlier search set.
    ''' </summary>
    Private ArananNe As String
    ''' <summary>
    ''' Point values are kept as strings and multiplied by 1 where they are summed, so late binding
    ''' turns them into numbers.
    ''' </summary>
    Private lipuan As String
    Private toppubak As String
    Private gelenbakiye As String

    Private Sub frm_pchliste_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always goes through the layout save, including closes triggered by Esc and
        ' btnkapat.
        lisayarkaydet()
    End Sub

    Private Sub frm_pchliste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' filtreyukle restores the saved layout first, then builds the tree and selects a node.
        filtreyukle()
        aramakrityukle()
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub

    Sub aramakrityukle()
        cmbara.Items.Clear()
        cmbara.Items.Add("Ad-Ünvan")
        cmbara.Items.Add("Kısa Kod")
        cmbara.Items.Add("Özel Kod-1")
        cmbara.Items.Add("Kart No")
        cmbara.Items.Add("Plaka")
        cmbara.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Saves window bounds and each column width under the user's registry key; the P2STS value
    ''' "01" tells lisayaroku that column widths exist.
    ''' </summary>
    Sub lisayarkaydet()
        ' lbllivarsa becomes "1" only after cmmayarvarsa widens the columns, so only then does the
        ' user confirm, and answering No skips the whole save.
        If Me.lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then
                Exit Sub
            End If
        End If
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "P2LSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "P2LHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "P2LLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "P2LTP", Me.Top)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "P2STS", "01")
            For ss = 0 To Me.lv1.Columns.Count - 1
                ' Widths go in a P2STS subkey, one value per column index; Str puts a leading
                ' space before positive numbers, so Trim makes the names "0", "1", "2" and so on.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text + "\P2STS", Trim(Str(ss)), Me.lv1.Columns(ss).Width)
            Next
        Catch ex As Exception
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try
    End Sub

    Sub lisayaroku()
        Try
            ' The fallbacks "50" and "10" apply when the value is missing; when the key itself is
            ' missing GetValue returns Nothing, which equals "" in VB, so the next line exits.
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "P2LSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "P2LHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "P2LLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "P2LTP", "10")
            If widdd = "" Then Exit Sub
            ' A width or height under 200 restores nothing, so the 50 fallback leaves the designer
            ' size; for example a saved width of 180 is ignored.
            If (widdd * 1) < 200 Or (heiii * 1) < 200 Then
                Exit Sub
            End If
            Me.Width = (widdd * 1)
            Me.Height = (heiii * 1)
            Me.Left = (lefff * 1)
            Me.Top = (toppp * 1)
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "P2STS", "00")
            ' Column widths are applied only after lisayarkaydet has written the "01" flag; any
            ' exception in this method leaves the form as designed.
            If lsavarmi = "01" Then
                For ss = 0 To Me.lv1.Columns.Count - 1
                    Me.lv1.Columns(ss).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text + "\P2STS", Trim(Str(ss)), "10")
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Node 0 holds the groups and node 1 holds the fixed filters; their captions must match the
    ''' strings listeyukle compares against.
    ''' </summary>
    Sub filtreyukle()
        lisayaroku()
        tv1.Nodes.Clear()
        tv1.Nodes.Add("Tüm Gruplar", "Tüm Gruplar", 3)
        tv1.Nodes.Add("Diğer", "Diğer", 3)
        jsira = 1
        ' Runs before the filter nodes are added, so group nodes sit under node 0 and the filters
        ' under node 1.
        gruplaryukle()
        cnode = tv1.Nodes(1)
        cnode.Nodes.Add("ek1", "..Pasif Kartlar", 7)
        cnode.Nodes.Add("ek2", "..Sıfır Puan", 7)
        cnode.Nodes.Add("ek3", "..Durağan Kartlar (30)", 7)
        cnode.Nodes.Add("ek4", "..Puan > 1000", 7)
        cnode.Nodes.Add("ek5", "..Puan < 10", 7)
        Try
            tv1.Nodes(0).Nodes(0).EnsureVisible()
            tv1.Nodes(1).Nodes(0).EnsureVisible()
        Catch ex As Exception
        End Try
        Try
            ' Selects the first group; when there are no groups, Nodes(0) throws and the root node
            ' is selected instead.
            tv1.SelectedNode = tv1.Nodes(0).Nodes(0)
        Catch ex As Exception
            Try
                tv1.SelectedNode = tv1.Nodes(0)
            Catch ex2 As Exception
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Adds one tree node per group under node 0 (the name is also the node key) and fills cmbxgrp
    ''' with the same names, in pch_grp order.
    ''' </summary>
    Sub gruplaryukle()
        cmbxgrp.Items.Clear()
        Try
            cmd3 = New SqlClient.SqlCommand("Select pch_grp From tbl_pchgrp order by pch_grp", conS)
            dread3 = cmd3.ExecuteReader
            Do While dread3.Read
                cnode = tv1.Nodes(0)
                cnode.Nodes.Add(dread3.Item("pch_grp").ToString, dread3.Item("pch_grp").ToString, 5)
                cmbxgrp.Items.Add(dread3.Item("pch_grp").ToString)
            Loop
            Try
                cmbxgrp.SelectedIndex = 0
            Catch ex As Exception
            End Try
            dread3.Close()
            cmd3.Dispose()
        Catch ex As Exception
            ' If the query fails, the reader and command are closed; a second failure during that
            ' cleanup is shown to the user.
            Try
                dread3.Close()
                cmd3.Dispose()
            Catch ex2 As Exception
                MsgBox(ex2.ToString)
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Builds a LIKE search on the chosen column and lists matches with their stored balances.
    ''' </summary>
    Sub aramaemri()
        txtbul.Text = Trim(txtbul.Text)
        If txtbul.Text = "" Then
            xmesaj(Me.Text, "Arama Metni Kısa", False)
            Exit Sub
        End If
        AramaTerimi = "Select * From tbl_pchmst "
        If cmbara.Text = "Kısa Kod" Then
            ArananNe = " pch_kod "
        ElseIf cmbara.Text = "Ad-Ünvan" Then
            ArananNe = " pch_ad "
        ElseIf cmbara.Text = "Kart No" Then
            ArananNe = " kartno "
        ElseIf cmbara.Text = "Özel Kod-1" Then
            ArananNe = " ozelkod1 "
        ElseIf cmbara.Text = "Plaka" Then
            ArananNe = " pcplaka "
        End If

        ' Single quotes are doubled so the text stays one SQL literal: O'Neil becomes like
        ' '%O''Neil%'.
        sqlex = AramaTerimi + " where " + ArananNe + " like " + "'%" + Replace(txtbul.Text, "'", "''") + "%' order by pch_ad"
        listedoldur(True)

    End Sub

    ''' <summary>
    ''' Turns the selected tree node's caption into a query for listedoldur; a caption that is not
    ''' one of the fixed ones is treated as a group name.
    ''' </summary>
    Sub listeyukle()
        Try
            sclianahtar = tv1.SelectedNode.Text
        Catch ex As Exception
            ' With no node selected the caption is "*", which falls through to the group query as
            ' pch_grp = '*'.
            sclianahtar = "*"
        End Try
        ' "Diğer" only holds the filter nodes, so selecting it leaves the current list in place.
        If sclianahtar = "Diğer" Then
            Exit Sub
        End If
        sclianahtar = Trim(sclianahtar)
        If sclianahtar = "Tüm Gruplar" Then
            sqlex = "Select * From tbl_pchmst  order by pch_ad"
        ElseIf sclianahtar = "..Pasif Kartlar" Then
            sqlex = "Select * From tbl_pchmst where kartdurum <> 'Aktif' order by pch_ad"
        ElseIf sclianahtar = "..Sıfır Puan" Then
            sqlex = "Select * From tbl_pchmst where pcpubakiye = 0 order by pch_ad"
        ElseIf sclianahtar = "..Durağan Kartlar (30)" Then
            tarihbugun = Date.Today.ToShortDateString
            tarih1 = tarihbugun.AddDays(-30)
            ' The cutoff is 30 days before today, written with the machine's short date format and
            ' parsed by SQL Server style 103 (dd/mm/yyyy), so the two formats must agree.
            sqlex = "Select * From tbl_pchmst where sonprkfat <= convert(datetime,'" + tarih1.ToShortDateString + "',103) order by sonprkfat"
        ElseIf sclianahtar = "..Puan > 1000" Then
            sqlex = "Select * From tbl_pchmst where pcpubakiye > 1000 order by pcpubakiye"
        ElseIf sclianahtar = "..Puan < 10" Then
            sqlex = "Select * From tbl_pchmst where pcpubakiye < 10 order by pcpubakiye DESC"
        Else
            sqlex = "Select * From tbl_pchmst where pch_grp =" + "'" + Replace(sclianahtar, "'", "''") + "'" + " order by pch_ad"
        End If
        listedoldur(True)
    End Sub

    ''' <summary>
    ''' Rebuilds lv1 from sqlex; subitem 1 is pch_kod, 2 is pch_ad and 11 is the points column, the
    ''' positions read by the detail, print, balance and push actions.
    ''' </summary>
    Sub listedoldur(ByVal bakiyevar_ As Boolean)
        lv1.Items.Clear()
        lvtoplam.Items.Clear()
        ingCount = 0
        ' Setting lblilk to "1" is what lets tv1_AfterSelect reload the list on later selections.
        lblilk.Text = "1"
        lipuan = "0"
        toppubak = "0"
        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                lv1.Items.Add((dread2.Item("pch_grp").ToString), 0)
                lv1.Items.Item(ingCount).SubItems.Add((dread2.Item("pch_kod").ToString))
                lv1.Items.Item(ingCount).SubItems.Add(dread2.Item("pch_ad").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2.Item("pcplaka").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2.Item("pcilce").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2.Item("pcil").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2.Item("pcvd").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2.Item("pcvn").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2.Item("pcevtel").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2.Item("pcistel").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2.Item("pcgsm").ToString)

                ' With bakiyevar_ False, every row shows 0 points and adds nothing to the total,
                ' so btntarbak can fill in dated balances afterwards.
                If bakiyevar_ Then
                    lipuan = dread2.Item("pcpubakiye").ToString
                Else
                    lipuan = "0"
                End If
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(lipuan, "2", True))

                lv1.Items.Item(ingCount).SubItems.Add(dread2.Item("karttipi").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2.Item("kartno").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2.Item("ozelkod1").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2.Item("ozelkod2").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2.Item("prjkod").ToString)
                ' Running total kept as a string; for example "0" plus "250" stores "250".
                toppubak = ((toppubak * 1) + (lipuan * 1))
                ingCount = ingCount + 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            Try
                dread2.Close()
                cmd2.Dispose()
            Catch ex2 As Exception
            End Try
            ' On failure the list is emptied and no totals are added, so lvtoplam stays empty.
            lv1.Items.Clear()
            tlli_mesaj.Text = "Liste Yüklenemedi !"
            xmesaj(Me.Text, "Liste Yüklenemedi !", True)
            Exit Sub
        End Try
        tlli_mesaj.Text = lv1.Items.Count & " Kart Listelendi."
        toplamliekle("Kart Sayısı", lv1.Items.Count, False)
        toplamliekle("Puan Toplam", toppubak, True)
    End Sub

    ''' <summary>
    ''' Appends one label/value row to lvtoplam, with the value passed through paraformat; the card
    ''' count is passed with parami_ False and the point total with True.
    ''' </summary>
    Sub toplamliekle(ByVal ne_ As String, ByVal tutar_ As String, ByVal parami_ As Boolean)
        lvtoplam.Items.Add(ne_)
        lvtoplam.Items.Item(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub

    Private Sub tv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tv1.KeyPress
        ' Esc (character 27) closes the form, which still runs the layout save.
        If Asc(e.KeyChar) = 27 Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub lv1_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv1.ColumnClick
        ' Sorts the rows by the clicked column through SortMyListView.
        SortMyListView(lv1, e.Column, False, True)
        xmesaj(Me.Text, "Sıralama " + lv1.Columns(e.Column).Text + " Olarak Değiştirildi !", False)
    End Sub

    Private Sub lv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv1.DoubleClick
        hardokum()
    End Sub

    Private Sub lv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        If Asc(e.KeyChar) = 27 Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub tv1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv1.AfterSelect
        ' Ignores selections made before the first listedoldur run has set lblilk to "1".
        If lblilk.Text = "1" Then
            listeyukle()
        End If
    End Sub

    Private Sub btnbul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbul.Click
        aramaemri()
    End Sub

    Private Sub cmbara_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbara.KeyPress
        ' Enter moves from the field picker to the search box, where a second Enter starts the
        ' search.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            txtbul.Focus()
        End If
    End Sub

    Private Sub txtbul_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbul.GotFocus
        txtbul.BackColor = Color.LightYellow
    End Sub

    Private Sub txtbul_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbul.KeyPress
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            aramaemri()
        End If
    End Sub

    Private Sub txtbul_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbul.LostFocus
        txtbul.BackColor = Color.FromArgb(224, 224, 224)
    End Sub


    ''' <summary>
    ''' Lists the chosen group without stored balances, then fills each card's balance as of the
    ''' date in dtx and recomputes the total.
    ''' </summary>
    Private Sub btntarbak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntarbak.Click
        If cmbxgrp.Text = "" Then
            Exit Sub
        End If
        sqlex = "Select * From tbl_pchmst where pch_grp =" + "'" + Replace(cmbxgrp.Text, "'", "''") + "'" + " order by pch_ad"
        listedoldur(False)
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If
        toppubak = "0"
        For i = 0 To lv1.Items.Count - 1
            ' Looks up the card by its code in subitem 1 and writes the result over the zero in
            ' the points column (subitem 11).
            gelenbakiye = ver_pchkart_tarihbakiye(lv1.Items.Item(i).SubItems(1).Text, dtx.Value.ToShortDateString)
            toppubak = (toppubak * 1) + (gelenbakiye * 1)
            lv1.Items.Item(i).SubItems.Item(11).Text = paraformat(gelenbakiye, "2", True)
        Next
        ' listedoldur already added totals built from zero points, so they are cleared and
        ' replaced with the dated total.
        lvtoplam.Items.Clear()

        tlli_mesaj.Text = lv1.Items.Count & " Kart Listelendi."
        toplamliekle("Kart Sayısı", lv1.Items.Count, False)
        toplamliekle("Puan Toplam", toppubak, True)


    End Sub

    ''' <summary>
    ''' The toolbar button and the context menu item both open frm_pchyeni in new-card mode.
    ''' </summary>
    Private Sub btnyenich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyenich.Click
        frm_pchyeni.Show()
        frm_pchyeni.belirle_yeni()
    End Sub


    Private Sub cmmyenistok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmyenistok.Click
        frm_pchyeni.Show()
        frm_pchyeni.belirle_yeni()
    End Sub

    Private Sub btndetay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndetay.Click
        katdetay()
    End Sub

    ''' <summary>
    ''' Opens frm_pchyeni for the first selected card, passing its code, name and group.
    ''' </summary>
    Sub katdetay()
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then
            xmesaj(Me.Text, "Kart Seçiniz !", False)
            Exit Sub
        End If
        frm_pchyeni.Show()
        frm_pchyeni.belirle_kartdetay(Me.lv1.SelectedItems(0).SubItems(1).Text, Me.lv1.SelectedItems(0).SubItems(2).Text, Me.lv1.SelectedItems(0).Text)
    End Sub

    ''' <summary>
    ''' Sets the shared flag mm to 1 when a row is selected; SelectedItems(0) throws when nothing is
    ''' selected, which leaves mm at 0.
    ''' </summary>
    Sub kartsecilimi()
        Try
            kk = Me.lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub cmmkartdetay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmkartdetay.Click
        katdetay()
    End Sub

    Private Sub cmmhardok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmhardok.Click
        hardokum()
    End Sub

    ''' <summary>
    ''' Opens frm_pchdokum for the first selected card's code and name; a double-click on the list
    ''' reaches it too.
    ''' </summary>
    Sub hardokum()
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then
            xmesaj(Me.Text, "Kart Seçiniz !", False)
            Exit Sub
        End If
        frm_pchdokum.Show()
        frm_pchdokum.belirle(Me.lv1.SelectedItems(0).SubItems(1).Text, Me.lv1.SelectedItems(0).SubItems(2).Text)
    End Sub

    Private Sub lv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv1.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Widens every column by 60 pixels once; lbllivarsa then blocks repeats and makes the close
    ''' ask before saving.
    ''' </summary>
    Private Sub cmmayarvarsa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmayarvarsa.Click
        If lbllivarsa.Text = "1" Then
            Exit Sub
        End If
        For i = 0 To Me.lv1.Columns.Count - 1
            Me.lv1.Columns(i).Width = Me.lv1.Columns(i).Width + 60
        Next
        lbllivarsa.Text = "1"
    End Sub

    ''' <summary>
    ''' Exports the list through late-bound Excel automation: row 1 holds the title and form
    ''' caption, row 2 the column headers, and the data starts on row 3, so list item k goes to row
    ''' k + 2.
    ''' </summary>
    Sub aktarxls(ByVal listview As ListView)
        Dim baslik As String
        Dim i As Long
        Dim j As Integer = listview.Columns.Count
        Dim k As Integer
        Dim n As Integer
        baslik = "Petworks 6"
        i = listview.Items.Count
        Dim oXL As Object = CreateObject("Excel.Application") 'microsoft excell nesnesi olusturuluyor
        oXL.Workbooks.Add() 'Excel belgesi ekleniyor
        Dim oSheet As Object = oXL.ActiveWorkbook.Sheets(1) 'sayfanin hangisi oldugu belirleniyor
        oXL.Visible = True 'Exceli görünür hale getiriyoruz. Eğer Exceli göstermek istemiyorsak, bu degeri false yapmaliyiz
        oSheet.Cells(1, 1).Value = baslik 'Baslik ekleniyor
        oSheet.Cells(1, 2).Value = Me.Text 'Baslik ekleniyor

        For k = 1 To j 'Döngü ile sütünlara baslik ekleniyor
            oSheet.Cells(2, k).Value = listview.Columns(k - 1).Text 'Sütün basligi
        Next k

        ' Column m gets SubItems(m - 1); subitem 0 is the item text itself, so column 1 holds the
        ' group.
        For k = 1 To i
            oSheet.Cells(k + 2, 1).Value = listview.Items(k - 1).Text
            For m As Long = 1 To j
                n = m - 1
                oSheet.Cells(k + 2, m).Value = listview.Items(k - 1).SubItems(n).Text
            Next
        Next k

        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub

    Private Sub cmmexcell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmexcell.Click
        aktarxls(Me.lv1)
    End Sub

    ''' <summary>
    ''' Calls push_vproPCH with each listed card's code while MDI1's progress bar tracks the loop,
    ''' then rebuilds the list from the current tree node.
    ''' </summary>
    Private Sub bulikaduzenle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bulikaduzenle.Click
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If
        MDI1.PrgBar.Maximum = lv1.Items.Count
        For gvr = 0 To lv1.Items.Count - 1
            MDI1.PrgBar.Value = gvr
            push_vproPCH(lv1.Items.Item(gvr).SubItems(1).Text, "*")
        Next
        MDI1.PrgBar.Value = MDI1.PrgBar.Maximum
        MsgBox("İşlem Başarılı !")
        ' The reload goes through listeyukle, so a list that came from a text search comes back as
        ' the tree node's list.
        listeyukle()
    End Sub
End Class
