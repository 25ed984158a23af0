' Lists shift records from tbl_pvrdada for the branch in MDI1.lb_sube and shows their totals in a
' second list. Rows can be narrowed by a month or top-10 node in the tree plus an open/closed
' radio choice, or by a free-text search. listeyukle or aramaemri writes the query into the shared
' sqlex, and listedoldur runs it on conS, fills lv1 and passes each sum to toplamliekle. Window
' size, position and column widths are read from a per-user registry key when the tree is built
' and written back on close. Row actions (detail, control, delete, identifier change) first
' confirm a selection through vrdsecildimi's shared mm flag.
Imports System.Data.SqlClient
Public Class frm_povardliste
    Dim jsira As Integer
    ''' <summary>
    ''' Success flag for vaidguncelle: 1 only after the first UPDATE on tbl_pvrdada runs without an
    ''' exception. The remaining tables are not touched unless it is 1.
    ''' </summary>
    Dim va1gun As Integer
    ''' <summary>
    ''' Root node being filled with children inside filtreyukle. It points at the month root first
    ''' and at the "Diğer" root second.
    ''' </summary>
    Dim cnode As TreeNode
    ''' <summary>
    ''' Index of the lv1 item currently being filled, so it also equals the number of rows added so
    ''' far during one listedoldur run.
    ''' </summary>
    Dim ingCount As Integer
    Dim cmdMR3 As SqlCommand
    Dim cmdMR2 As SqlCommand
    ''' <summary>
    ''' The search query is built from this fixed SELECT prefix plus the column name held in
    ''' ArananNe.
    ''' </summary>
    Dim AramaTerimi As String
    Dim ArananNe As String
    ''' <summary>
    ''' Two-digit month code such as "03", compared against pvadadnm in the month queries.
    ''' </summary>
    Dim secilay As String
    Dim vadonem As String
    ''' <summary>
    ''' Replacement character typed by the user for vaidguncelle. Exactly one character is accepted.
    ''' </summary>
    Dim vaekleme As String
    ''' <summary>
    ''' SQL text for the first identifier update, whose failure stops vaidguncelle. b2sql is reused
    ''' for every later table.
    ''' </summary>
    Dim b1sql As String
    Dim b2sql As String
    Dim b3sql As String
    ''' <summary>
    ''' The running totals below are kept as strings and converted back to numbers with "* 1" on
    ''' each addition. Each is reset to "0" at the start of listedoldur.
    ''' </summary>
    Dim topsayacli As String
    Dim topemtia As String
    Dim topnaktahsil As String
    Dim topnakodeme As String
    Dim topgelir As String
    Dim topgider As String
    Dim topchveresiye As String
    Dim topkkttahsil As String
    Dim topkktgunson As String
    Dim topteslimat As String
    Dim topacikfazla As String
    ''' <summary>
    ''' Closing for any reason, including Escape in the tree or list, goes through the layout save.
    ''' </summary>
    Private Sub frm_povardliste_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call lisayarkaydet()
    End Sub

    ''' <summary>
    ''' filtreyukle also restores the saved layout before building the tree. Setting lblilk to "1"
    ''' afterwards is what lets the tree and radio handlers load data.
    ''' </summary>
    Private Sub frm_povardliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call filtreyukle()
        Call aramakrityukle()
        lblilk.Text = "1"
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        Call xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' These four texts must match the strings aramaemri compares exactly, or no search column is
    ''' chosen.
    ''' </summary>
    Sub aramakrityukle()
        cmbara.Items.Clear()
        cmbara.Items.Add("Ada Kimliği")
        cmbara.Items.Add("Sorumlu Personel")
        cmbara.Items.Add("Ada")
        cmbara.Items.Add("Vardiya Adı")
        cmbara.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Writes size, position and every column width under a registry key named after the user in
    ''' MDI1.lb_kullanici. If the columns were widened through cmmayarvarsa (lbllivarsa = "1"), the
    ''' user is asked first, and answering No skips the whole save.
    ''' </summary>
    Sub lisayarkaydet()
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
            If ans = vbNo Then
                Exit Sub
            End If
        End If
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Nexora_IXVOZA\" & MDI1.lb_kullanici.Text, "PMVLSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Nexora_IXVOZA\" & MDI1.lb_kullanici.Text, "PMVLHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Nexora_IXVOZA\" & MDI1.lb_kullanici.Text, "PMVLLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Nexora_IXVOZA\" & MDI1.lb_kullanici.Text, "PMVLTP", Me.Top)
            ' The "01" flag tells lisayaroku that the per-column widths below exist and may be
            ' applied.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Nexora_IXVOZA\" & MDI1.lb_kullanici.Text, "PMVSTS", "01")
            For jj1 As Integer = 0 To Me.lv1.Columns.Count - 1
                ' Str puts a leading space before non-negative numbers and Trim removes it. The
                ' value names are therefore "0", "1", …, the same names lisayaroku reads back.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Nexora_IXVOZA\" & MDI1.lb_kullanici.Text & "\PMVSTS", Trim(Str(jj1)), Me.lv1.Columns.Item(jj1).Width)
            Next
        Catch ex As Exception
            Call xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try
    End Sub

    ''' <summary>
    ''' Defaults are "50" for size and "10" for position when a value is missing. Because 50 is
    ''' below 200, a user with nothing stored fails the size check and keeps the designer layout.
    ''' </summary>
    Sub lisayaroku()
        Try
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Nexora_IXVOZA\" & MDI1.lb_kullanici.Text, "PMVLSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Nexora_IXVOZA\" & MDI1.lb_kullanici.Text, "PMVLHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Nexora_IXVOZA\" & MDI1.lb_kullanici.Text, "PMVLLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Nexora_IXVOZA\" & MDI1.lb_kullanici.Text, "PMVLTP", "10")
            ' When the user's key does not exist, GetValue returns Nothing, which compares equal
            ' to "" here, so nothing is applied.
            If widdd = "" Then
                Exit Sub
            End If
            ' Both sizes must be at least 200, and position is only applied when they are. For
            ' example, a stored width of 180 leaves the form entirely at its designer size and
            ' place.
            If widdd * 1 < 200 Or heiii * 1 < 200 Then
                Exit Sub
            End If
            Me.Width = widdd * 1
            Me.Height = heiii * 1
            Me.Left = lefff * 1
            Me.Top = toppp * 1
            ' Column widths are restored only when the save flag reads "01". The default "00"
            ' skips them.
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Nexora_IXVOZA\" & MDI1.lb_kullanici.Text, "PMVSTS", "00")
            If lsavarmi = "01" Then
                For jj1 As Integer = 0 To Me.lv1.Columns.Count - 1
                    ' A missing width for a column falls back to 10. A non-numeric stored value
                    ' throws and silently stops the restore at that column.
                    Me.lv1.Columns.Item(jj1).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Nexora_IXVOZA\" & MDI1.lb_kullanici.Text & "\PMVSTS", Trim(Str(jj1)), "10")
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the period tree. Root 0 holds the twelve months in calendar order, so a month's index
    ''' plus 1 is its number, which listeyukle relies on. Root 1 holds six top-10 views.
    ''' </summary>
    Sub filtreyukle()
        Call lisayaroku()
        tv1.Nodes.Clear()
        tv1.Nodes.Add("Tüm Dönemler", "Tüm Dönemler", 3)
        tv1.Nodes.Add("Diğer", "Diğer", 3)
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
            ' Month 1–12 minus 1 gives the child index. In March, for example, 3 − 1 = 2 selects
            ' "Mart", which raises tv1_AfterSelect.
            tv1.SelectedNode = tv1.Nodes(0).Nodes(CInt(Date.Today.Month.ToString * 1 - 1))
        Catch ex As Exception
            ' If the month cannot be selected, the "Tüm Dönemler" root is selected instead.
            Try
                tv1.SelectedNode = tv1.Nodes(0)
            Catch ex2 As Exception
            End Try
        End Try
        ' The display texts of these six nodes are the exact strings listeyukle compares, so a
        ' rename must be made in both places.
        cnode = tv1.Nodes(1)
        cnode.Nodes.Add("ek1", "..Max.Sayaçlı Satış (10)", 7)
        cnode.Nodes.Add("ek2", "..Min.Sayaçlı Satış (10)", 7)
        cnode.Nodes.Add("ek3", "..Max.Veresiye (10)", 7)
        cnode.Nodes.Add("ek4", "..Min.Veresiye (10)", 7)
        cnode.Nodes.Add("ek5", "..Max.Nakit (10)", 7)
        cnode.Nodes.Add("ek6", "..Min.Nakit (10)", 7)
        Try
            tv1.Nodes(0).Nodes(0).EnsureVisible()
            tv1.Nodes(1).Nodes(0).EnsureVisible()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a search query on one column chosen in cmbara and loads it through listedoldur. The
    ''' tree node and the radio buttons are ignored here, so both open and closed shifts are found.
    ''' </summary>
    Sub aramaemri()
        txtbul.Text = Trim(txtbul.Text)
        If txtbul.Text = "" Then
            Call xmesaj(Me.Text, "Arama Metni Kısa", False)
            Exit Sub
        End If
        AramaTerimi = "Select * From tbl_pvrdada "
        ' If cmbara holds text matching none of the four entries, ArananNe keeps whatever value it
        ' had from an earlier search.
        If cmbara.Text = "Ada Kimliği" Then
            ArananNe = " pvradaid "
        ElseIf cmbara.Text = "Sorumlu Personel" Then
            ArananNe = " sprskod "
        ElseIf cmbara.Text = "Ada" Then
            ArananNe = " pvrada "
        ElseIf cmbara.Text = "Vardiya Adı" Then
            ArananNe = " vrdad "
        End If
        ' Single quotes in the search text are doubled inside the LIKE literal. Example: criterion
        ' "Ada" and text "Ali" with branch 3 give "... where sbid =3 and  pvrada  like '%Ali%'
        ' order by actarih".
        sqlex = AramaTerimi & " where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and " & ArananNe & " like '%" & Replace(txtbul.Text, "'", "''") & "%' order by actarih"
        Call listedoldur()
    End Sub

    ''' <summary>
    ''' Turns the selected tree node and the checked radio button into a query in sqlex, then loads
    ''' it. With no node selected the key becomes "*", which falls into the month branch.
    ''' </summary>
    Sub listeyukle()
        Try
            sclianahtar = tv1.SelectedNode.Text
        Catch ex As Exception
            sclianahtar = "*"
        End Try
        ' Selecting the "Diğer" root itself runs no query and leaves the current list on screen.
        If sclianahtar = "Diğer" Then
            Exit Sub
        End If
        sclianahtar = Trim(sclianahtar)
        ' The three radio branches build the same seven queries. The first adds no status filter,
        ' the second keeps rows whose pvdurum starts with 'A', and the third keeps rows whose
        ' pvdurum starts with 'K'.
        If rdTum.Checked = True Then
            If sclianahtar = "Tüm Dönemler" Then
                sqlex = "Select * From tbl_pvrdada where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by actarih"
            ElseIf sclianahtar = "..Max.Sayaçlı Satış (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by sayacli DESC"
            ElseIf sclianahtar = "..Min.Sayaçlı Satış (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by sayacli"
            ElseIf sclianahtar = "..Max.Veresiye (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by veresiyech DESC"
            ElseIf sclianahtar = "..Min.Veresiye (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by veresiyech"
            ElseIf sclianahtar = "..Max.Nakit (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by prsteslimat DESC"
            ElseIf sclianahtar = "..Min.Nakit (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by prsteslimat "
            Else
                ' Month index 0–11 plus 1, zero-padded to two digits. For example, "Eylül" at
                ' index 8 gives 9 and then "09" for the pvadadnm match.
                secilay = tv1.SelectedNode.Index.ToString * 1 + 1
                If Len(secilay) < 2 Then
                    secilay = "0" + secilay
                End If
                sqlex = "Select * From tbl_pvrdada where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvadadnm ='" & secilay & "' order by actarih"
            End If
        ElseIf rdAcik.Checked = True Then
            If sclianahtar = "Tüm Dönemler" Then
                sqlex = "Select * From tbl_pvrdada where left(pvdurum,1)='A' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by actarih"
            ElseIf sclianahtar = "..Max.Sayaçlı Satış (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where left(pvdurum,1)='A' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by sayacli DESC"
            ElseIf sclianahtar = "..Min.Sayaçlı Satış (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where left(pvdurum,1)='A' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by sayacli"
            ElseIf sclianahtar = "..Max.Veresiye (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where left(pvdurum,1)='A' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by veresiyech DESC"
            ElseIf sclianahtar = "..Min.Veresiye (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where left(pvdurum,1)='A' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by veresiyech"
            ElseIf sclianahtar = "..Max.Nakit (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where left(pvdurum,1)='A' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by prsteslimat DESC"
            ElseIf sclianahtar = "..Min.Nakit (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where left(pvdurum,1)='A' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by prsteslimat "
            Else
                secilay = tv1.SelectedNode.Index.ToString * 1 + 1
                If Len(secilay) < 2 Then
                    secilay = "0" + secilay
                End If
                sqlex = "Select * From tbl_pvrdada where left(pvdurum,1)='A' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvadadnm ='" & secilay & "' order by actarih"
            End If
        ElseIf rdKapali.Checked = True Then
            If sclianahtar = "Tüm Dönemler" Then
                sqlex = "Select * From tbl_pvrdada where left(pvdurum,1)='K' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by actarih"
            ElseIf sclianahtar = "..Max.Sayaçlı Satış (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where left(pvdurum,1)='K' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by sayacli DESC"
            ElseIf sclianahtar = "..Min.Sayaçlı Satış (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where left(pvdurum,1)='K' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by sayacli"
            ElseIf sclianahtar = "..Max.Veresiye (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where left(pvdurum,1)='K' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by veresiyech DESC"
            ElseIf sclianahtar = "..Min.Veresiye (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where left(pvdurum,1)='K' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by veresiyech"
            ElseIf sclianahtar = "..Max.Nakit (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where left(pvdurum,1)='K' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by prsteslimat DESC"
            ElseIf sclianahtar = "..Min.Nakit (10)" Then
                sqlex = "SELECT TOP (10) *  From tbl_pvrdada where left(pvdurum,1)='K' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by prsteslimat "
            Else
                secilay = tv1.SelectedNode.Index.ToString * 1 + 1
                If Len(secilay) < 2 Then
                    secilay = "0" + secilay
                End If
                sqlex = "Select * From tbl_pvrdada where left(pvdurum,1)='K' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvadadnm ='" & secilay & "' order by actarih"
            End If
        End If
        Call listedoldur()
    End Sub

    ''' <summary>
    ''' Runs sqlex on conS through the shared cmd2/dread2 and adds one lv1 item per row. Columns are
    ''' in a fixed order that other handlers index: Text is pvrid, and the subitems are 1 pvradaid,
    ''' 2 pvrada, 5 opening date, 7 pvdurum, 8 sayacli, 15 veresiyech. The result ends with a totals
    ''' list.
    ''' </summary>
    Sub listedoldur()
        lv1.Items.Clear()
        lvtoplam.Items.Clear()
        ingCount = 0
        ' Setting lblilk to "1" here also enables the tree and radio handlers on later selections.
        lblilk.Text = "1"
        topsayacli = "0"
        topemtia = "0"
        topnaktahsil = "0"
        topnakodeme = "0"
        topgelir = "0"
        topgider = "0"
        topchveresiye = "0"
        topkkttahsil = "0"
        topkktgunson = "0"
        topteslimat = "0"
        topacikfazla = "0"
        Try
            ' conS is used as is and must already be open. It is not opened or closed here.
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                lv1.Items.Add(dread2.Item("pvrid").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("pvradaid").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("pvrada").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("sprskod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("sprsad").ToString)
                ' If the opening date string is shorter than 16 characters, Substring throws. The Catch
                ' below then ends the load at that row and keeps the partly filled item.
                lv1.Items(ingCount).SubItems.Add(dread2.Item("actarih").ToString.Substring(0, 16))
                ' Strings.Left, unlike Substring above, accepts shorter text, so an empty closing
                ' date becomes an empty cell instead of an error.
                lv1.Items(ingCount).SubItems.Add(Strings.Left(dread2.Item("kaptarih").ToString, 16))
                lv1.Items(ingCount).SubItems.Add(dread2.Item("pvdurum").ToString)
                ' Money columns go through paraformat with "2" and True, the same arguments
                ' toplamliekle receives for the money totals.
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("sayacli").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("emtia").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("nkttahsilat").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("nktchodeme").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("nktphodeme").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("gelir").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("gider").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("veresiyech").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("veresiyeph").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("kktchtahsilat").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("kktsatis").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("prsteslimat").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("acikfazla").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2.Item("acfzkrstur").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("acfzkrskod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("acfzkrsad").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("vrdsira").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("vrdad").ToString)
                ' Each total adds the raw column text after numeric conversion, for example "0" +
                ' "1500.5" gives 1500.5, stored back as a string. A NULL value converts from ""
                ' and throws, which ends the load at that row. nktphodeme and veresiyeph are shown
                ' but not summed.
                topsayacli = topsayacli * 1 + dread2.Item("sayacli").ToString * 1
                topemtia = topemtia * 1 + dread2.Item("emtia").ToString * 1
                topnaktahsil = topnaktahsil * 1 + dread2.Item("nkttahsilat").ToString * 1
                topnakodeme = topnakodeme * 1 + dread2.Item("nktchodeme").ToString * 1
                topgelir = topgelir * 1 + dread2.Item("gelir").ToString * 1
                topgider = topgider * 1 + dread2.Item("gider").ToString * 1
                topchveresiye = topchveresiye * 1 + dread2.Item("veresiyech").ToString * 1
                topkkttahsil = topkkttahsil * 1 + dread2.Item("kktchtahsilat").ToString * 1
                topkktgunson = topkktgunson * 1 + dread2.Item("kktsatis").ToString * 1
                topteslimat = topteslimat * 1 + dread2.Item("prsteslimat").ToString * 1
                topacikfazla = topacikfazla * 1 + dread2.Item("acikfazla").ToString * 1
                ' Rows whose status starts with "A" are painted pink. The same first-letter test
                ' drives the open/closed filters and the delete and control checks.
                If dread2.Item("pvdurum").ToString.Substring(0, 1) = "A" Then
                    lv1.Items(ingCount).BackColor = Color.LightPink
                End If
                ' The counter is advanced only after the item is fully filled, because every
                ' SubItems call above addresses the item by this index.
                ingCount += 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch oException As Exception
            dread2.Close()
            cmd2.Dispose()
        End Try
        Try
            ' Scrolls to the last row. With an empty list the index is −1, and the exception is
            ' swallowed.
            lv1.Items(ingCount - 1).EnsureVisible()
        Catch ex As Exception
        End Try
        tlli_mesaj.Text = lv1.Items.Count & " Vardiya Listelendi."
        ' The shift count is passed with False to paraformat, unlike the money totals.
        Call toplamliekle("Vrd.Sayısı", lv1.Items.Count, False)
        Call toplamliekle("Sayaçlı Satış", topsayacli, True)
        Call toplamliekle("Emtia Satış", topemtia, True)
        Call toplamliekle("Nakit Tahsilat", topnaktahsil, True)
        Call toplamliekle("Nakit Ödeme", topnakodeme, True)
        Call toplamliekle("Gelir", topgelir, True)
        Call toplamliekle("Gider", topgider, True)
        Call toplamliekle("C/H Veresiye", topchveresiye, True)
        Call toplamliekle("KKT Tahsilatlar", topkkttahsil, True)
        Call toplamliekle("KKT Günsonu", topkktgunson, True)
        Call toplamliekle("Pmp.Teslimatlar", topteslimat, True)
        Call toplamliekle("Açık/Fazla", topacikfazla, True)
        ' Averages divide the totals by the row count, for example 3000 over 4 rows gives 750.
        ' With no rows this is 0/0, which yields NaN before formatting.
        Call toplamliekle("Ortalama Syc.Sat.", topsayacli * 1 / lv1.Items.Count, True)
        Call toplamliekle("Ortalama A/F.", topacikfazla * 1 / lv1.Items.Count, True)
    End Sub

    ''' <summary>
    ''' Appends one row to lvtoplam: the label as item text and the formatted amount as its subitem.
    ''' Numbers passed in are converted to String by the parameter type.
    ''' </summary>
    Sub toplamliekle(ne_ As String, tutar_ As String, parami_ As Boolean)
        lvtoplam.Items.Add(ne_)
        lvtoplam.Items(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub

    Private Sub tv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv1.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Sorts lv1 by the clicked column through SortMyListView, then reports the column header text
    ''' in the message.
    ''' </summary>
    Private Sub lv1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv1.ColumnClick
        Call SortMyListView(lv1, e.Column, False, True)
        Call xmesaj(Me.Text, "Sıralama " & lv1.Columns(e.Column).Text & " Olarak Değiştirildi !", False)
    End Sub

    Private Sub lv1_DoubleClick(sender As Object, e As EventArgs) Handles lv1.DoubleClick

        Call vdetayac()
    End Sub

    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub tv1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv1.AfterSelect
        ' Nothing loads here until lblilk reads "1", which is set at the end of Load or by
        ' listedoldur. So the month node that filtreyukle selects during Load runs no query.
        If lblilk.Text <> "1" Then Exit Sub
        Call listeyukle()
    End Sub

    ''' <summary>
    ''' rdKapali has no handler of its own. Checking it reloads through the CheckedChanged of
    ''' whichever of these buttons is being unchecked. Moving between rdTum and rdAcik raises both
    ''' handlers, so the list may load twice.
    ''' </summary>
    Private Sub rdTum_CheckedChanged(sender As Object, e As EventArgs) Handles rdTum.CheckedChanged
        If lblilk.Text <> "1" Then Exit Sub
        Call listeyukle()
    End Sub

    Private Sub rdAcik_CheckedChanged(sender As Object, e As EventArgs) Handles rdAcik.CheckedChanged
        If lblilk.Text <> "1" Then Exit Sub
        Call listeyukle()
    End Sub

    Private Sub btnbul_Click(sender As Object, e As EventArgs) Handles btnbul.Click
        Call aramaemri()
    End Sub

    ''' <summary>
    ''' Enter in the criteria combo only moves focus to the search box. Enter in the search box runs
    ''' the search.
    ''' </summary>
    Private Sub cmbara_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbara.KeyPress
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
            Call aramaemri()
        End If
    End Sub

    Private Sub txtbul_LostFocus(sender As Object, e As EventArgs) Handles txtbul.LostFocus
        txtbul.BackColor = Color.FromArgb(224, 224, 224)
    End Sub

    ''' <summary>
    ''' Widens every column by 60 pixels, for example 100 to 160. It works once, because lbllivarsa
    ''' = "1" blocks a repeat and makes closing ask before saving this layout.
    ''' </summary>
    Private Sub cmmayarvarsa_Click(sender As Object, e As EventArgs) Handles cmmayarvarsa.Click
        If lbllivarsa.Text = "1" Then
            Exit Sub
        End If
        For sij As Integer = 0 To Me.lv1.Columns.Count - 1
            Me.lv1.Columns.Item(sij).Width = Me.lv1.Columns.Item(sij).Width + 60
        Next
        lbllivarsa.Text = "1"
    End Sub

    Private Sub cmmexcell_Click(sender As Object, e As EventArgs) Handles cmmexcell.Click
        Call aktarxls(lv1)
    End Sub

    ''' <summary>
    ''' Copies the list into a new workbook through late-bound Excel automation. Row 1 holds a title
    ''' and the form caption, row 2 the column headers, and list item n goes to sheet row n + 2.
    ''' Excel is made visible before the cells are filled. If Excel cannot be created, the exception
    ''' is not caught here.
    ''' </summary>
    Sub aktarxls(listview As ListView)
        Dim rows As Long
        Dim xsat As String = "Nexora Petworks 6"
        rows = listview.Items.Count
        Dim xcols As Integer = listview.Columns.Count
        Dim i As Integer
        Dim ExcelApp As Object
        ExcelApp = CreateObject("Excel.Application")
        ExcelApp.Workbooks.Add()
        Dim xSht As Object = ExcelApp.ActiveWorkbook.Sheets(1)
        ExcelApp.Visible = True
        xSht.Cells(1, 1).Value = xsat
        xSht.Cells(1, 2).Value = Me.Text
        Dim j As Long
        Dim icol As Integer
        For i = 1 To xcols
            With xSht.Cells(2, i)
                .Value = listview.Columns(i - 1).Text
            End With
        Next
        For i = 1 To rows
            ' Column 1 is written from the item text here and then again from SubItems(0) in the
            ' inner loop, which holds the same text.
            xSht.Cells(i + 2, 1).Value = listview.Items(i - 1).Text
            For j = 1 To xcols
                icol = j - 1
                With xSht.Cells(i + 2, j)
                    .Value = listview.Items(i - 1).SubItems(icol).Text
                End With
            Next
        Next
        Call xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        Call yenivardac()
    End Sub

    ''' <summary>
    ''' Shows the default instance of the new-shift form. A second call shows the same instance
    ''' again.
    ''' </summary>
    Sub yenivardac()
        frm_povaryeni.Show()
    End Sub

    Private Sub cmmyenivrd_Click(sender As Object, e As EventArgs) Handles cmmyenivrd.Click
        Call yenivardac()
    End Sub

    Private Sub btnvdetay_Click(sender As Object, e As EventArgs) Handles btnvdetay.Click
        Call vdetayac()
    End Sub

    Private Sub cmmkartdetay_Click(sender As Object, e As EventArgs) Handles cmmkartdetay.Click
        Call vdetayac()
    End Sub

    ''' <summary>
    ''' Opens the detail form for the selected row. Any visible sub-forms are first ended through
    ''' their kapanisislem (one is simply closed), then frm_povardislem is shown and given pvrid and
    ''' pvrada. Show runs before belirle, so the form is loaded when it receives them.
    ''' </summary>
    Sub vdetayac()
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        Call vrdsecildimi()
        If mm = 0 Then
            Call xmesaj(Me.Text, "Vardiya Seçiniz..", False)
            Exit Sub
        End If
        If frm_povanakitode.Visible = True Then
            Call frm_povanakitode.kapanisislem()
        End If
        If frm_povanakittah.Visible = True Then
            Call frm_povanakittah.kapanisislem()
        End If
        If frm_povardgelgit.Visible = True Then
            Call frm_povardgelgit.kapanisislem()
        End If
        If frm_povardkkt.Visible = True Then
            Call frm_povardkkt.kapanisislem()
        End If
        If frm_povardpersatdag.Visible = True Then
            frm_povardpersatdag.Close()
        End If
        If frm_povardveresiye.Visible = True Then
            Call frm_povardveresiye.kapanisislem()
        End If
        If frm_povemtia.Visible = True Then
            Call frm_povemtia.kapanisislem()
        End If
        If frm_povsayacli.Visible = True Then
            Call frm_povsayacli.kapanisislem()
        End If
        frm_povardislem.Show()
        frm_povardislem.belirle(lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(2).Text)
    End Sub

    ''' <summary>
    ''' Reports through the shared mm flag whether a row is selected. SelectedItems(0) throws when
    ''' none is, which sets mm to 0. Callers reset mm before calling.
    ''' </summary>
    Sub vrdsecildimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a shift only after four checks in order: a row is selected, its status does not
    ''' start with "K", the password typed into Dialog1 matches MDI1.lblyetsifre, and the user
    ''' confirms. Cancelling the dialog leaves an empty password for the comparison.
    ''' </summary>
    Private Sub cmmsecvrdsil_Click(sender As Object, e As EventArgs) Handles cmmsecvrdsil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        Call vrdsecildimi()
        If mm = 0 Then
            Call xmesaj(Me.Text, "Vardiya Seçiniz..", True)
            Exit Sub
        End If
        If lv1.SelectedItems(0).SubItems(7).Text.Substring(0, 1) = "K" Then
            MsgBox("Kapalı Vardiya Silinemez !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Dialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        ' The dialog's text is read before Dispose. The next use of the default Dialog1 instance
        ' then creates a fresh form with an empty box.
        Dialog1.Dispose()
        If strnumber <> MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yetki Şifresi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ans = MsgBox("Seçili Vardiya ve Detay Bilgileri Silinsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "VRD Kimliği : " & lv1.SelectedItems(0).SubItems(1).Text)
        If ans = vbNo Then
            Exit Sub
        End If
        ' Passes pvradaid (subitem 1), pvrid (item text), and sayacli (8) and veresiyech (15) as
        ' the formatted strings shown in the list.
        Call vrdbilgilerisil(lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(8).Text, lv1.SelectedItems(0).SubItems(15).Text)
        If frm_povardislem.Visible = True Then
            frm_povardislem.Close()
        End If
    End Sub

    ''' <summary>
    ''' Removes detail-table rows before the master row, with DoEvents letting the UI repaint
    ''' between them. It then reloads with the current tree node and radio choice, not with a
    ''' previous search.
    ''' </summary>
    Sub vrdbilgilerisil(vrdadaidsi_ As String, vrdid_ As String, sayacli_ As String, chveresiye_ As String)
        Call delete_vrd_tablolar(vrdadaidsi_)
        Application.DoEvents()
        Call delete_vrd_master_ada(vrdadaidsi_, vrdid_, sayacli_, chveresiye_)
        MsgBox("Silme Başarılı !", MsgBoxStyle.Information)
        Call listeyukle()
    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The control form opens only for rows whose status does not start with "A". It receives
    ''' pvradaid, pvrada and the 16-character opening date.
    ''' </summary>
    Private Sub cmmsecvrdfiskontrol_Click(sender As Object, e As EventArgs) Handles cmmsecvrdfiskontrol.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        Call vrdsecildimi()
        If mm = 0 Then
            Call xmesaj(Me.Text, "Vardiya Seçiniz..", False)
            Exit Sub
        End If
        If lv1.SelectedItems(0).SubItems(7).Text.Substring(0, 1) = "A" Then
            MsgBox("Kontrol Sadece Kapalı Vardiyalarda Mümkün.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        frm_povardkontrol.Show()
        frm_povardkontrol.belirle(lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(5).Text)
    End Sub

    ''' <summary>
    ''' Changes a shift identifier after the user confirms a backup was taken. The InputBox default
    ''' "EG" has two characters, so accepting it unchanged, like cancelling (""), fails the
    ''' one-character check.
    ''' </summary>
    Private Sub cmmdonkimdeg_Click(sender As Object, e As EventArgs) Handles cmmdonkimdeg.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        Call vrdsecildimi()
        If mm = 0 Then
            Call xmesaj(Me.Text, "Vardiya Seçiniz..", False)
            Exit Sub
        End If
        ans = MsgBox("Vardiya Kimliği Değişiminden Önce Yedek Alınmalıdır." + vbCrLf + "Yedek Alındı mı ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbNo Then
            Exit Sub
        End If
        vaekleme = InputBox("Eklenecek Karakter Belirtiniz.", "Karakter", "EG")
        If Len(vaekleme) <> 1 Then
            MsgBox("Geçersiz Karakter (1 Karakter) !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        MsgBox("Güncelleme Başlatılıyor..")
        Call vaidguncelle(vaekleme, lv1.SelectedItems(0).SubItems(1).Text)
        MsgBox("Vardiya ID Güncellemesi Tamamlandı !")
        Call listeyukle()
    End Sub

    ''' <summary>
    ''' Replaces every '_' in the shift identifier columns with ekk_ across all related tables,
    ''' matching rows on the old identifier. For example "A_12" with "X" becomes "AX12". Only the
    ''' first update on tbl_pvrdada stops the routine on failure. Each later update reports its own
    ''' error and the rest still run. No transaction spans the updates in this code.
    ''' </summary>
    Sub vaidguncelle(ekk_ As String, vrdid_ As String)
        ekk_ = Replace(ekk_, "'", "''")
        vrdid_ = Replace(vrdid_, "'", "''")
        va1gun = 0
        ' Both pvrid and pvradaid are rewritten in the same statement. The WHERE still matches the
        ' old pvradaid, because the new value applies only after the statement runs.
        b1sql = "UPDATE tbl_pvrdada SET pvrid = REPLACE (pvrid,'_','" & ekk_ & "') , pvradaid = REPLACE (pvradaid ,'_','" & ekk_ & "') where pvradaid ='" & vrdid_ & "'"
        Try
            cmdMR3 = New SqlClient.SqlCommand(b1sql, conS)
            cmdMR3.ExecuteNonQuery()
            va1gun = 1
        Catch ex As Exception
            va1gun = 0
            Call xmesaj("UPT EK PVRD KRK", Err.Description, False)
        End Try
        If va1gun = 0 Then
            MsgBox("Hata !-1")
            Exit Sub
        End If
        b2sql = "UPDATE tbl_pvrdemt SET pvrid = REPLACE (pvrid,'_','" & ekk_ & "') , pvradaid = REPLACE (pvradaid ,'_','" & ekk_ & "') where pvradaid ='" & vrdid_ & "'"
        Try
            cmdMR3 = New SqlClient.SqlCommand(b2sql, conS)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT EK PVRD EMT", Err.Description, False)
        End Try
        b2sql = "UPDATE tbl_pvrdggk SET pvrid = REPLACE (pvrid,'_','" & ekk_ & "') , pvradaid = REPLACE (pvradaid ,'_','" & ekk_ & "') where pvradaid ='" & vrdid_ & "'"
        Try
            cmdMR3 = New SqlClient.SqlCommand(b2sql, conS)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT EK PVRD GGK", Err.Description, False)
        End Try
        b2sql = "UPDATE tbl_pvrdprs SET pvrid = REPLACE (pvrid,'_','" & ekk_ & "') , pvradaid = REPLACE (pvradaid ,'_','" & ekk_ & "') where pvradaid ='" & vrdid_ & "'"
        Try
            cmdMR3 = New SqlClient.SqlCommand(b2sql, conS)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT EK PVRD PRS", Err.Description, False)
        End Try
        b2sql = "UPDATE tbl_pvrdsyc SET pvrid = REPLACE (pvrid,'_','" & ekk_ & "') , pvradaid = REPLACE (pvradaid ,'_','" & ekk_ & "') where pvradaid ='" & vrdid_ & "'"
        Try
            cmdMR3 = New SqlClient.SqlCommand(b2sql, conS)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT EK PVRD SYC", Err.Description, False)
        End Try
        b2sql = "UPDATE tbl_pvrdtah SET pvrid = REPLACE (pvrid,'_','" & ekk_ & "') , pvradaid = REPLACE (pvradaid ,'_','" & ekk_ & "') where pvradaid ='" & vrdid_ & "'"
        Try
            cmdMR3 = New SqlClient.SqlCommand(b2sql, conS)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT EK PVRD TAH", Err.Description, False)
        End Try
        b2sql = "UPDATE tbl_pvrdvrsdty SET pvrid = REPLACE (pvrid,'_','" & ekk_ & "') , pvradaid = REPLACE (pvradaid ,'_','" & ekk_ & "') where pvradaid ='" & vrdid_ & "'"
        Try
            ' This table, tbl_akrhrk and tbl_chhrk are updated on conR. Every other table here is
            ' updated on conS.
            cmdMR3 = New SqlClient.SqlCommand(b2sql, conR)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT EK PVRD VRDT", Err.Description, False)
        End Try
        b2sql = "UPDATE tbl_pvrdvrsmst SET pvrid = REPLACE (pvrid,'_','" & ekk_ & "') , pvradaid = REPLACE (pvradaid ,'_','" & ekk_ & "') where pvradaid ='" & vrdid_ & "'"
        Try
            cmdMR3 = New SqlClient.SqlCommand(b2sql, conS)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT EK PVRD VRDT", Err.Description, False)
        End Try
        ' Movement tables hold the shift number in vrdno (vardiyano in tbl_chhrk), and their
        ' karsikod column is rewritten with the same replacement.
        b2sql = "UPDATE tbl_akrhrk SET vrdno = REPLACE (vrdno,'_','" & ekk_ & "') , karsikod = REPLACE (karsikod ,'_','" & ekk_ & "') where vrdno ='" & vrdid_ & "'"
        Try
            cmdMR2 = New SqlClient.SqlCommand(b2sql, conR)
            cmdMR2.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT EK AKR HRK", Err.Description, False)
        End Try
        b2sql = "UPDATE tbl_bnkdet SET vrdno = REPLACE (vrdno,'_','" & ekk_ & "') , karsikod = REPLACE (karsikod ,'_','" & ekk_ & "') where vrdno ='" & vrdid_ & "'"
        Try
            cmdMR3 = New SqlClient.SqlCommand(b2sql, conS)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT EK bnk HRK", Err.Description, False)
        End Try
        b2sql = "UPDATE tbl_chhrk SET vardiyano = REPLACE (vardiyano,'_','" & ekk_ & "') , karsikod = REPLACE (karsikod ,'_','" & ekk_ & "') where vardiyano ='" & vrdid_ & "'"
        Try
            cmdMR2 = New SqlClient.SqlCommand(b2sql, conR)
            cmdMR2.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT EK chk HRK", Err.Description, False)
        End Try
        ' tbl_chhdt has only vrdno rewritten. Its karsikod, if any, is left unchanged.
        b2sql = "UPDATE tbl_chhdt SET vrdno = REPLACE (vrdno,'_','" & ekk_ & "') where vrdno ='" & vrdid_ & "'"
        Try
            cmdMR3 = New SqlClient.SqlCommand(b2sql, conS)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT EK chk HDT", Err.Description, False)
        End Try
        b2sql = "UPDATE tbl_emthrk SET vrdno = REPLACE (vrdno,'_','" & ekk_ & "') , karsikod = REPLACE (karsikod ,'_','" & ekk_ & "') where vrdno ='" & vrdid_ & "'"
        Try
            cmdMR3 = New SqlClient.SqlCommand(b2sql, conS)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT EK EMT HRK", Err.Description, False)
        End Try
        b2sql = "UPDATE tbl_gghrk SET vrdno = REPLACE (vrdno,'_','" & ekk_ & "') , karsikod = REPLACE (karsikod ,'_','" & ekk_ & "') where vrdno ='" & vrdid_ & "'"
        Try
            cmdMR3 = New SqlClient.SqlCommand(b2sql, conS)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT EK GGK HRK", Err.Description, False)
        End Try
        b2sql = "UPDATE tbl_ksadet SET vrdno = REPLACE (vrdno,'_','" & ekk_ & "') , karsikod = REPLACE (karsikod ,'_','" & ekk_ & "') where vrdno ='" & vrdid_ & "'"
        Try
            cmdMR3 = New SqlClient.SqlCommand(b2sql, conS)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT EK KSA HRK", Err.Description, False)
        End Try
        b2sql = "UPDATE tbl_prshrk SET vrdno = REPLACE (vrdno,'_','" & ekk_ & "') , karsikod = REPLACE (karsikod ,'_','" & ekk_ & "') where vrdno ='" & vrdid_ & "'"
        Try
            cmdMR3 = New SqlClient.SqlCommand(b2sql, conS)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT EK PRS HRK", Err.Description, False)
        End Try
    End Sub

End Class
