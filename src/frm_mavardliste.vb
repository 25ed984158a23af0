' Lists a branch's cash-register shifts from tbl_mrkkasa and shows per-column totals and averages
' beneath them. On load, saved window and column layout is restored and a filter tree is built
' (months plus six top-10 rankings), then listeyukle turns the selected node and the open/closed
' radio choice into SQL in the shared sqlex, and listedoldur runs it and fills both lists.
' aramaemri is a second route that writes a text-search query into sqlex and calls the same
' listedoldur. The detail, new-shift and delete commands all read the selected row's subitems by
' fixed index, so they depend on the column order listedoldur writes.
Imports System.Data.SqlClient
Imports C1.Win.C1Report


Public Class frm_mavardliste
    Dim jsira As Integer
    ''' <summary>
    ''' Reused cursor: filtreyukle points it first at the month root, then at the "Diğer" root,
    ''' before adding children.
    ''' </summary>
    Dim cnode As TreeNode
    ''' <summary>
    ''' Index of the row being filled in listedoldur; because the list is cleared first, it always
    ''' equals the index of the item just added.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' Fixed SELECT prefix; ArananNe holds the column name chosen from cmbara for the LIKE clause.
    ''' </summary>
    Dim AramaTerimi As String
    Dim ArananNe As String
    Dim secilay As String
    ''' <summary>
    ''' Running totals kept as strings; each row adds to them through late-bound numeric coercion,
    ''' and they are reset to "0" on every refill.
    ''' </summary>
    Dim topnakitsatis As String
    Dim topkktsatis As String
    Dim topchveresiye As String
    Dim topprsveresiye As String
    Dim topiade As String
    Dim topnakitodeme As String
    Dim topgelir As String
    Dim topgider As String
    Dim topacikfazla As String
    Dim topteslimat As String

    Private Sub frm_mavardliste_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every close path, including Esc and btnkapat, so the layout prompt and save
        ' happen however the form is closed.
        lisayarkaydet()
    End Sub

    Private Sub frm_mavardliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Order matters: filtreyukle restores layout and selects the current month, and only the
        ' explicit listeyukle call afterwards performs the first query.
        filtreyukle()
        aramakrityukle()
        listeyukle()
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    Sub aramakrityukle()
        ' The three captions must match the strings aramaemri compares against, character for
        ' character.
        cmbara.Items.Clear()
        cmbara.Items.Add("Vardiya No")
        cmbara.Items.Add("Kasa Adı")
        cmbara.Items.Add("Personel")
        cmbara.SelectedIndex = 0
    End Sub
    Public Sub lisayarkaydet()
        ' lbllivarsa becomes "1" only through cmmayarvarsa; in that case answering No skips the
        ' whole save, including window size and position.
        If Me.lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
            If ans = vbNo Then Exit Sub
        End If

        Try
            ' Values are stored per user name, under a key built from MDI1.lb_kullanici, so each
            ' login keeps its own layout.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "MVVLSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "MVVLHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "MVVLLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "MVVLTP", Me.Top)
            ' The "01" marker tells lisayaroku that column widths were saved and may be applied.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "MVVSTS", "01")
            For i = 0 To Me.lv1.Columns.Count - 1
                ' Column widths go into a subkey, one value per column named by its index; Str
                ' puts a leading space before non-negative numbers, so Trim gives names like "0",
                ' "1".
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text & "\MVVSTS", Trim(Str(i)), Me.lv1.Columns(i).Width)
            Next
        Catch ex As Exception
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try


    End Sub
    Public Sub lisayaroku()
        Try
            ' Defaults are used when the value is absent; "50" is below the 200 threshold, so on
            ' first run the form keeps its designer size.
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "MVVLSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "MVVLHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "MVVLLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "MVVLTP", "10")
            If widdd = "" Then Exit Sub
            ' Saved sizes under 200 in either dimension are ignored, and position is then not
            ' restored either.
            If widdd * 1 < 200 Or heiii * 1 < 200 Then Exit Sub
            Me.Width = widdd * 1
            Me.Height = heiii * 1
            Me.Left = lefff * 1
            Me.Top = toppp * 1
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "MVVSTS", "00")
            ' Column widths are applied only when lisayarkaydet has written the "01" marker;
            ' otherwise the designer widths stay.
            If lsavarmi = "01" Then
                For i = 0 To Me.lv1.Columns.Count - 1
                    Me.lv1.Columns(i).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text & "\MVVSTS", Trim(Str(i)), "10")
                Next
            End If

        Catch ex As Exception

        End Try
    End Sub
    Public Sub filtreyukle()
        ' Layout is restored before the tree is built, so the current-month selection below fires
        ' AfterSelect on an already sized form.
        lisayaroku()
        tv1.Nodes.Clear()
        tv1.Nodes.Add("Tüm Dönemler", "Tüm Dönemler", 3)
        tv1.Nodes.Add("Diğer", "Diğer", 3)

        cnode = tv1.Nodes(0)

        ' The order of these twelve children is significant: listeyukle derives the month number
        ' from the node's Index, so Ocak at index 0 means month 01.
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
            ' Month minus one gives the child index, e.g. month 3 selects index 2, "Mart"; if that
            ' fails, the "Tüm Dönemler" root is selected instead.
            tv1.SelectedNode = tv1.Nodes(0).Nodes(CInt(Date.Today.Month.ToString * 1 - 1))
        Catch ex As Exception
            Try
                tv1.SelectedNode = tv1.Nodes(0)
            Catch ex2 As Exception

            End Try
        End Try

        cnode = tv1.Nodes(1)
        ' These node captions are matched literally in listeyukle; changing a caption here without
        ' changing it there sends the selection to the month branch.
        cnode.Nodes.Add("ek1", "..Max.Nakit Satış (10)", 7)
        cnode.Nodes.Add("ek2", "..Min.Nakit Satış (10)", 7)
        cnode.Nodes.Add("ek3", "..Max.Veresiye (10)", 7)
        cnode.Nodes.Add("ek4", "..Min.Veresiye (10)", 7)
        cnode.Nodes.Add("ek5", "..Max.Teslimat (10)", 7)
        cnode.Nodes.Add("ek6", "..Min.Teslimat (10)", 7)
        Try
            tv1.Nodes(0).Nodes(0).EnsureVisible()
            tv1.Nodes(1).Nodes(0).EnsureVisible()
        Catch ex As Exception

        End Try


    End Sub
    Public Sub aramaemri()
        txtbul.Text = Trim(txtbul.Text)
        ' Whitespace-only input is trimmed to empty and rejected before any query is built.
        If txtbul.Text = "" Then xmesaj(Me.Text, "Arama Metni Kısa", False) : Exit Sub
        AramaTerimi = "Select * From tbl_mrkkasa "
        If cmbara.Text = "Vardiya No" Then
            ArananNe = " mvrno "
        ElseIf cmbara.Text = "Kasa Adı" Then
            ArananNe = " mvrkasa "
        ElseIf cmbara.Text = "Personel" Then
            ArananNe = " prsad "
        End If
        ' The search filters only by branch and the chosen column; it ignores the tree node and
        ' the Tümü/Açık/Kapalı radios. Single quotes are doubled so the text stays within the
        ' string literal.
        sqlex = AramaTerimi & " where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and " & ArananNe & " like '%" & txtbul.Text.Replace("'", "''") & "%' order by actrh"
        listedoldur()
    End Sub
    Public Sub listeyukle()

        Try
            ' With no selected node, the key falls back to "*", which matches none of the named
            ' cases below.
            sclianahtar = (tv1.SelectedNode.Text)
        Catch ex As Exception
            sclianahtar = "*"
        End Try
        ' The "Diğer" parent itself has no query, so the list keeps whatever was shown before.
        If sclianahtar = "Diğer" Then Exit Sub
        sclianahtar = Trim(sclianahtar)
        ' Each radio choice produces the same seven query shapes; rdAcik adds durum starting with
        ' 'A' and rdKapali adds 'K', while rdTum adds no status condition.
        If rdTum.Checked = True Then
            If sclianahtar = "Tüm Dönemler" Then
                sqlex = "Select * From tbl_mrkkasa where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by actrh"
            ElseIf sclianahtar = "..Max.Nakit Satış (10)" Then
                ' The Max/Min nodes take the ten highest (DESC) or lowest (ascending) rows by one
                ' amount column, across all periods of the branch.
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by nakitsatis DESC"

            ElseIf sclianahtar = "..Min.Nakit Satış (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by nakitsatis"

            ElseIf sclianahtar = "..Max.Veresiye (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by chveresiye DESC"

            ElseIf sclianahtar = "..Min.Veresiye (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by chveresiye"

            ElseIf sclianahtar = "..Max.Teslimat (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by teslimat DESC"
            ElseIf sclianahtar = "..Min.Teslimat (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by teslimat "
            Else
                ' Only month nodes reach here; Index plus one is zero-padded to two characters,
                ' e.g. Ağustos at index 7 becomes "8" and then "08", compared with ksadonem.
                secilay = (tv1.SelectedNode.Index.ToString * 1 + 1)
                If Len(secilay) < 2 Then secilay = "0" & secilay
                sqlex = "Select * From tbl_mrkkasa where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and ksadonem ='" & secilay & "' order by actrh"
            End If
        ElseIf rdAcik.Checked = True Then
            If sclianahtar = "Tüm Dönemler" Then
                sqlex = "Select * From tbl_mrkkasa where left(durum,1)='A' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by actrh"
            ElseIf sclianahtar = "..Max.Nakit Satış (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where left(durum,1)='A' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by nakitsatis DESC"
            ElseIf sclianahtar = "..Min.Nakit Satış (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where left(durum,1)='A' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by nakitsatis"

            ElseIf sclianahtar = "..Max.Veresiye (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where left(durum,1)='A' and  sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by chveresiye DESC"

            ElseIf sclianahtar = "..Min.Veresiye (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where left(durum,1)='A' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by chveresiye"

            ElseIf sclianahtar = "..Max.Teslimat (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where left(durum,1)='A' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by teslimat DESC"
            ElseIf sclianahtar = "..Min.Teslimat (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where left(durum,1)='A' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by teslimat "
            Else
                secilay = (tv1.SelectedNode.Index.ToString * 1 + 1)
                If Len(secilay) < 2 Then secilay = "0" & secilay
                sqlex = "Select * From tbl_mrkkasa where left(durum,1)='A' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and ksadonem ='" & secilay & "' order by actrh"
            End If
        ElseIf rdKapali.Checked = True Then
            If sclianahtar = "Tüm Dönemler" Then
                sqlex = "Select * From tbl_mrkkasa where left(durum,1)='K' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by actrh"
            ElseIf sclianahtar = "..Max.Nakit Satış (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where left(durum,1)='K' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by nakitsatis DESC"

            ElseIf sclianahtar = "..Min.Nakit Satış (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where left(durum,1)='K' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by nakitsatis"

            ElseIf sclianahtar = "..Max.Veresiye (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where left(durum,1)='K' and  sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by chveresiye DESC"

            ElseIf sclianahtar = "..Min.Veresiye (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where left(durum,1)='K' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by chveresiye"

            ElseIf sclianahtar = "..Max.Teslimat (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where left(durum,1)='K' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by teslimat DESC"
            ElseIf sclianahtar = "..Min.Teslimat (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_mrkkasa where left(durum,1)='K' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by teslimat "
            Else
                secilay = (tv1.SelectedNode.Index.ToString * 1 + 1)
                If Len(secilay) < 2 Then secilay = "0" & secilay
                sqlex = "Select * From tbl_mrkkasa where left(durum,1)='K' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and ksadonem ='" & secilay & "' order by actrh"
            End If

        End If
        ' Every branch has assigned sqlex by this point, so the fill uses the query just built
        ' rather than a previous search.
        listedoldur()
    End Sub
    Public Sub listedoldur()
        lv1.Items.Clear()
        lvtoplam.Items.Clear()
        ingCount = 0
        ' Setting this to "1" arms the AfterSelect and radio handlers, so later user changes
        ' reload the list.
        lblilk.Text = "1"
        topnakitsatis = "0"
        topkktsatis = "0"
        topchveresiye = "0"
        topprsveresiye = "0"
        topiade = "0"
        topnakitodeme = "0"
        topgelir = "0"
        topgider = "0"
        topacikfazla = "0"
        topteslimat = "0"
        Try

            ' Uses the shared conS connection and the module-level cmd2 and dread2; the reader is
            ' closed on both the success and error paths so the connection can run the next
            ' command.
            cmd2 = New SqlCommand(sqlex, conS)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read()
                ' The item text is mvrksaid, the key passed to the delete routine. Subitem indexes
                ' follow the order added here: 1 mvrno, 2 mvrkasa, 4 prsad, 23 durum, which
                ' vdetayac and cmmsecvrdsil rely on.
                lv1.Items.Add(dread2("mvrksaid").ToString, 0)
                lv1.Items.Item(ingCount).SubItems.Add(dread2("mvrno").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2("mvrkasa").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2("prskod").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2("prsad").ToString)
                ' Keeps the first 16 characters of the culture-formatted date and time, which
                ' drops the seconds.
                lv1.Items.Item(ingCount).SubItems.Add(dread2("actrh").ToString.Substring(0, 16))
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2("devirbpara").ToString, "2", True))
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2("nakitsatis").ToString, "2", True))
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2("possatis").ToString, "2", True))
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2("chveresiye").ToString, "2", True))
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2("phveresiye").ToString, "2", True))
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2("iade").ToString, "2", True))
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2("nkttahsilat").ToString, "2", True))
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2("postahsilat").ToString, "2", True))
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2("nktodeme").ToString, "2", True))
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2("gelir").ToString, "2", True))
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2("gider").ToString, "2", True))
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2("devredenbpra").ToString, "2", True))
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2("acikfazla").ToString, "2", True))
                lv1.Items.Item(ingCount).SubItems.Add(dread2("afkrstur").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2("afkrskod").ToString)
                lv1.Items.Item(ingCount).SubItems.Add(dread2("kaptrh").ToString.Substring(0, 16))
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2("teslimat").ToString, "2", True))
                lv1.Items.Item(ingCount).SubItems.Add(dread2("durum").ToString)
                ' Totals add the raw column values, not the formatted text shown in the row, so
                ' formatting does not affect the sums.
                topnakitsatis = topnakitsatis * 1 + dread2("nakitsatis").ToString * 1
                topkktsatis = topkktsatis * 1 + dread2("possatis").ToString * 1
                topchveresiye = topchveresiye * 1 + dread2("chveresiye").ToString * 1
                topprsveresiye = topprsveresiye * 1 + dread2("phveresiye").ToString * 1
                topiade = topiade * 1 + dread2("iade").ToString * 1
                topnakitodeme = topnakitodeme * 1 + dread2("nktodeme").ToString * 1
                topgelir = topgelir * 1 + dread2("gelir").ToString * 1
                topgider = topgider * 1 + dread2("gider").ToString * 1
                topacikfazla = topacikfazla * 1 + dread2("acikfazla").ToString * 1
                topteslimat = topteslimat * 1 + dread2("teslimat").ToString * 1
                ' Rows whose durum starts with "A" are coloured pink; every other status keeps the
                ' default background.
                If dread2("durum").ToString.Substring(0, 1) = "A" Then lv1.Items.Item(ingCount).BackColor = Color.LightPink
                ingCount += 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            If dread2 IsNot Nothing Then dread2.Close()
            If cmd2 IsNot Nothing Then cmd2.Dispose()
            ' After an error the rows and totals read so far stay in place, and the summary below
            ' is still built from them.
            xmesaj(Me.Text, "Liste Tam Yüklenemedi ! " & ex.Message, True)
        End Try

        tlli_mesaj.Text = lv1.Items.Count & " Vardiya Listelendi."
        ' The count row is passed with parami_ False, so paraformat receives the flag telling it
        ' this is not a money amount.
        toplamliekle("Vrd.Sayısı", lv1.Items.Count, False)
        toplamliekle("Nakit Satış", topnakitsatis, True)
        toplamliekle("KKT Satış", topkktsatis, True)
        toplamliekle("C/H Veresiye", topchveresiye, True)
        toplamliekle("PRS Veresiye", topprsveresiye, True)
        toplamliekle("İade", topiade, True)
        toplamliekle("Nakit Ödeme", topnakitodeme, True)
        toplamliekle("Gelir", topgelir, True)
        toplamliekle("Gider", topgider, True)
        toplamliekle("Teslimat", topteslimat, True)
        toplamliekle("Açık/Fazla", topacikfazla, True)
        ' Average sale is (cash + card + account credit + staff credit − returns) per listed
        ' shift, e.g. 100+50+20+10−30 = 150 over 2 shifts gives 75.
        toplamliekle("Ort.Satış", (topnakitsatis * 1 + topkktsatis * 1 + topchveresiye * 1 + topprsveresiye * 1 - topiade * 1) / lv1.Items.Count, True)
        toplamliekle("Ortalama A/F.", topacikfazla * 1 / lv1.Items.Count, True)
    End Sub
    Public Sub toplamliekle(ByVal ne_ As String, ByVal tutar_ As String, ByVal parami_ As Boolean)
        ' Each call appends a label row and puts the formatted amount in its first subitem, so the
        ' summary keeps call order.
        lvtoplam.Items.Add(ne_)
        lvtoplam.Items(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub
    Private Sub tv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv1.KeyPress
        ' Esc (character 27) is marked handled before closing, so the key is not processed
        ' further.
        If e.KeyChar = Chr(27) Then e.Handled = True : Me.Close()
    End Sub

    Private Sub lv1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv1.ColumnClick
        SortMyListView(lv1, e.Column, False, True)
        ' The message names the clicked column's header text.
        xmesaj(Me.Text, "Sıralama " & lv1.Columns(e.Column).Text & " Olarak Değiştirildi !", False)
    End Sub

    Private Sub lv1_DoubleClick(sender As Object, e As EventArgs) Handles lv1.DoubleClick
        vdetayac()
    End Sub

    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = Chr(27) Then e.Handled = True : Me.Close()
    End Sub

    Private Sub tv1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv1.AfterSelect
        ' Reloads only once lblilk is "1", and only listedoldur sets it (Load ends by listing). Until
        ' then, selections made while filtreyukle builds the tree run no query.
        If Me.lblilk.Text = "1" Then listeyukle()

    End Sub

    Private Sub rdTum_CheckedChanged(sender As Object, e As EventArgs) Handles rdTum.CheckedChanged
        ' CheckedChanged fires when a button becomes checked and also when it becomes unchecked,
        ' so moving the choice away from this button also reloads.
        If Me.lblilk.Text = "1" Then listeyukle()
    End Sub

    Private Sub rdAcik_CheckedChanged(sender As Object, e As EventArgs) Handles rdAcik.CheckedChanged
        If Me.lblilk.Text = "1" Then listeyukle()
    End Sub

    Private Sub btnbul_Click(sender As Object, e As EventArgs) Handles btnbul.Click
        aramaemri()
    End Sub

    Private Sub cmbara_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbara.KeyPress
        ' Enter in the criterion box moves to the search text instead of searching.
        If e.KeyChar = Chr(13) Then e.Handled = True : txtbul.Focus()
    End Sub

    Private Sub txtbul_GotFocus(sender As Object, e As EventArgs) Handles txtbul.GotFocus
        txtbul.BackColor = Color.LightYellow
    End Sub

    Private Sub txtbul_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbul.KeyPress
        ' Enter starts the same search as btnbul.
        If e.KeyChar = Chr(13) Then e.Handled = True : aramaemri()
    End Sub

    Private Sub txtbul_LostFocus(sender As Object, e As EventArgs) Handles txtbul.LostFocus
        txtbul.BackColor = Color.FromArgb(224, 224, 224)
    End Sub

    Private Sub cmmayarvarsa_Click(sender As Object, e As EventArgs) Handles cmmayarvarsa.Click
        ' Widening is one-shot: once the flag is "1", further clicks do nothing until the form is
        ' reopened.
        If lbllivarsa.Text = "1" Then Exit Sub
        For i = 0 To Me.lv1.Columns.Count - 1
            ' Every column grows by 60 pixels; the flag set next makes closing ask before these
            ' widths are saved.
            Me.lv1.Columns(i).Width = Me.lv1.Columns(i).Width + 60
        Next
        lbllivarsa.Text = "1"
    End Sub

    Private Sub cmmexcell_Click(sender As Object, e As EventArgs) Handles cmmexcell.Click
        aktarxls(lv1)
    End Sub
    Sub aktarxls(listview As ListView)
        Dim intkolonsay As Integer
        Dim i As Integer
        Dim ks As Long
        Dim yeniyol As String
        Dim k As Long
        Dim istno As Integer
        Dim taa As String
        taa = "Contoso Petworks 6"
        'Basliklari okuyoruz
        ks = listview.Items.Count

        intkolonsay = listview.Columns.Count
        'Excele Aktar Gönder

        Dim excel, worksheet As Object
        ' Excel is driven by late binding through COM, so every member call below is resolved at
        ' run time.
        excel = CreateObject("Excel.Application")
        excel.Workbooks.Add()
        worksheet = excel.ActiveWorkbook.Sheets(1)
        ' The workbook is made visible before filling, so the user sees cells appear as they are
        ' written.
        excel.Visible = True
        ' Row 1 holds a fixed title and the form caption, row 2 the column headers, and data
        ' starts at row 3; e.g. five items fill rows 3 to 7.
        worksheet.Cells(1, 1).Value = taa
        worksheet.Cells(1, 2).Value = Me.Text
        For i = 1 To intkolonsay
            worksheet.Cells(2, i).Value = listview.Columns(i - 1).Text
        Next
        For i = 1 To ks
            worksheet.Cells(i + 2, 1).Value = listview.Items(i - 1).Text
            For k = 1 To intkolonsay
                istno = k - 1
                ' SubItems(0) is the item's own text, so column 1 receives the same value that was
                ' written just above it.
                worksheet.Cells(i + 2, k).Value = listview.Items(i - 1).SubItems(istno).Text
            Next
        Next

        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub

    Private Sub cmmyenivrd_Click(sender As Object, e As EventArgs) Handles cmmyenivrd.Click
        ac_yenivrd()
    End Sub

    Private Sub btnyenivardiya_Click(sender As Object, e As EventArgs) Handles btnyenivardiya.Click
        ac_yenivrd()
    End Sub
    Sub ac_yenivrd()
        ' Show comes first so the form exists and is on screen before yeni is called on it.
        frm_mavaryeni.Show()
        frm_mavaryeni.yeni()
    End Sub

    Private Sub cmmkartdetay_Click(sender As Object, e As EventArgs) Handles cmmkartdetay.Click
        vdetayac()
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        vdetayac()
    End Sub
    Sub vdetayac()
        If lv1.Items.Count = 0 Then Exit Sub
        ' mm is reset here and set to 1 by vrdsecildimi only when a row is selected.
        mm = 0
        vrdsecildimi()
        If mm = 0 Then
            xmesaj(Me.Text, "Vardiya Seçiniz..", False)
            Exit Sub
        End If

        frm_mavardislem.Show()
        ' Passes mvrno, prsad and mvrkasa (subitems 1, 4 and 2) to the detail form, in that
        ' argument order.
        frm_mavardislem.belirle(lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(4).Text, lv1.SelectedItems(0).SubItems(2).Text)
    End Sub
    Sub vrdsecildimi()
        Try
            ' SelectedItems(0) throws when nothing is selected; the catch turns that into mm = 0.
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub cmmsecvrdsil_Click(sender As Object, e As EventArgs) Handles cmmsecvrdsil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        vrdsecildimi()
        If mm = 0 Then
            xmesaj(Me.Text, "Vardiya Seçiniz..", True)
            Exit Sub
        End If
        ' Subitem 23 is durum; a shift whose status starts with "K" is refused before any password
        ' is asked.
        If lv1.SelectedItems(0).SubItems(23).Text.Substring(0, 1) = "K" Then
            MsgBox("Kapalı Vardiya Silinemez !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Dialog1.ShowDialog() = DialogResult.OK Then
            ' A cancelled dialog leaves an empty string, which is then compared with
            ' MDI1.lblyetsifre like any entered text.
            strnumber = CStr(Dialog1.txtsifre.Text)
        Else
            strnumber = ""
        End If

        ' The dialog is disposed only after its text has been read.
        Dialog1.Dispose()
        If strnumber <> MDI1.lblyetsifre.Text Then MsgBox("Geçersiz Yetki Şifresi !", MsgBoxStyle.Exclamation) : Exit Sub

        ans = MsgBox("Seçili Vardiya ve Detay Bilgileri Silinsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VRD Kimliği : " & lv1.SelectedItems(0).SubItems(1).Text)
        If ans = vbNo Then Exit Sub

        ' Deletion is keyed on the item text, mvrksaid, not on the shift number shown in subitem
        ' 1.
        Call vrdbilgilerisil(lv1.SelectedItems(0).Text)
        ' The detail form is closed if it is visible, whichever shift it was showing.
        If frm_mavardislem.Visible = True Then frm_mavardislem.Close()
    End Sub
    Sub vrdbilgilerisil(vrdsaid_ As String)
        Mod_Mrk.delete_MRKvrd_tablolar(vrdsaid_)
        MsgBox("Silme Başarılı !", MsgBoxStyle.Information)
        ' Reloads from the tree and radio filters, so a list that came from a text search is
        ' replaced by the filtered view.
        listeyukle()
    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged

    End Sub

End Class
