' Shows the rows of tbl_voskart for the current branch (sbid taken from MDI1.lb_sube) in lv1,
' filtered either by the status and balance nodes of the tv1 tree or by a LIKE search on one
' chosen column. Both paths only build the shared SQL text sqlex, plus the aramaDegeri pattern for
' searches, and then call listedoldur, which runs it on conS, fills lv1 and writes the count and
' balance totals into lvtoplam. Window size, position and column widths are read from a per-user
' registry key before the tree is built and written back when the form closes. A selected row
' opens detail forms, and the list can be exported to a new Excel workbook.
Imports System.Data.SqlClient

Public Class frm_voskartliste

    Private jsira As Integer
    ''' <summary>
    ''' Cursor used by filtreyukle to add child nodes under each of the two root nodes in turn.
    ''' </summary>
    Dim cnode As TreeNode

    ''' <summary>
    ''' Index of the lv1 item just added while reading; it matches because lv1 is cleared before
    ''' each fill.
    ''' </summary>
    Dim ingCount As Integer
    Dim tarih1 As DateTime
    Dim tarihbugun As DateTime

    Dim AramaTerimi As String
    Dim ArananNe As String
    Dim topbakiye As String
    Dim aramaDegeri As String

    Private Sub frm_voskartliste_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closing by any route, including btnkapat and Esc, passes through here, so the layout is
        ' saved once per close.
        Call lisayarkaydet()
    End Sub

    Private Sub frm_voskartliste_Load(sender As Object, e As EventArgs) Handles Me.Load


        ' filtreyukle restores the saved layout first, then builds the tree; selecting its first
        ' child fires AfterSelect, which can load the list.
        Call filtreyukle()

        Call aramakrityukle()

    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click

        xmesaj(Me.Text, "Kapatıldı.", False)

        Me.Close()

    End Sub

    Public Sub aramakrityukle()
        cmbara.Items.Clear()
        cmbara.Items.Add("Kart No")
        cmbara.Items.Add("Kullanıcı Adı")
        cmbara.Items.Add("C/H Ad-Ünvan")
        cmbara.Items.Add("Plaka")
        ' Only these four texts are matched in aramaemri, so the first entry is the default search
        ' column.
        cmbara.SelectedIndex = 0

    End Sub

    Public Sub lisayarkaydet()

        ' lbllivarsa becomes "1" only after cmmayarvarsa widened the columns; answering No then
        ' skips every registry write below.
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", vbQuestion + vbYesNo, "Onay")
            If ans = vbNo Then Exit Sub
        End If

        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "VOOLSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "VOOLHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "VOOLLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "VOOLTP", Me.Top)
            ' The "01" marker tells lisayaroku that per-column widths exist under the VOOSTS
            ' subkey.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "VOOSTS", "01")

            For rok As Integer = 0 To lv1.Columns.Count - 1
                ' Str(0) yields " 0", so Trim makes the value names "0", "1" and so on, matching
                ' the names read back in lisayaroku.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text & "\VOOSTS", Trim(Str(rok)), lv1.Columns(rok).Width)
            Next

        Catch ex As Exception
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try


    End Sub

    Public Sub lisayaroku()
        Try

            ' Missing values fall back to "50" and "10"; the size check below rejects those
            ' defaults, so a first run keeps the designer layout.
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "VOOLSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "VOOLHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "VOOLLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "VOOLTP", "10")
            If widdd = "" Then Exit Sub
            ' A stored width or height under 200, for example 150, leaves size, position and
            ' column widths unchanged.
            If widdd * 1 < 200 Or heiii * 1 < 200 Then Exit Sub
            Me.Width = widdd * 1
            Me.Height = heiii * 1
            Me.Left = lefff * 1
            Me.Top = toppp * 1

            ' Column widths are applied only if lisayarkaydet has written the "01" marker; any
            ' read or conversion error is swallowed.
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "VOOSTS", "00")
            If lsavarmi = "01" Then
                For rok As Integer = 0 To lv1.Columns.Count - 1
                    lv1.Columns(rok).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text & "\VOOSTS", Trim(Str(rok)), "10")
                Next
            End If

        Catch ex As Exception

        End Try
    End Sub

    Public Sub filtreyukle()
        Call lisayaroku()

        tv1.Nodes.Clear()
        tv1.Nodes.Add("Tüm Gruplar", "Tüm Gruplar", 3)
        tv1.Nodes.Add("Diğer", "Diğer", 3)

        jsira = 1

        ' Node 0 holds the status filters, whose texts are matched against krtdurum; node 1 holds
        ' the balance and inactivity filters.
        cnode = tv1.Nodes(0)

        cnode.Nodes.Add("eka", "Aktif", 7)
        cnode.Nodes.Add("ekv", "Pasif", 7)
        cnode.Nodes.Add("ekc", "Kayıp/Çalıntı", 7)

        cnode = tv1.Nodes(1)

        cnode.Nodes.Add("ek3", "..Sıfır Bakiye", 7)
        cnode.Nodes.Add("ek7", "..Durağan Kartlar (30)", 7)
        cnode.Nodes.Add("ek1", "..Bakiye > 5000", 7)
        cnode.Nodes.Add("ek5", "..Bakiye < 100", 7)


        Try
            tv1.Nodes(0).Nodes(0).EnsureVisible()
            tv1.Nodes(1).Nodes(0).EnsureVisible()
        Catch ex As Exception

        End Try
        Try
            ' Falls back to the root node if the child cannot be selected; either assignment can
            ' raise AfterSelect.
            tv1.SelectedNode = tv1.Nodes(0).Nodes(0)
        Catch ex As Exception
            Try
                tv1.SelectedNode = tv1.Nodes(0)
            Catch ex2 As Exception

            End Try
        End Try

    End Sub

    Public Sub aramaemri()

        ' Trimming first means input made only of spaces counts as empty and no query runs.
        txtbul.Text = Trim(txtbul.Text)
        If txtbul.Text = "" Then
            xmesaj(Me.Text, "Arama Metni Kısa", False)
            Exit Sub
        End If

        AramaTerimi = "Select * From tbl_voskart "

        ' If the combo text matches none of the four, ArananNe keeps its previous value.
        If cmbara.Text = "Kart No" Then
            ArananNe = " kartno "
        ElseIf cmbara.Text = "Kullanıcı Adı" Then
            ArananNe = " kullanici "
        ElseIf cmbara.Text = "C/H Ad-Ünvan" Then
            ArananNe = " ch_ad "
        ElseIf cmbara.Text = "Plaka" Then
            ArananNe = " aktplaka "
        End If

        ' The search text goes in as the @aranan parameter, while the branch number is converted
        ' with CInt and concatenated.
        sqlex = AramaTerimi & " where " _
            & "sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and " _
            & ArananNe & " like @aranan order by ch_ad"
        ' Wrapping in % makes a substring match: typing 34 finds every value containing 34.
        aramaDegeri = "%" & txtbul.Text & "%"

        Call listedoldur()

    End Sub

    Public Sub listeyukle()
        Try
            sclianahtar = tv1.SelectedNode.Text
        Catch ex As Exception
            sclianahtar = "*"
        End Try

        ' The "Diğer" root has no query of its own and leaves the current list as it is; with no
        ' node selected the key becomes "*" and reaches the krtdurum branch.
        If sclianahtar = "Diğer" Then Exit Sub
        sclianahtar = Trim(sclianahtar)

        If sclianahtar = "Tüm Gruplar" Then
            sqlex = "Select * From tbl_voskart where " _
            & "sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by ch_ad"
        ElseIf sclianahtar = "..Sıfır Bakiye" Then
            sqlex = "Select * From tbl_voskart where " _
            & "sbid =" & CInt(MDI1.lb_sube.Text * 1) & _
            " and krtbakiye = 0 order by ch_ad"
        ElseIf sclianahtar = "..Durağan Kartlar (30)" Then
            tarihbugun = Date.Today.ToShortDateString
            ' Cards last used on or before 30 days ago qualify; style 103 tells SQL Server to read
            ' the date string as day/month/year.
            tarih1 = tarihbugun.AddDays(-30)
            sqlex = "Select * From tbl_voskart where " _
            & "sbid =" & CInt(MDI1.lb_sube.Text * 1) & _
            " and sonkullanim <= convert(datetime,'" & tarih1.ToShortDateString & "',103) order by sonkullanim"
        ElseIf sclianahtar = "..Bakiye > 5000" Then
            sqlex = "Select * From tbl_voskart where " _
            & "sbid =" & CInt(MDI1.lb_sube.Text * 1) & _
            " and krtbakiye >  5000 order by krtbakiye"

        ElseIf sclianahtar = "..Bakiye < 100" Then
            sqlex = "Select * From tbl_voskart where " _
            & "sbid =" & CInt(MDI1.lb_sube.Text * 1) & _
            " and krtbakiye <  100 order by krtbakiye DESC"
        Else

            ' Status nodes such as "Aktif" fall through to here and filter on krtdurum equal to
            ' the node text.
            sqlex = "Select * From tbl_voskart where " _
            & "sbid =" & CInt(MDI1.lb_sube.Text * 1) & _
            " and krtdurum ='" & sclianahtar & "' order by ch_ad"

        End If

        Call listedoldur()
    End Sub

    Public Sub listedoldur()
        lv1.Items.Clear()
        lvtoplam.Items.Clear()

        ' Assigning Nothing to an Integer gives 0, restarting the item index for the new fill.
        ingCount = Nothing
        lblilk.Text = "1"
        topbakiye = "0"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            If aramaDegeri IsNot Nothing Then cmd2.Parameters.AddWithValue("@aranan", aramaDegeri)
            dread2 = cmd2.ExecuteReader()
            While dread2.Read
                lv1.Items.Add(dread2("vosk_id").ToString, 0)

                lv1.Items(ingCount).SubItems.Add(dread2("ch_kod").ToString())
                lv1.Items(ingCount).SubItems.Add(dread2("ch_ad").ToString())
                lv1.Items(ingCount).SubItems.Add(dread2("aktplaka").ToString())
                lv1.Items(ingCount).SubItems.Add(dread2("kullanici").ToString())
                lv1.Items(ingCount).SubItems.Add(dread2("prsonelad").ToString())
                lv1.Items(ingCount).SubItems.Add(dread2("persokod").ToString())
                lv1.Items(ingCount).SubItems.Add(dread2("kartno").ToString())

                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("kartlimit").ToString, "2", True))
                ' Keeps the first 10 characters of the date text; a shorter value raises, and the
                ' catch below keeps the rows already added.
                lv1.Items(ingCount).SubItems.Add(dread2("sonkullanim").ToString.Substring(0, 10))
                lv1.Items(ingCount).SubItems.Add(dread2("krtdurum").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("ozelkod1").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("krtbakiye").ToString, "2", True))

                ' The running balance is kept as a string but summed numerically, for example 0 +
                ' 150 + 250 gives 400.
                topbakiye = (topbakiye * 1) + (dread2("krtbakiye").ToString * 1)

                ingCount += 1
            End While

            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            dread2.Close()
            cmd2.Dispose()
            xmesaj(Me.Text, "Liste Tam Yüklenemedi ! " & ex.Message, True)
        End Try
        ' Runs even after an error, so the next tree query never carries a stale search pattern.
        aramaDegeri = Nothing
        tlli_mesaj.Text = lv1.Items.Count & " Kart Listelendi."
        Call toplamliekle("Kart Sayısı", lv1.Items.Count, False)
        Call toplamliekle("Bakiye Toplam", topbakiye, True)
    End Sub

    Public Sub toplamliekle(ne_ As String, ByVal tutar_ As String, parami_ As Boolean)
        lvtoplam.Items.Add(ne_)
        ' Each call appends one total row: a label plus the value formatted with paraformat.
        lvtoplam.Items(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub

    Private Sub tv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv1.KeyPress

        ' Esc on the tree or the list closes the form, which triggers the layout save.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If

    End Sub

    Private Sub lv1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lv1.DoubleClick
        hardokum()
    End Sub

    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress

        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If

    End Sub

    Private Sub tv1_AfterSelect(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tv1.AfterSelect
        ' lblilk is set to "1" by listedoldur, so tree selections reload the list only when this
        ' flag is "1".
        If lblilk.Text = "1" Then
            Call listeyukle()
        End If

    End Sub

    Private Sub btnbul_Click(sender As Object, e As EventArgs) Handles btnbul.Click

        Call aramaemri()

    End Sub

    Private Sub cmbara_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbara.KeyPress

        ' Enter in the combo moves to the search box; Enter there runs the search.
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
            Call aramaemri()
        End If
    End Sub

    Private Sub txtbul_LostFocus(sender As Object, e As EventArgs) Handles txtbul.LostFocus
        txtbul.BackColor = Color.FromArgb(224, 224, 224)
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        ' The new-card form is initialised with ilk_yukle before belirle_yeni, the same order as
        ' the context-menu handler.
        frm_voskartyeni.Show()
        frm_voskartyeni.ilk_yukle()
        frm_voskartyeni.belirle_yeni()
    End Sub

    Private Sub cmmyenivos_Click(sender As Object, e As EventArgs) Handles cmmyenivos.Click

        frm_voskartyeni.Show()
        frm_voskartyeni.ilk_yukle()
        frm_voskartyeni.belirle_yeni()

    End Sub

    Private Sub btnkadetay_Click(sender As Object, e As EventArgs) Handles btnkadetay.Click
        Call kadetay()

    End Sub

    Public Sub kadetay()

        ' kartsecilimi sets mm to 1 only when a row is selected, so the message covers a list with
        ' no selection.
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        Call kartsecilimi()
        If mm = 0 Then
            xmesaj(Me.Text, "Kart Seçiniz !", False)
            Exit Sub
        End If
        frm_voskartyeni.Show()
        frm_voskartyeni.ilk_yukle()
        ' Passes ch_kod, ch_ad, aktplaka and kartno, the sub-item positions set in listedoldur.
        frm_voskartyeni.belirle_kartdetay(lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(3).Text, lv1.SelectedItems(0).SubItems(7).Text)

    End Sub

    Public Sub kartsecilimi()
        Try
            ' SelectedItems(0) raises when nothing is selected, which is how mm ends as 0; kk
            ' receives the row's vosk_id.
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub cmmkartdetay_Click(sender As Object, e As EventArgs) Handles cmmkartdetay.Click
        kadetay()

    End Sub

    Private Sub cmmhardok_Click(sender As Object, e As EventArgs) Handles cmmhardok.Click

        Call hardokum()

    End Sub

    Public Sub hardokum()

        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        Call kartsecilimi()
        If mm = 0 Then
            xmesaj(Me.Text, "Kart Seçiniz !", False)
            Exit Sub
        End If
        frm_voskhardokum.Show()
        ' Passes ch_kod, kartno and ch_ad of the selected row.
        frm_voskhardokum.belirle(lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(7).Text, lv1.SelectedItems(0).SubItems(2).Text)

    End Sub


    Private Sub cmmayarvarsa_Click(sender As Object, e As EventArgs) Handles cmmayarvarsa.Click

        ' The flag allows widening only once per session, for example 100 becomes 160, and makes
        ' the close prompt ask about saving.
        If lbllivarsa.Text = "1" Then Exit Sub
        For rok As Integer = 0 To lv1.Columns.Count - 1
            lv1.Columns(rok).Width = lv1.Columns(rok).Width + 60
        Next
        lbllivarsa.Text = "1"

    End Sub

    Private Sub cmmexcell_Click(sender As Object, e As EventArgs) Handles cmmexcell.Click
        aktarxls(lv1)

    End Sub

    Public Sub aktarxls(ByVal listview As ListView)
        Dim subject As String = "Norvik Petworks 6"
        Dim rowsimdi As Long = listview.Items.Count
        Dim colsimdi As Integer = listview.Columns.Count
        Dim staritak As Integer
        Dim irow As Long
        Dim colsim As Integer
        Dim XcelieAp = CreateObject("Excel.Application")
        XcelieAp.Workbooks.Add()
        ' Excel is late-bound through COM, so its members are resolved at run time.
        Dim Cxell = XcelieAp.ActiveWorkbook.Sheets(1)
        XcelieAp.Visible = True

        Cxell.Cells(1, 1).Value = subject
        Cxell.Cells(1, 2).Value = Me.Text

        ' Row 1 holds the two title cells and row 2 the column headers, so list item 0 lands on
        ' sheet row 3.
        For staritak = 1 To colsimdi
            Cxell.Cells(2, staritak).Value = listview.Columns(staritak - 1).Text
        Next staritak


        For staritak = 1 To rowsimdi
            Cxell.Cells(staritak + 2, 1).Value = listview.Items(staritak - 1).Text
            For irow = 1 To colsimdi
                colsim = irow - 1
                ' Sheet column irow takes SubItems(irow - 1); SubItems(0) is the item's own text,
                ' so column 1 shows vosk_id.
                Cxell.Cells(staritak + 2, irow).Value = listview.Items(staritak - 1).SubItems(colsim).Text
            Next irow
        Next staritak

        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)

    End Sub


End Class
