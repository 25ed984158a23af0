' Lists stock cards from tbl_emtstk in a list view and shows count, quantity and value totals
' beneath it. Rows can be filtered by the group tree, by the search box, or by a group plus a date
' balance. Each path builds the shared sqlex text and then calls listedoldur, which fills lv1 row
' by row and then writes the totals into lvtoplam through toplamliekle. Window size, position and
' column widths are read from a per-user registry key when the form loads (through filtreyukle)
' and written back when it closes. Menu and button handlers first confirm a selection with
' kartsecilimi, then pass the selected row's code and name (sub-items 1 and 2) to other forms.
Imports System.Data.SqlClient
Public Class frm_emtliste
    Private jsira As Integer
    ''' <summary>
    ''' Reused node reference: gruplaryukle points it at the "Tüm Gruplar" root, and filtreyukle
    ''' then points it at "Diğer" to add the fixed filters.
    ''' </summary>
    Private cnode As TreeNode
    ''' <summary>
    ''' Index of the row being filled in listedoldur. It equals the number of rows fully added, so
    ''' the error path can use it to find a half-built row.
    ''' </summary>
    Private ingCount As Integer
    Private tarih1 As Date
    Private tarihbugun As Date
    Private AramaTerimi As String
    Private ArananNe As String
    ''' <summary>
    ''' These running values are kept as strings and turned into numbers with "* 1" late-bound
    ''' conversion each time they are used.
    ''' </summary>
    Private araalistoplam As String
    Private arasatistoplam As String
    Private ev_miktar As String
    Private dep_miktar As String
    Private liAldegerTop As String
    Private liSatDegerTop As String
    Private genmiktop As String
    Private likaroran As String
    Private gelenbakiyeV As String
    Private gelenbakiyeD As String
    ''' <summary>
    ''' Saving the layout happens here, so any Yes/No question from lisayarkaydet appears while the
    ''' form closes.
    ''' </summary>
    Private Sub frm_emtliste_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        lisayarkaydet()
    End Sub
    ''' <summary>
    ''' The tree selection made at the end of filtreyukle raises AfterSelect, which loads the list
    ''' only when lblilk reads "1".
    ''' </summary>
    Private Sub frm_emtliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        filtreyukle()
        aramakrityukle()
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' These texts must match the strings that aramaemri compares against exactly, or no search
    ''' column is chosen.
    ''' </summary>
    Sub aramakrityukle()
        cmbara.Items.Clear()
        cmbara.Items.Add("Stok Adı")
        cmbara.Items.Add("Stok Kodu")
        cmbara.Items.Add("Barkod")
        cmbara.Items.Add("Özel Kod")
        cmbara.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' A question is asked only after the columns were widened through cmmayarvarsa (lbllivarsa =
    ''' "1"). Answering No skips the whole save, window size included. ETSTS is always written as
    ''' "01", so the next lisayaroku restores the column widths.
    ''' </summary>
    Sub lisayarkaydet()
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = MsgBoxResult.No Then Exit Sub
        End If
        Try
            ' All values sit under a subkey named after the user text in MDI1.lb_kullanici, so
            ' each user keeps a separate layout.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "ETLSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "ETLHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "ETLLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "ETLTP", Me.Top)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "ETSTS", "01") 'ayarlar varsayılan
            ' Str puts a leading space before non-negative numbers, so Str(3) is " 3" and Trim
            ' makes the value name "3". lisayaroku reads the widths back with the same names.
            For CC2 As Integer = 0 To lv1.Columns.Count - 1
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text & "\" & "ETSTS", Trim(Str(CC2)), lv1.Columns(CC2).Width)
            Next
        Catch ex As Exception
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try
    End Sub
    ''' <summary>
    ''' The defaults "50" and "10" keep a first run, with nothing stored, below the 200 limit, so
    ''' the designed size stays. Any exception, such as a non-numeric stored value, is swallowed and
    ''' leaves the layout as far as it got.
    ''' </summary>
    Sub lisayaroku()
        Try
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "ETLSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "ETLHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "ETLLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "ETLTP", "10")
            If widdd = "" Then Exit Sub
            ' A stored width or height under 200 skips restoring everything, column widths
            ' included.
            If widdd * 1 < 200 Or heiii * 1 < 200 Then Exit Sub
            Me.Width = widdd * 1
            Me.Height = heiii * 1
            Me.Left = lefff * 1
            Me.Top = toppp * 1
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "ETSTS", "00")
            If lsavarmi = "01" Then 'listedeki sütunlar genişletilmiş
                For var As Integer = 0 To lv1.Columns.Count - 1
                    ' Each column reads the value named by its index. A missing value falls back
                    ' to a width of 10.
                    lv1.Columns(var).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text & "\" & "ETSTS", Trim(Str(var)), "10")
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Root 0 "Tüm Gruplar" gets one child per group and root 1 "Diğer" gets five fixed filters.
    ''' The filter texts must match the comparisons in listeyukle exactly.
    ''' </summary>
    Sub filtreyukle()
        lisayaroku()
        tv1.Nodes.Clear()
        tv1.Nodes.Add("Tüm Gruplar", "Tüm Gruplar", 3)
        tv1.Nodes.Add("Diğer", "Diğer", 3)
        jsira = 1
        Call gruplaryukle()
        cnode = Me.tv1.Nodes(1)
        cnode.Nodes.Add("ek2", "..Negatif Stoklar", 7)
        cnode.Nodes.Add("ek3", "..Sıfır Bakiye", 7)
        cnode.Nodes.Add("ek7", "..Durağan Stoklar (30)", 7)
        cnode.Nodes.Add("ek1", "..Miktar > 100", 7)
        cnode.Nodes.Add("ek5", "..Miktar < 5", 7)
        Try
            ' EnsureVisible on the first child throws when a root has no children, for example
            ' when no groups exist, and that is ignored.
            tv1.Nodes(0).Nodes(0).EnsureVisible()
            tv1.Nodes(1).Nodes(0).EnsureVisible()
        Catch ex As Exception
        End Try
        Try
            ' The first group is selected when one exists. Otherwise the selection falls back to
            ' the "Tüm Gruplar" root, which lists every card.
            tv1.SelectedNode = tv1.Nodes(0).Nodes(0)
        Catch ex As Exception
            Try
                tv1.SelectedNode = tv1.Nodes(0)
            Catch ex3 As Exception

            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Groups are read in name order. Each becomes a tree child, with the group name as both key
    ''' and text, and an item in cmbxgrp for btntarbak.
    ''' </summary>
    Sub gruplaryukle()
        cmbxgrp.Items.Clear()
        Try
            cmd3 = New SqlCommand("Select emt_grp From tbl_emtgrp order by emt_grp", conS)
            dread3 = cmd3.ExecuteReader
            Do While dread3.Read
                cnode = Me.tv1.Nodes(0)
                cnode.Nodes.Add((dread3("emt_grp").ToString), (dread3("emt_grp").ToString), 5)
                cmbxgrp.Items.Add(dread3("emt_grp").ToString)
            Loop
            Try
                ' Setting SelectedIndex to 0 throws when the combo is empty, and that is ignored.
                cmbxgrp.SelectedIndex = 0
            Catch ex As Exception

            End Try
            dread3.Close()
            cmd3.Dispose()
        Catch ex As Exception
            xmesaj(Me.Text, "Gruplar Yüklenemedi !", True)
            Try
                dread3.Close()
                cmd3.Dispose()
            Catch ex2 As Exception
                MsgBox(ex2.ToString)
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' The search column comes from an exact text match on cmbara. The term is matched anywhere in
    ''' the column with % on both sides, and single quotes are doubled, so O'Neil becomes like
    ''' '%O''Neil%'.
    ''' </summary>
    Sub aramaemri()
        txtbul.Text = Trim(txtbul.Text)
        If txtbul.Text = "" Then
            xmesaj(Me.Text, "Arama Metni Kısa", False)
            Exit Sub
        End If
        AramaTerimi = "Select * From tbl_emtstk "
        If cmbara.Text = "Stok Kodu" Then
            ArananNe = " stk_kod "
        ElseIf cmbara.Text = "Stok Adı" Then
            ArananNe = " stk_ad "
        ElseIf cmbara.Text = "Barkod" Then
            ArananNe = " barkod "
        ElseIf cmbara.Text = "Özel Kod" Then
            ArananNe = " ozelkod1 "
        End If
        ' Every query built in this form excludes rows whose sbid is 999.
        sqlex = AramaTerimi & " where sbid <> 999 and " & ArananNe & " like '%" & Replace(txtbul.Text, "'", "''") & "%' order by stk_ad"
        listedoldur(True)
    End Sub
    ''' <summary>
    ''' The selected node's text chooses the query. With no selection the text becomes "*", which
    ''' falls to the group branch. Clicking the "Diğer" root returns early and leaves the current
    ''' list shown.
    ''' </summary>
    Sub listeyukle()
        Try
            sclianahtar = tv1.SelectedNode.Text
        Catch ex As Exception
            sclianahtar = "*"
        End Try
        If sclianahtar = "Diğer" Then Exit Sub
        sclianahtar = Trim(sclianahtar)
        If sclianahtar = "Tüm Gruplar" Then
            sqlex = "Select * From tbl_emtstk where sbid <> 999 order by stk_ad"
        ElseIf sclianahtar = "..Negatif Stoklar" Then
            sqlex = "Select * From tbl_emtstk where sbid <> 999 and vitrinmiktar < 0 order by vitrinmiktar"
        ElseIf sclianahtar = "..Sıfır Bakiye" Then
            sqlex = "Select * From tbl_emtstk where sbid <> 999 and vitrinmiktar = 0 order by stk_ad"
        ElseIf sclianahtar = "..Durağan Stoklar (30)" Then
            ' Assigning the short date string back to a Date gives today at midnight, and 30 days
            ' are then subtracted from it.
            tarihbugun = System.DateTime.Today.ToShortDateString()
            tarih1 = tarihbugun.AddDays(-30)
            ' Style 103 reads dd/mm/yyyy, so this relies on the current culture writing its short
            ' date in day, month, year order.
            sqlex = "Select * From tbl_emtstk where sbid <> 999 and stk_crt <= convert(datetime,'" & tarih1.ToShortDateString & "',103) order by stk_crt"
        ElseIf sclianahtar = "..Miktar > 100" Then
            sqlex = "Select * From tbl_emtstk where sbid <> 999 and vitrinmiktar >  100 order by stk_ad"
        ElseIf sclianahtar = "..Miktar < 5" Then
            sqlex = "Select * From tbl_emtstk where sbid <> 999 and vitrinmiktar <  5 order by stk_ad"
        Else
            sqlex = "Select * From tbl_emtstk where sbid <> 999 and emt_grp ='" & Replace(sclianahtar, "'", "''") & "' order by stk_ad"
        End If
        listedoldur(True)
    End Sub
    ''' <summary>
    ''' With miktarvar_ False, the quantity column and all quantity-based totals use 0. Sub-item
    ''' order is 0 group, 1 code, 2 name, 3 quantity, 4 unit, 5 aliskdv, 6 alisfiyat, 7 satisfiyat1,
    ''' 8 satisfiyat2, 9 min_miktar, 10 barkod, 11 ozelkod1, 12 prjkod, 13 stk_crt, 14–19 depo1–6.
    ''' Other handlers read these indices.
    ''' </summary>
    Sub listedoldur(ByVal miktarvar_ As Boolean)
        lv1.Items.Clear()
        lvtoplam.Items.Clear()
        ingCount = 0
        ' Setting lblilk to "1" lets tv1_AfterSelect reload the list on every later selection.
        lblilk.Text = "1"
        liAldegerTop = "0"
        liSatDegerTop = "0"
        araalistoplam = "0"
        arasatistoplam = "0"
        genmiktop = "0"
        ev_miktar = "0"
        dep_miktar = "0"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                ' These are reset for each row, so a row without a positive quantity adds 0 to the
                ' value totals.
                araalistoplam = "0"
                arasatistoplam = "0"
                lv1.Items.Add(dread2("emt_grp").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2("stk_kod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stk_ad").ToString)
                If miktarvar_ = True Then
                    ev_miktar = dread2("vitrinmiktar").ToString
                Else
                    ev_miktar = "0"
                End If
                lv1.Items(ingCount).SubItems.Add(paraformat(ev_miktar, "2", False))
                lv1.Items(ingCount).SubItems.Add(dread2("birim").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("aliskdv").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("alisfiyat").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("satisfiyat1").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("satisfiyat2").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("min_miktar").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(dread2("barkod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("ozelkod1").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("prjkod").ToString)
                ' Keeps the first 10 characters of the date text. An empty or shorter value
                ' is shown as it is.
                lv1.Items(ingCount).SubItems.Add(Strings.Left(dread2("stk_crt").ToString, 10))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("depo1").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("depo2").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("depo3").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("depo4").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("depo5").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("depo6").ToString, "3", False))
                ' dep_miktar is set only before the loop, so the row quantity here is ev_miktar.
                ' For example, quantity 4 and alisfiyat 2.5 give an araalistoplam of 10. An empty
                ' price counts as "0".
                If ev_miktar * 1 + dep_miktar * 1 > 0 Then
                    araalistoplam = (ev_miktar * 1 + dep_miktar * 1) * If(dread2("alisfiyat").ToString = "", "0", dread2("alisfiyat").ToString)
                    arasatistoplam = (ev_miktar * 1 + dep_miktar * 1) * If(dread2("satisfiyat1").ToString = "", "0", dread2("satisfiyat1").ToString)
                End If
                liAldegerTop = liAldegerTop * 1 + araalistoplam * 1
                liSatDegerTop = liSatDegerTop * 1 + arasatistoplam * 1
                ' Negative quantities still enter the quantity total, so a row at -3 lowers
                ' genmiktop by 3 even though it adds no value.
                genmiktop = genmiktop * 1 + (ev_miktar * 1 + dep_miktar * 1)
                ingCount += 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            ' A row that failed partway was added at index ingCount but not counted, so it is
            ' removed. Earlier rows stay, and the totals below are still computed from them.
            If lv1.Items.Count > ingCount Then lv1.Items.RemoveAt(ingCount)
            If dread2 IsNot Nothing Then dread2.Close()
            cmd2.Dispose()
            xmesaj(Me.Text, "Liste Yüklenemedi !", True)
        End Try
        likaroran = "0"
        ' Profit percent is 100 × sale / purchase − 100, for example purchase 200 and sale 250
        ' give 25. It is computed only when both totals are non-zero.
        If liAldegerTop * 1 <> 0 And liSatDegerTop * 1 <> 0 Then
            likaroran = 100 * liSatDegerTop / liAldegerTop * 1 - 100
        End If
        tlli_mesaj.Text = lv1.Items.Count & " Kart Listelendi."
        toplamliekle("Kart Sayısı", lv1.Items.Count, False)
        toplamliekle("Miktar Toplam", genmiktop, True)
        toplamliekle("Alış Değeri", liAldegerTop, True)
        toplamliekle("Satış Değeri", liSatDegerTop, True)
        toplamliekle("Alış/Satış Fark", liSatDegerTop * 1 - liAldegerTop * 1, True)
        toplamliekle("Kar %", likaroran, True)
    End Sub
    ''' <summary>
    ''' Appends one label row to lvtoplam with the formatted amount as its second column.
    ''' </summary>
    Sub toplamliekle(ByVal ne_ As String, ByVal tutar_ As String, ByVal parami_ As Boolean)
        lvtoplam.Items.Add(ne_)
        lvtoplam.Items(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub
    Private Sub lv1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv1.ColumnClick
        Call SortMyListView(lv1, e.Column, False, True)
        xmesaj(Me.Text, "Sıralama " & lv1.Columns(e.Column).Text & " Olarak Değiştirildi !", False)
    End Sub
    Private Sub lv1_DoubleClick(sender As Object, e As EventArgs) Handles lv1.DoubleClick
        hardokum()
    End Sub
    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then e.Handled = True : Me.Close()
    End Sub
    ''' <summary>
    ''' Requires a selected row and opens frm_stokhardok with 1, the card code and the card name.
    ''' </summary>
    Sub hardokum()
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then xmesaj(Me.Text, "Kart Seçiniz !", False) : Exit Sub
        frm_stokhardok.Show()
        Call frm_stokhardok.belirle(1, lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text)
    End Sub
    Private Sub tv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv1.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then e.Handled = True : Me.Close()
    End Sub
    Private Sub tv1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv1.AfterSelect
        If lblilk.Text = "1" Then
            Call listeyukle()
        End If
    End Sub
    Private Sub btnbul_Click(sender As Object, e As EventArgs) Handles btnbul.Click
        aramaemri()
    End Sub
    Private Sub cmbara_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbara.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True : txtbul.Focus()
    End Sub
    Private Sub txtbul_GotFocus(sender As Object, e As EventArgs) Handles txtbul.GotFocus
        txtbul.BackColor = Color.LightYellow
    End Sub
    Private Sub txtbul_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbul.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True : aramaemri()
    End Sub
    ''' <summary>
    ''' The group list is loaded with quantity 0, and column 3 of each row is then replaced by the
    ''' balance for that card code on the date in dtx. The totals in lvtoplam are computed before
    ''' this loop, so they reflect the zero quantities.
    ''' </summary>
    Private Sub btntarbak_Click(sender As Object, e As EventArgs) Handles btntarbak.Click
        If cmbxgrp.Text = "" Then Exit Sub
        sqlex = "Select * From tbl_emtstk where sbid <> 999 and emt_grp ='" & Replace(cmbxgrp.Text, "'", "''") & "' order by stk_ad"
        listedoldur(False)
        If lv1.Items.Count = 0 Then Exit Sub
        For i As Integer = 0 To lv1.Items.Count - 1
            gelenbakiyeV = ver_emtstok_V_tarihbakiye(lv1.Items(i).SubItems(1).Text, dtx.Value.ToShortDateString)
            lv1.Items(i).SubItems(3).Text = paraformat(gelenbakiyeV, "2", False)
        Next
    End Sub
    Private Sub txtbul_Click(sender As Object, e As EventArgs) Handles txtbul.Click
    End Sub
    Private Sub txtbul_LostFocus(sender As Object, e As EventArgs) Handles txtbul.LostFocus
        txtbul.BackColor = Color.FromArgb(224, 224, 224)
    End Sub
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        frm_emtyeni.Show()
        frm_emtyeni.belirle_yeni()
    End Sub
    Private Sub btndetay_Click(sender As Object, e As EventArgs) Handles btndetay.Click
        katdetay()
    End Sub
    ''' <summary>
    ''' Requires a selected row and opens frm_emtyeni on that card's code and name.
    ''' </summary>
    Sub katdetay()
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then xmesaj(Me.Text, "Kart Seçiniz !", False) : Exit Sub
        frm_emtyeni.Show()
        frm_emtyeni.belirle_kartdetay(lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text)
    End Sub
    ''' <summary>
    ''' SelectedItems(0) throws when nothing is selected, so mm ends at 1 only when a row is
    ''' selected. Callers reset mm to 0 first and test it afterwards.
    ''' </summary>
    Sub kartsecilimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub cmmyenistok_Click(sender As Object, e As EventArgs) Handles cmmyenistok.Click
        frm_emtyeni.Show()
        frm_emtyeni.belirle_yeni()
    End Sub
    Private Sub cmmkartdetay_Click(sender As Object, e As EventArgs) Handles cmmkartdetay.Click
        katdetay()
    End Sub
    Private Sub cmmhardok_Click(sender As Object, e As EventArgs) Handles cmmhardok.Click
        hardokum()
    End Sub
    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Widens every column by 60 only once. lbllivarsa = "1" blocks a repeat and makes the
    ''' close-time save ask first.
    ''' </summary>
    Private Sub cmmayarvarsa_Click(sender As Object, e As EventArgs) Handles cmmayarvarsa.Click
        If lbllivarsa.Text = "1" Then Exit Sub
        For t As Integer = 0 To lv1.Columns.Count - 1
            lv1.Columns(t).Width = lv1.Columns(t).Width + 60
        Next
        lbllivarsa.Text = "1"
    End Sub
    Private Sub cmmexcell_Click(sender As Object, e As EventArgs) Handles cmmexcell.Click
        aktarxls(lv1)
    End Sub
    ''' <summary>
    ''' Drives Excel through late-bound automation. Row 1 holds a fixed label and the form title,
    ''' row 2 the column headers, and data starts at row 3. Excel is 1-based while the list view is
    ''' 0-based, so cell (B + 2, A) takes SubItems(A − 1). For example, list row 0, column 3 goes to
    ''' cell (3, 3) from SubItems(2).
    ''' </summary>
    Sub aktarxls(ByVal listview As ListView)
        Dim dosadi As String = "Contoso Petworks 6"
        Dim satirsayisi As Long
        satirsayisi = listview.Items.Count
        Dim stunsayisi As Integer
        Dim excelst As Object
        stunsayisi = listview.Columns.Count
        excelst = CreateObject("Excel.Application")
        excelst.Workbooks.Add()
        With excelst.ActiveWorkbook.Sheets(1)
            ' Excel is made visible before filling, so the cells appear while they are written.
            excelst.Visible = True
            .Cells(1, 1).Value = dosadi
            .Cells(1, 2).Value = Me.Text
            For A As Integer = 1 To stunsayisi
                .Cells(2, A).Value = listview.Columns(A - 1).Text
            Next
            For B As Integer = 1 To satirsayisi
                ' The inner loop at A = 1 writes SubItems(0), which is the same item text, into
                ' this cell again.
                .Cells(B + 2, 1).Value = listview.Items(B - 1).Text
                Dim A As Long
                For A = 1 To stunsayisi
                    Dim sutun As Integer = A - 1
                    .Cells(B + 2, A).Value = listview.Items(B - 1).SubItems(sutun).Text
                Next A
            Next B
        End With
        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub
    Private Sub cmmsthrfis_Click(sender As Object, e As EventArgs) Handles cmmsthrfis.Click
        frm_stokhrkfis.Show()
        frm_stokhrkfis.set_yeni()
    End Sub
    Private Sub cmmbarkfidegis_Click(sender As Object, e As EventArgs) Handles cmmbarkfidegis.Click
        frm_emtbarkFiyat.Show()
        frm_emtbarkFiyat.xyeniset()
    End Sub
    Private Sub cmmfdegis_Click(sender As Object, e As EventArgs) Handles cmmfdegis.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then xmesaj(Me.Text, "Kart Seçiniz !", False) : Exit Sub
        frm_stokfidegis.Show()
        ' Arguments after "EMT" are code, name, group, satisfiyat1 (7), satisfiyat2 (8), alisfiyat
        ' (6) and aliskdv (5), taken from the column order set in listedoldur.
        frm_stokfidegis.belirle("EMT", lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(7).Text, lv1.SelectedItems(0).SubItems(8).Text, lv1.SelectedItems(0).SubItems(6).Text, lv1.SelectedItems(0).SubItems(5).Text)
    End Sub
    ''' <summary>
    ''' Calls push_emtkart for every listed card code with "*" and the numeric value of
    ''' MDI1.lb_sube. The progress bar maximum is the row count, and its value runs from 0 to count
    ''' − 1.
    ''' </summary>
    Private Sub cmbukaduzenle_Click(sender As Object, e As EventArgs) Handles cmbukaduzenle.Click
        If lv1.Items.Count = 0 Then Exit Sub
        MDI1.PrgBar.Maximum = lv1.Items.Count
        For il As Integer = 0 To lv1.Items.Count - 1
            MDI1.PrgBar.Value = il
            push_emtkart(lv1.Items(il).SubItems(1).Text, "*", MDI1.lb_sube.Text * 1)
        Next
        xmesaj(Me.Text, "Kayıt Düzenleme Başarılı !", False)
    End Sub
    Private Sub cmmseckamalanal_Click(sender As Object, e As EventArgs) Handles cmmseckamalanal.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then xmesaj(Me.Text, "Kart Seçiniz !", False) : Exit Sub
        frm_akrmalanaliz.Show()
        ' Requires a selected row and passes its code and name to frm_akrmalanaliz.
        frm_akrmalanaliz.belirle2(lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text)
    End Sub
End Class
