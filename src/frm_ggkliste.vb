''' <summary>
''' Lists the cards of table tbl_ggmst for the current branch in lv1 and lets the user open, edit,
''' print or export them. The tree tv1, the search box and the dated-balance button each build the
''' shared SQL text sqlex, and arananmetin when a parameter is needed, and then call listedoldur.
''' listedoldur runs that SQL on conS, fills lv1 and writes the card count and balance total into
''' lvtoplam. On load, filtreyukle restores the saved window and column layout from the registry and
''' builds the tree; on close, lisayarkaydet writes the layout back. Commands on a selected row pass
''' its group, code and name to other forms.
''' </summary>
Public Class frm_ggkliste
    Dim jsira As Integer
    ''' <summary>
    ''' Node that child nodes are currently added to; filtreyukle and gruplaryukle both reassign it.
    ''' </summary>
    Dim cnode As TreeNode
    ''' <summary>
    ''' Index of the lv1 row being filled in listedoldur, reset to 0 for each fill and converted
    ''' with CInt on each use.
    ''' </summary>
    Dim ingCount As Decimal
    Dim tarih1, tarihbugun As DateTime
    Dim AramaTerimi As String
    Dim ArananNe As String
    ''' <summary>
    ''' Running balance total kept as a string and summed through late-bound numeric conversion;
    ''' btntarbak keeps adding to it after listedoldur returns.
    ''' </summary>
    Dim ggbaktop As String
    Dim libakiye As String
    Dim gelenbakiye As String
    Dim arananmetin As String
    Private Sub frm_ggkliste_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        lisayarkaydet()
    End Sub
    ''' <summary>
    ''' filtreyukle runs first because it restores the layout before the tree and group combo are
    ''' built.
    ''' </summary>
    Private Sub frm_ggkliste_Load(sender As Object, e As EventArgs) Handles Me.Load
        filtreyukle()
        aramakrityukle()
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Item texts must match the literal strings that aramaemri compares against; index 0 makes
    ''' card name the default search field.
    ''' </summary>
    Sub aramakrityukle()
        cmbara.Items.Clear()
        cmbara.Items.Add("Kart Adı")
        cmbara.Items.Add("Kısa Kod")
        cmbara.Items.Add("Proje Kodu")
        cmbara.Items.Add("Özel Kod")
        cmbara.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' When the user has widened the columns (lbllivarsa "1"), answering No skips the whole save.
    ''' Values go under a per-user key named after MDI1.lb_kullanici. "GGSTS" = "01" marks that
    ''' column widths exist, and each width is stored in the GGSTS subkey under its column index;
    ''' Trim strips the leading space that Str adds to positive numbers. Any failure only shows a
    ''' message.
    ''' </summary>
    Sub lisayarkaydet()
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then Exit Sub
        End If
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "GGLSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "GGLHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "GGLLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "GGLTP", Me.Top)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "GGSTS", "01")
            For xx As Integer = 0 To lv1.Columns.Count - 1
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text & "\GGSTS", Trim(Str(xx)), lv1.Columns(xx).Width)
            Next
        Catch ex As Exception
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try
    End Sub
    ''' <summary>
    ''' Each read falls back to a default when the value is missing. Because the width and height
    ''' defaults are 50, a user with no saved layout hits the under-200 check and keeps the designer
    ''' size; column widths are then skipped as well. Any exception is swallowed, so a bad value can
    ''' leave the layout only partly applied.
    ''' </summary>
    Sub lisayaroku()
        Try
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "GGLSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "GGLHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "GGLLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "GGLTP", "10")
            If widdd = "" Then Exit Sub
            If widdd * 1 < 200 Or heiii * 1 < 200 Then Exit Sub
            Me.Width = widdd * 1
            Me.Height = heiii * 1
            Me.Left = lefff * 1
            Me.Top = toppp * 1
            ' Column widths are applied only when lisayarkaydet has written the "01" marker.
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "GGSTS", "00")
            If lsavarmi = "01" Then
                For xx As Integer = 0 To lv1.Columns.Count - 1
                    lv1.Columns(xx).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text & "\GGSTS", Trim(Str(xx)), "10")
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Root 0 holds the group nodes and root 1 ("Diğer") holds the filter nodes. listeyukle matches
    ''' on node Text, not on the ek keys, so filter texts must stay identical to the strings tested
    ''' there.
    ''' </summary>
    Sub filtreyukle()
        lisayaroku()
        tv1.Nodes.Clear()
        tv1.Nodes.Add("Tüm Gruplar", "Tüm Gruplar", 3)
        tv1.Nodes.Add("Diğer", "Diğer", 3)
        jsira = 1
        gruplaryukle()
        cnode = tv1.Nodes(1)
        cnode.Nodes.Add("ek2", "..Negatif Bakiye", 7)
        cnode.Nodes.Add("ek3", "..Sıfır Bakiye", 7)
        cnode.Nodes.Add("ek7", "..Durağan Kartlar (30)", 7)
        cnode.Nodes.Add("ek1", "..Bakiye > 5000", 7)
        cnode.Nodes.Add("ek5", "..Bakiye < 100", 7)
        cnode.Nodes.Add("ek6", "..Pasif Kartlar", 7)
        ' EnsureVisible expands each parent so both branches show open; the Try covers an empty
        ' root.
        Try
            tv1.Nodes(0).Nodes(0).EnsureVisible()
            tv1.Nodes(1).Nodes(0).EnsureVisible()
        Catch ex As Exception
        End Try
        ' Selects the first group node, falling back to the root if there is none. This only
        ' causes a listing once lblilk reads "1".
        Try
            tv1.SelectedNode = tv1.Nodes(0).Nodes(0)
        Catch ex As Exception
            Try
                tv1.SelectedNode = tv1.Nodes(0)
            Catch ex2 As Exception
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' The same names go into the tree and into cmbxgrp in the same order. listeyukle uses the node
    ''' text, and btntarbak the combo text, as the gg_grp value, so they must match the stored group
    ''' names.
    ''' </summary>
    Sub gruplaryukle()
        cmbxgrp.Items.Clear()
        cnode = tv1.Nodes(0)
        cnode.Nodes.Add("Gelir", "Gelir", 5)
        cnode.Nodes.Add("Gider", "Gider", 5)
        cnode.Nodes.Add("Vade Farkı", "Vade Farkı", 5)
        cnode.Nodes.Add("Fatura Masraf", "Fatura Masraf", 5)
        cnode.Nodes.Add("Demirbaş", "Demirbaş", 5)
        cnode.Nodes.Add("Açılış Kayıtları", "Açılış Kayıtları", 5)
        cnode.Nodes.Add("Araçlar", "Araçlar", 5)
        cmbxgrp.Items.Add("Gelir")
        cmbxgrp.Items.Add("Gider")
        cmbxgrp.Items.Add("Vade Farkı")
        cmbxgrp.Items.Add("Fatura Masraf")
        cmbxgrp.Items.Add("Demirbaş")
        cmbxgrp.Items.Add("Açılış Kayıtları")
        cmbxgrp.Items.Add("Araçlar")
        cmbxgrp.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds a LIKE search on the field chosen in cmbara. Unlike the tree queries, it does not
    ''' filter on gdrm, so passive cards are found too.
    ''' </summary>
    Sub aramaemri()
        txtbul.Text = Trim(txtbul.Text)
        If txtbul.Text = "" Then
            xmesaj(Me.Text, "Arama Metni Kısa", False)
            Exit Sub
        End If
        AramaTerimi = "Select * From tbl_ggmst "
        ' Each match jumps to Es, skipping the remaining comparisons.
        If cmbara.Text = "Kısa Kod" Then ArananNe = " gg_kod " : GoTo Es
        If cmbara.Text = "Kart Adı" Then ArananNe = " gg_ad " : GoTo Es
        If cmbara.Text = "Proje Kodu" Then ArananNe = " prjkod " : GoTo Es
        If cmbara.Text = "Özel Kod" Then ArananNe = " ozelkod1 " : GoTo Es
' Wrapping in % makes a substring match, e.g. "abc" becomes "%abc%". The text goes in as a
' parameter rather than into the SQL string.
Es:     arananmetin = "%" & txtbul.Text & "%"
        ' The branch id passes through numeric conversion and CInt, so only a number enters the
        ' SQL text.
        sqlex = AramaTerimi & " where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and " & ArananNe & " like @aranan order by gg_ad"
        listedoldur(True)
    End Sub
    ''' <summary>
    ''' Turns the selected node's text into a query. With no selection the text becomes "*", which
    ''' falls through to the group query with gg_grp = '*'. "Diğer" itself lists nothing. Every
    ''' filter except passive cards requires gdrm = 0; passive cards use gdrm = 1. Any other text is
    ''' treated as a group name.
    ''' </summary>
    Sub listeyukle()
        Try
            sclianahtar = tv1.SelectedNode.Text
        Catch ex As Exception
            sclianahtar = "*"
        End Try
        If sclianahtar = "Diğer" Then Exit Sub
        sclianahtar = Trim(sclianahtar)
        If sclianahtar = "Tüm Gruplar" Then sqlex = "Select * From tbl_ggmst where gdrm = 0 AND sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by gg_ad" : GoTo es
        If sclianahtar = "..Negatif Bakiye" Then sqlex = "Select * From tbl_ggmst where gdrm = 0 AND sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and ggbakiye < 0 order by ggbakiye" : GoTo es
        If sclianahtar = "..Pasif Kartlar" Then sqlex = "Select * From tbl_ggmst where gdrm = 1 AND sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by ggbakiye" : GoTo es
        If sclianahtar = "..Sıfır Bakiye" Then sqlex = "Select * From tbl_ggmst where gdrm = 0 AND sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and ggbakiye = 0 order by gg_ad" : GoTo es
        ' The cutoff is 30 days before today, e.g. 15 March gives 13 February. The date is written
        ' with ToShortDateString and parsed by SQL Server style 103 (dd/mm/yyyy), so it depends on
        ' the short date format being day/month/year.
        If sclianahtar = "..Durağan Kartlar (30)" Then
            tarihbugun = Date.Today.ToShortDateString
            tarih1 = tarihbugun.AddDays(-30)
            sqlex = "Select * From tbl_ggmst where gdrm = 0 AND sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and sonislemtar <= convert(datetime,'" & tarih1.ToShortDateString & "',103) order by sonislemtar"
            GoTo es
        End If
        If sclianahtar = "..Bakiye > 5000" Then sqlex = "Select * From tbl_ggmst where gdrm = 0 AND sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and ggbakiye >  5000 order by ggbakiye" : GoTo es
        If sclianahtar = "..Bakiye < 100" Then sqlex = "Select * From tbl_ggmst where gdrm = 0 AND sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and ggbakiye <  100 order by ggbakiye desc" : GoTo es
        ' Reached by group nodes; the node text is placed between quotes in the SQL.
        sqlex = "Select * From tbl_ggmst where gdrm = 0 AND sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and gg_grp ='" & sclianahtar & "' order by gg_ad"
es:     listedoldur(True)
    End Sub

    ''' <summary>
    ''' Subitem order sets the column indices other methods use: 1 code, 2 name, 9 balance, 10 last
    ''' transaction, 11 project code. Rows are addressed by ingCount, which relies on each row being
    ''' appended at the end. If the query fails midway, rows already added stay, and the count and
    ''' total cover only them. Setting lblilk to "1" lets tree selections trigger listings.
    ''' </summary>
    Sub listedoldur(bakiyevar_ As Boolean)
        lv1.Items.Clear()
        lvtoplam.Items.Clear()
        ingCount = 0
        lblilk.Text = "1"
        ggbaktop = "0"
        libakiye = "0"
        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            ' Bound before clearing, so a later query without @aranan never receives a stale
            ' value.
            If arananmetin IsNot Nothing Then cmd2.Parameters.AddWithValue("@aranan", arananmetin)
            arananmetin = Nothing
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                lv1.Items.Add(dread2("gg_grp").ToString, 0)                                                                                                          'grup 
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("gg_kod").ToString)                                                                                    'kısa kod
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("gg_ad").ToString)                                                                                     'kart adı
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("ozelkod1").ToString)                                                                                  'özel kod1
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("ozelkod2").ToString)                                                                                  'özel kod2
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("vadefarkyzd").ToString, "2", False))                                                        'vade farkı
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("kdvyzde").ToString, "2", False))                                                           'kdv
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("birimfiyat").ToString, "2", True))                                                           'birimfiyat
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("uyarilimit").ToString, "2", True))                                                          'uyarı limit
                ' With bakiyevar_ False every row shows a zero balance and the total stays "0".
                ' btntarbak then fills the per-row balances and the balance total.
                If bakiyevar_ = True Then
                    libakiye = dread2("ggbakiye").ToString
                    If libakiye = "" Then libakiye = "0"
                Else
                    libakiye = "0"
                End If
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(libakiye, "2", True))                                                                               'bakiye
                ' Only the first 10 characters of sonislemtar are shown; an empty value stays empty.
                lv1.Items(CInt(ingCount)).SubItems.Add(Strings.Left(dread2("sonislemtar").ToString, 10))                                                               'son islem
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("prjkod").ToString)                                                                                     'project kodu 
                ' For example, balances 100 and -40 leave ggbaktop at 60.
                ggbaktop = ggbaktop * 1 + libakiye * 1
                ingCount = ingCount + 1
            Loop
            dread2.Close() : cmd2.Dispose()
        Catch ex As Exception : dread2.Close() : cmd2.Dispose()
        End Try
        tlli_mesaj.Text = lv1.Items.Count & " Kart Listelendi."
        ' These rows are always index 0 (count) and index 1 (total); btntarbak overwrites row 1.
        toplamliekle("Kart Sayısı", lv1.Items.Count, False)
        toplamliekle("Bakiye Toplam", ggbaktop, True)
    End Sub
    ''' <summary>
    ''' Appends one label row to lvtoplam with the amount formatted by paraformat.
    ''' </summary>
    Sub toplamliekle(ne_ As String, tutar_ As String, parami_ As Boolean)
        lvtoplam.Items.Add(ne_)
        lvtoplam.Items(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub

    ''' <summary>
    ''' Does nothing until the first listedoldur has set lblilk to "1".
    ''' </summary>
    Private Sub tv1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv1.AfterSelect
        If lblilk.Text = "1" Then listeyukle()
    End Sub
    Private Sub tv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv1.KeyPress
        ' Esc (character 27) closes the form; lv1 handles it the same way.
        If e.KeyChar = Chr(27) Then e.Handled = True : Me.Close()
    End Sub
    Private Sub lv1_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles lv1.ColumnClick
        SortMyListView(lv1, e.Column, False, True)
        xmesaj(Me.Text, "Sıralama " & lv1.Columns(e.Column).Text & " Olarak Değiştirildi !", False)
    End Sub
    Private Sub lv1_DoubleClick(sender As Object, e As EventArgs) Handles lv1.DoubleClick
        hardokum()
    End Sub
    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = Chr(27) Then e.Handled = True : Me.Close()
    End Sub
    Private Sub btnbul_Click(sender As Object, e As EventArgs) Handles btnbul.Click
        aramaemri()
    End Sub
    Private Sub cmbara_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbara.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtbul.Focus()
    End Sub
    Private Sub txtbul_Click(sender As Object, e As EventArgs) Handles txtbul.Click
    End Sub
    Private Sub txtbul_GotFocus(sender As Object, e As EventArgs) Handles txtbul.GotFocus
        txtbul.BackColor = Color.LightYellow
    End Sub
    Private Sub txtbul_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbul.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : aramaemri()
    End Sub
    ''' <summary>
    ''' Lists every card in the chosen group with zero balances, then asks ver_ggkart_tarihbakiye
    ''' for each card's balance at the dtx date using the card code in column 1. Each result goes
    ''' into column 9 and into the running total, which then replaces total row 1. This works
    ''' because listedoldur(False) left ggbaktop at "0".
    ''' </summary>
    Private Sub btntarbak_Click(sender As Object, e As EventArgs) Handles btntarbak.Click
        If cmbxgrp.Text = "" Then Exit Sub
        arananmetin = cmbxgrp.Text
        sqlex = "Select * From tbl_ggmst where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and gg_grp = @aranan order by gg_ad"
        listedoldur(False)
        If lv1.Items.Count = 0 Then Exit Sub
        For xx As Integer = 0 To lv1.Items.Count - 1
            ' Like the search, this group query has no gdrm filter, so passive cards get a dated
            ' balance as well.
            gelenbakiye = ver_ggkart_tarihbakiye(lv1.Items(xx).SubItems(1).Text, dtx.Value.ToShortDateString)
            lv1.Items(xx).SubItems(9).Text = paraformat(gelenbakiye, "2", True)
            ggbaktop = ggbaktop * 1 + gelenbakiye * 1
        Next
        lvtoplam.Items(1).SubItems(1).Text = paraformat(ggbaktop, "2", True)
    End Sub
    Private Sub txtbul_LostFocus(sender As Object, e As EventArgs) Handles txtbul.LostFocus
        txtbul.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    End Sub
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        ' The form is shown first, then switched into new-card mode.
        frm_ggkyeni.Show()
        frm_ggkyeni.belirle_yeni()
    End Sub
    Private Sub cmmyenistok_Click(sender As Object, e As EventArgs) Handles cmmyenistok.Click
        frm_ggkyeni.Show()
        frm_ggkyeni.belirle_yeni()
    End Sub
    Private Sub cmmkartdetay_Click(sender As Object, e As EventArgs) Handles cmmkartdetay.Click
        katdetay()
    End Sub
    Private Sub btnkartdetay_Click(sender As Object, e As EventArgs) Handles btnkartdetay.Click
        katdetay()
    End Sub

    ''' <summary>
    ''' Needs a selected row; passes its group, code and name to the card form.
    ''' </summary>
    Sub katdetay()
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then
            xmesaj(Me.Text, "Kart Seçiniz !", False)
            Exit Sub
        End If
        frm_ggkyeni.Show()
        frm_ggkyeni.belirle_kartdetay(lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text)
    End Sub

    ''' <summary>
    ''' Sets the shared flag mm to 1 when a row is selected; with none, SelectedItems(0) throws and
    ''' mm becomes 0. kk receives the row's group text.
    ''' </summary>
    Sub kartsecilimi()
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

    ''' <summary>
    ''' Same selection check as katdetay, then opens the statement form with code and name;
    ''' double-clicking a row leads here too.
    ''' </summary>
    Sub hardokum()
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then
            xmesaj(Me.Text, "Kart Seçiniz !", False)
            Exit Sub
        End If
        frm_ggprhardokum.Show()
        frm_ggprhardokum.belirle(0, lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text)
    End Sub

    ''' <summary>
    ''' Widens every column by 60 pixels once. The "1" flag blocks repeats and makes closing ask
    ''' before saving the layout.
    ''' </summary>
    Private Sub cmmayarvarsa_Click(sender As Object, e As EventArgs) Handles cmmayarvarsa.Click
        If lbllivarsa.Text = "1" Then Exit Sub
        For i As Integer = 0 To lv1.Columns.Count - 1
            lv1.Columns(i).Width = lv1.Columns(i).Width + 60
        Next
        lbllivarsa.Text = "1"
    End Sub
    Private Sub cmmexcell_Click(sender As Object, e As EventArgs) Handles cmmexcell.Click
        aktarxls(lv1)
    End Sub

    ''' <summary>
    ''' Drives Excel through late-bound COM automation. Row 1 holds a title and the form caption,
    ''' row 2 the column headers, and list item 0 lands on row 3. Excel column j receives
    ''' SubItems(j-1), and SubItems(0) is the item text, so column 1 gets the same value written
    ''' twice.
    ''' </summary>
    Sub aktarxls(ByVal listview As System.Windows.Forms.ListView)
        Dim Baslik As String = "Nova Petworks 6"
        Dim satirsayisi As Long = listview.Items.Count
        Dim kolonsayisi As Integer = listview.Columns.Count
        Dim i As Integer
        Dim j As Long
        Dim a As Integer
        Dim appXLS As Object = CreateObject("Excel.Application")
        appXLS.Workbooks.Add()
        Dim Excel_Sayfa As Object = appXLS.ActiveWorkbook.Sheets(1)
        appXLS.Visible = True
        Excel_Sayfa.Cells(1, 1).Value = Baslik
        Excel_Sayfa.Cells(1, 2).Value = Me.Text

        For i = 1 To kolonsayisi Step 1
            Excel_Sayfa.Cells(2, i).Value = listview.Columns(i - 1).Text
        Next

        For i = 1 To satirsayisi
            Excel_Sayfa.Cells(i + 2, 1).Value = listview.Items(i - 1).Text
            For j = 1 To kolonsayisi
                a = j - 1
                Excel_Sayfa.Cells(i + 2, j).Value = listview.Items(i - 1).SubItems(a).Text
            Next
        Next
        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub

    ''' <summary>
    ''' Calls push_ggkart with "*" for the card code of every row, scrolling each into view, then
    ''' reloads from the tree selection. A search result is therefore replaced by the selected
    ''' node's list.
    ''' </summary>
    Private Sub cmbukaduzenle_Click(sender As Object, e As EventArgs) Handles cmbukaduzenle.Click
        If lv1.Items.Count = 0 Then Exit Sub
        For rr As Integer = 0 To lv1.Items.Count - 1
            lv1.Items(rr).EnsureVisible()
            push_ggkart(lv1.Items(rr).SubItems(1).Text, "*")
        Next
        MsgBox("Düzenleme Başarılı !")
        listeyukle()
        Exit Sub
    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged

    End Sub
End Class
