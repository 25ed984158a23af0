' Shows a searchable list of personnel cards and keeps each user's window layout in the registry.
' On load the form restores its size, position and column widths, then builds a tree of personnel
' groups read from tbl_prsgrp plus fixed filter nodes under "Diğer". Selecting a node, running a
' search or asking for balances at a date puts a query into the shared sqlex string, and
' listedoldur runs it to fill lv1 and the totals list lvtoplam. Tree selection only reloads the
' list once lblilk reads "1", which listedoldur sets. Closing the form writes the layout back.
Imports System.Drawing.Printing
Imports System.Data
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports C1.Win.C1Report
Imports InposExt.Net

Public Class frm_prsliste
    Dim jsira As Integer
    Dim cnode As TreeNode
    ''' <summary>
    ''' Index of the row being filled; it matches lv1's item index only because listedoldur clears
    ''' lv1 and resets this to 0 first.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' tarih1 is the cutoff for the stale-card filter, 30 days before tarihbugun.
    ''' </summary>
    Dim tarih1, tarihbugun As Date
    Dim AramaTerimi, ArananNe As String
    ''' <summary>
    ''' Balances are held as strings and turned into numbers with "* 1" when summed.
    ''' </summary>
    Dim liprsbak, topprsbak, gelenbakiye As String
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Call xmesaj(Me.Text, "Kapatıldı.", 0)
        Me.Close()
    End Sub
    Private Sub frm_prsliste_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call lisayarkaydet()
    End Sub
    Private Sub frm_prsliste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call filtreyukle()
        Call aramakrityukle()
    End Sub
    Sub aramakrityukle()
        cmbara.Items.Clear()
        cmbara.Items.Add("Personel Adı")
        cmbara.Items.Add("Kısa Kod")
        cmbara.Items.Add("Otomasyon Kodu")
        cmbara.Items.Add("Özel Kod")
        cmbara.SelectedIndex = 0
    End Sub
    Sub lisayarkaydet()
        ' lbllivarsa becomes "1" only after cmmayarvarsa widens the columns; answering No skips
        ' the whole save, window geometry included.
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", MsgBoxStyle.YesNo + vbQuestion, "Onay")
            If ans = vbNo Then Exit Sub
        End If
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "PSSSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "PSSHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "PSSLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "PSSTP", Me.Top)
            ' The "01" marker tells lisayaroku that per-column widths were stored and may be read
            ' back.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "PSSTS", "01")
            For j = 0 To lv1.Columns.Count - 1
                ' Widths go in a PSSTS subkey, one value per column index; Str puts a leading
                ' space before non-negative numbers, so Trim gives names like "0", "1", "2".
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text & "\PSSTS", Trim(Str(j)), lv1.Columns(j).Width)
            Next
        Catch ex As Exception
            Call xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", 1)
        End Try
    End Sub
    Sub lisayaroku()
        Try
            ' Missing values come back as the defaults; if the key itself is absent GetValue
            ' returns Nothing, which VB treats as equal to "" in the check below.
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "PSSSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "PSSHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "PSSLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "PSSTP", "10")
            If widdd = "" Then Exit Sub
            ' The defaults of 50 fail this check, so a user with no saved layout keeps the
            ' designer size; a stored width of 180 also skips all restoring, column widths
            ' included.
            If ((widdd * 1) < 200) Or (heiii * 1) < 200 Then Exit Sub
            Me.Width = widdd * 1
            Me.Height = heiii * 1
            Me.Left = lefff * 1
            Me.Top = toppp * 1
            ' Column widths are restored only when the "01" marker is present; a missing width
            ' value falls back to 10.
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "PSSTS", "00")
            If lsavarmi = "01" Then
                For j = 0 To lv1.Columns.Count - 1
                    lv1.Columns(j).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text & "\PSSTS", Trim(Str(j)), "10")
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    Sub filtreyukle()
        ' The layout is restored before the tree and list are built.
        Call lisayaroku()
        tv1.Nodes.Clear()
        tv1.Nodes.Add("Tüm Gruplar", "Tüm Gruplar", 3)
        tv1.Nodes.Add("Diğer", "Diğer", 3)
        jsira = 1
        Call gruplaryukle()
        ' Groups sit under node 0, "Tüm Gruplar"; node 1, "Diğer", only holds these four fixed
        ' filters, whose texts listeyukle matches exactly.
        cnode = tv1.Nodes(1)
        cnode.Nodes.Add("ek1", "..Borçlu Personeller", 7)
        cnode.Nodes.Add("ek2", "..Alacaklı Personeller", 7)
        cnode.Nodes.Add("ek3", "..Durağan Kartlar (30)", 7)
        cnode.Nodes.Add("ek4", "..İşten Ayrılanlar", 7)
        Try
            ' EnsureVisible expands the parent nodes; it throws when there are no groups, so it is
            ' wrapped in a Try.
            tv1.Nodes(0).Nodes(0).EnsureVisible()
            tv1.Nodes(1).Nodes(0).EnsureVisible()
        Catch ex As Exception
        End Try
        Try
            ' Selecting a node raises AfterSelect; with no groups the selection falls back to the
            ' "Tüm Gruplar" root.
            tv1.SelectedNode = tv1.Nodes(0).Nodes(0)
        Catch ex As Exception
            Try
                tv1.SelectedNode = tv1.Nodes(0)
            Catch eex As Exception

            End Try
        End Try
    End Sub
    Sub gruplaryukle()
        cmbxgrp.Items.Clear()
        Try
            ' Each group name is both key and text of a child under "Tüm Gruplar" and an entry in
            ' cmbxgrp, which btntarbak reads.
            cmd3 = New SqlCommand("Select prs_grp From tbl_prsgrp order by prs_grp", conS)
            dread3 = cmd3.ExecuteReader()
            While dread3.Read
                cnode = tv1.Nodes(0)
                cnode.Nodes.Add(dread3.Item("prs_grp").ToString, dread3.Item("prs_grp").ToString, 5)
                cmbxgrp.Items.Add(dread3.Item("prs_grp").ToString)
            End While
            Try
                cmbxgrp.SelectedIndex = 0
            Catch ex As Exception

            End Try
            ' The reader must be closed before the connection runs another command such as
            ' listedoldur's.
            dread3.Close() : cmd3.Dispose()
        Catch ex As Exception
            ' On failure it still tries to close the reader; the message box shows only when
            ' closing fails as well.
            Try
                dread3.Close() : cmd3.Dispose()
            Catch ex2 As Exception
                MsgBox(ex2.ToString)
            End Try
        End Try
    End Sub
    Sub aramaemri()
        txtbul.Text = Trim(txtbul.Text)
        ' The text is trimmed first, so a box holding only spaces is rejected too.
        If txtbul.Text = "" Then
            Call xmesaj(Me.Text, "Arama Metni Kısa", 0)
            Exit Sub
        End If
        AramaTerimi = "Select * From tbl_prsmst "
        If cmbara.Text = "Kısa Kod" Then
            ArananNe = " prs_kod "
        ElseIf cmbara.Text = "Personel Adı" Then
            ArananNe = " prs_ad "
        ElseIf cmbara.Text = "Otomasyon Kodu" Then
            ArananNe = " prs_otokod "
        ElseIf cmbara.Text = "Özel Kod" Then
            ArananNe = " ozelkod1 "
        End If
        ' Quotes are doubled for the SQL literal, so O'Neil becomes like '%O''Neil%'; unlike the
        ' tree filters, this search also returns passive cards.
        sqlex = AramaTerimi + " where sbid <> 999 and " + ArananNe + " like '%" + txtbul.Text.Replace("'", "''") + "%' order by prs_ad"
        Call listedoldur(1)
    End Sub
    Sub listeyukle()
        Try
            ' With no node selected the key becomes "*" and falls through to the group branch.
            sclianahtar = tv1.SelectedNode.Text
        Catch ex As Exception
            sclianahtar = "*"
        End Try
        ' "Diğer" is only a container, so selecting it leaves the current list in place.
        If sclianahtar = "Diğer" Then Exit Sub
        sclianahtar = Trim(sclianahtar)
        If sclianahtar = "Tüm Gruplar" Then
            sqlex = "Select * From tbl_prsmst where durum ='Aktif' and sbid <> 999 order by prs_ad"
        ElseIf sclianahtar = "..Borçlu Personeller" Then
            sqlex = "Select * From tbl_prsmst where durum ='Aktif' and sbid <> 999 and prsbakiye > 0 order by prsbakiye"
        ElseIf sclianahtar = "..Alacaklı Personeller" Then
            sqlex = "Select * From tbl_prsmst where durum ='Aktif' and sbid <> 999 and prsbakiye <  0 order by prsbakiye DESC"
        ElseIf sclianahtar = "..İşten Ayrılanlar" Then
            sqlex = "Select * From tbl_prsmst where sbid <> 999 and durum ='Pasif' order by prs_ad"
        ElseIf sclianahtar = "..Durağan Kartlar (30)" Then
            ' The cutoff is written with ToShortDateString and parsed by SQL style 103 as
            ' day/month/year, so it relies on a day-first short date format on the machine.
            tarihbugun = System.DateTime.Today.ToShortDateString
            tarih1 = tarihbugun.AddDays(-30)
            sqlex = "Select * From tbl_prsmst where durum ='Aktif' and sbid <> 999 and sonislemtar <= convert(datetime,'" & tarih1.ToShortDateString & "',103) order by sonislemtar"
        Else
            ' Any other node text is taken as a group name from tbl_prsgrp.
            sqlex = "Select * From tbl_prsmst where durum ='Aktif' and sbid <> 999 and prs_grp ='" + sclianahtar.Replace("'", "''") + "' order by prs_ad"
        End If
        Call listedoldur(1)
    End Sub
    ''' <summary>
    ''' With bakiyevar False the balance column shows 0 and the total stays 0; btntarbak relies on
    ''' this and fills the column itself.
    ''' </summary>
    Sub listedoldur(ByVal bakiyevar As Boolean)
        lv1.Items.Clear()
        lvtoplam.Items.Clear()
        ingCount = 0
        ' Setting lblilk to "1" lets tv1_AfterSelect reload the list from now on.
        lblilk.Text = "1"
        liprsbak = "0" : topprsbak = "0"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            dread2 = cmd2.ExecuteReader()
            While dread2.Read
                ' Column layout: item text is the group, SubItems(1) the code, (3) the name, (7)
                ' the balance; katdetay, hardokum, btntarbak and cmbukaduzenle read these
                ' positions.
                lv1.Items.Add(dread2.Item("prs_grp").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("prs_kod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("prs_otokod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("prs_ad").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("ozelkod1").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("ozelkod2").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("netmaas").ToString, "2", 0))
                If bakiyevar = True Then
                    liprsbak = dread2.Item("prsbakiye").ToString
                Else
                    liprsbak = "0"
                End If
                lv1.Items(ingCount).SubItems.Add(paraformat(liprsbak, "2", 0))
                ' Keeps the first 10 characters, the date part; an empty value stays empty.
                lv1.Items(ingCount).SubItems.Add(Strings.Left(dread2.Item("sonislemtar").ToString, 10))
                lv1.Items(ingCount).SubItems.Add(dread2.Item("gsm").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("durum").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("prjkod").ToString)
                ' Running total kept as a string, for example "0" then rows of 100 and -40 give
                ' 60.
                topprsbak = (topprsbak * 1) + (liprsbak * 1)
                ingCount = ingCount + 1
            End While
            ' If reading fails partway, the rows already added stay and the totals below still
            ' cover them.
            dread2.Close() : cmd2.Dispose()
        Catch ex As Exception
            dread2.Close() : cmd2.Dispose()
        End Try
        tlli_mesaj.Text = lv1.Items.Count & " Kart Listelendi."
        ' The count is passed with parami False so it is formatted as a plain number, not money.
        Call toplamliekle("Kart Sayısı", (lv1.Items.Count), 0)
        Call toplamliekle("Bakiye Toplam", topprsbak, 1)
    End Sub
    ''' <summary>
    ''' Adds one label row to lvtoplam with its amount formatted in the second column.
    ''' </summary>
    Sub toplamliekle(ByVal ne_ As String, ByVal tutar_ As String, ByVal parami_ As Boolean)
        lvtoplam.Items.Add(ne_)
        lvtoplam.Items(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub
    Private Sub tv1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv1.AfterSelect
        If lblilk.Text <> "1" Then Exit Sub
        Call listeyukle()
    End Sub
    Private Sub tv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tv1.KeyPress
        ' Esc (character 27) closes the form from the tree; lv1 does the same.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub lv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv1.ColumnClick
        SortMyListView(lv1, e.Column, False, True)
        Call xmesaj(Me.Text, "Sıralama " & lv1.Columns(e.Column).Text & " Olarak Değiştirildi !", 0)
    End Sub
    Private Sub lv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv1.DoubleClick
        Call hardokum()
    End Sub
    Private Sub lv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub btnbul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbul.Click
        Call aramaemri()
    End Sub
    Private Sub cmbara_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbara.KeyPress
        ' Enter in the criterion box moves to the search text instead of being typed.
        If e.KeyChar = Chr(13) Then
            e.Handled = True ' Do not process char
            txtbul.Focus()
        End If
    End Sub
    Private Sub txtbul_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbul.GotFocus
        txtbul.BackColor = Color.LightYellow
    End Sub
    Private Sub txtbul_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbul.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True ' Do not process char
            Call aramaemri()
        End If
    End Sub
    Private Sub txtbul_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbul.LostFocus
        txtbul.BackColor = Color.FromArgb(224, 224, 224)
    End Sub
    Private Sub btntarbak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntarbak.Click
        If cmbxgrp.Text = "" Then Exit Sub
        ' Lists every card of the chosen group whatever its durum, with zero balances, so the
        ' column can be refilled below.
        sqlex = "Select * From tbl_prsmst where sbid <> 999 and prs_grp ='" + cmbxgrp.Text.Replace("'", "''") + "' order by prs_ad"
        Call listedoldur(0)
        If lv1.Items.Count = 0 Then Exit Sub
        topprsbak = "0"
        For j = 0 To lv1.Items.Count - 1
            ' For each card code the balance at the dtx date replaces column 7, and the total is
            ' rebuilt from these values.
            gelenbakiye = ver_prsmst_tarihbakiye(lv1.Items(j).SubItems(1).Text, dtx.Value.ToShortDateString)
            topprsbak = (topprsbak * 1) + (gelenbakiye * 1)
            lv1.Items(j).SubItems(7).Text = paraformat(gelenbakiye, "2", 1)
        Next
        ' The totals listedoldur added are cleared and replaced with the date-based ones.
        lvtoplam.Items.Clear()
        tlli_mesaj.Text = lv1.Items.Count & " Kart Listelendi."
        Call toplamliekle("Kart Sayısı", (lv1.Items.Count), 0)
        Call toplamliekle("Bakiye Toplam", topprsbak, 1)
    End Sub
    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        frm_prsyeni.Show()
        ' The form is shown first and then set up for a new card.
        frm_prsyeni.belirle_yeni()
    End Sub
    Private Sub cmmyenipers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmyenipers.Click
        frm_prsyeni.Show()
        frm_prsyeni.belirle_yeni()
    End Sub
    Private Sub cmmkartdetay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmkartdetay.Click
        Call katdetay()
    End Sub
    Sub katdetay()
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        ' kartsecilimi sets mm to 1 only when an item is selected.
        Call kartsecilimi()
        If mm = 0 Then
            Call xmesaj(Me.Text, "Kart Seçiniz !", 0)
            Exit Sub
        End If
        frm_prsyeni.Show()
        ' Passes the selected card's group, code and name to the detail form.
        frm_prsyeni.belirle_kartdetay(lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(3).Text)
    End Sub
    Sub kartsecilimi()
        Try
            ' Reading SelectedItems(0) throws when nothing is selected, which the Catch turns into
            ' mm = 0.
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Call katdetay()
    End Sub
    Private Sub cmmhardok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmhardok.Click
        Call hardokum()
    End Sub
    Sub hardokum()
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        Call kartsecilimi()
        If mm = 0 Then
            Call xmesaj(Me.Text, "Kart Seçiniz !", 0)
            Exit Sub
        End If
        frm_ggprhardokum.Show()
        ' Opens the movements form for the selected card's code and name, with 1 as first
        ' argument.
        frm_ggprhardokum.belirle(1, lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(3).Text)
    End Sub
    Private Sub cmmayarvarsa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmayarvarsa.Click
        ' Widening runs once, each column growing by 60 (100 becomes 160), and the flag makes
        ' closing ask before saving.
        If lbllivarsa.Text = "1" Then Exit Sub
        For j = 0 To lv1.Columns.Count - 1
            lv1.Columns(j).Width = lv1.Columns(j).Width + 60
        Next
        lbllivarsa.Text = "1"
    End Sub
    Private Sub cmmexcell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmexcell.Click
        Call aktarxls(lv1)
    End Sub
    Sub aktarxls(ByVal listview As ListView)
        Dim secili_satirsayisi As Long
        Dim Ustbilgi As String
        Dim XApp, XSheet As Object
        ' Row 1 holds this header and the form title, row 2 the column headers, and data starts at
        ' row 3.
        Ustbilgi = "Vetra Petworks 6"
        secili_satirsayisi = listview.Items.Count
        Dim kolonsayisi As Integer
        Dim kolon_sayisi As Integer
        kolon_sayisi = listview.Columns.Count
        Dim r As Integer
        ' Excel is driven by late-bound COM and made visible before the cells are filled.
        XApp = CreateObject("Excel.Application")
        XApp.Workbooks.Add()
        XSheet = XApp.ActiveWorkbook.Sheets(1)
        XApp.Visible = True
        XSheet.Cells(1, 1).Value = Ustbilgi
        XSheet.Cells(1, 2).Value = Me.Text
        For kolonsayisi = 1 To kolon_sayisi
            XSheet.Cells(2, kolonsayisi).Value = listview.Columns(kolonsayisi - 1).Text
        Next
        For r = 1 To secili_satirsayisi
            XSheet.Cells(r + 2, 1).Value = listview.Items(r - 1).Text
            For z As Long = 1 To kolon_sayisi
                Dim t As Integer = z - 1
                ' SubItems index t = z - 1 maps to sheet column z; SubItems(0) is the item text,
                ' so column 1 gets the group again.
                XSheet.Cells(r + 2, z).Value = listview.Items(r - 1).SubItems(t).Text
            Next
        Next
        Call xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", 1)
    End Sub

    Private Sub cmbukaduzenle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmbukaduzenle.Click
        If lv1.Items.Count = 0 Then Exit Sub
        For j = 0 To lv1.Items.Count - 1
            lv1.Items(j).EnsureVisible()
            ' Each card, by its code in SubItems(1), goes to push_prskart with "*"; EnsureVisible
            ' scrolls the list along as it runs.
            Call push_prskart(lv1.Items(j).SubItems(1).Text, "*")
        Next
        MsgBox("Düzenleme Başarılı !")
        ' The reload uses the tree selection, so a list produced by a search is replaced by the
        ' selected node's list.
        Call listeyukle()
    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged
    End Sub
End Class
