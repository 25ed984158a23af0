''' <summary>
''' Lists purchase invoices of the kinds "Akaryakıt Alış", "Emtia Alış", "Emtia İade" and "Hizmet
''' Alış" for the current branch, filtered by month or by a text search, and opens the matching
''' detail form for the selected row. Load builds the kind tree (tv2) and the month tree (tv1) and
''' restores window geometry and column widths from a per-user registry key; closing writes them
''' back. Tree selections run listeyukle, and the search controls run aramaemri. Both only compose
''' the shared sqlex, plus aramaDegeri for searches, and then call listedoldur, which fills lv1 and
''' the totals list lvtoplam. fatdetai_ac and the Excel export rely on the column positions that
''' listedoldur lays down.
''' </summary>
Public Class frm_fatalliste
    Dim jsira As Integer
    Dim cnode As TreeNode
    ''' <summary>
    ''' Running row index into lv1.Items while rows are added; reset to 0 at the start of each fill.
    ''' </summary>
    Dim ingCount As Decimal

    ''' <summary>
    ''' Text of the selected tv2 node. It is re-read before every query so that the table and the
    ''' ftr_tur filter always match the current selection.
    ''' </summary>
    Dim SecFattur As String
    Dim AramaTerimi As String
    Dim ArananNe As String
    Dim secilay As String

    ''' <summary>
    ''' Running totals for the totals list. They are held as strings, converted with CDbl on each
    ''' addition, and reset to "0" per fill.
    ''' </summary>
    Dim toptopkdvkdvtoplam As String
    Dim toptopgenel As String
    Dim toptopodeme As String
    Dim toptopkalan As String

    ''' <summary>
    ''' True for "Hizmet Alış" rows, whose table has no delivery-note columns, so placeholders are
    ''' written instead.
    ''' </summary>
    Dim hizmetmi_ As Boolean
    Dim aramaDegeri As String
    Private Sub frm_fatalliste_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The list settings are saved under the section suffix "AKAL", the same suffix lisayaroku
        ' reads on load, e.g. value names FLSWAKAL and FLHIAKAL.
        SecFattur = tv2.SelectedNode.Text

        lisayarkaydet("AKAL")
    End Sub
    Private Sub frm_fatalliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The trees must exist before the combo is filled. Setting SelectedNode inside filtreyukle
        ' raises AfterSelect, which can already trigger a list load.
        filtreyukle()
        aramakrityukle()
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    Public Sub filtreyukle()
        ' Restores size, position and column widths before the trees are built, so the first list
        ' appears in the saved layout.
        lisayaroku("AKAL")
        tv2.Nodes.Clear()
        tv2.Nodes.Add("Akaryakıt Alış", "Akaryakıt Alış", 4)
        tv2.Nodes.Add("Emtia Alış", "Emtia Alış", 4)
        tv2.Nodes.Add("Emtia İade", "Emtia İade", 4)
        tv2.Nodes.Add("Hizmet Alış", "Hizmet Alış", 4)
        Try
            ' Defaults the invoice kind to the first node, "Akaryakıt Alış".
            tv2.SelectedNode = tv2.Nodes(0)
        Catch ex As Exception
        End Try
        SecFattur = tv2.SelectedNode.Text

        tv1.Nodes.Clear()
        tv1.Nodes.Add("Tüm Dönemler", "Tüm Dönemler", 3)
        ' cnode keeps a reference to the root so the twelve month children can be added under it
        ' in calendar order. Child index 0 is January.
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
            ' Scrolls so the month branch is expanded into view under its root.
            tv1.Nodes(0).Nodes(0).EnsureVisible()
        Catch ex As Exception
        End Try
        Try
            ' Maps today's month to its child node, e.g. March gives Month 3, and 3 - 1 = 2
            ' selects "Mart". Selecting it fires tv1_AfterSelect.
            tv1.SelectedNode = tv1.Nodes(0).Nodes(CInt(CDbl(Date.Today.Month.ToString) * 1 - 1))
        Catch ex As Exception
            Try
                ' If the month node cannot be selected, the root "Tüm Dönemler" is used, which
                ' lists all periods.
                tv1.SelectedNode = tv1.Nodes(0)
            Catch ex2 As Exception
            End Try
        End Try


    End Sub
    Public Sub aramakrityukle()
        cmbara.Items.Clear()

        cmbara.Items.Add("Fatura No")
        cmbara.Items.Add("C/H Kodu")
        cmbara.Items.Add("C/H Ad-Ünvan")
        cmbara.Items.Add("Özel Kod")

        ' "Fatura No" is the default search field. aramaemri maps the combo text to a column name.
        cmbara.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Persists window geometry and lv1 column widths for the section fatbolum_ under
    ''' HKEY_CURRENT_USER, in a subkey named by the logged-in user text in MDI1.lb_kullanici.
    ''' </summary>
    Public Sub lisayarkaydet(ByVal fatbolum_ As String)


        ' lbllivarsa is "1" only after cmmayarvarsa widened the columns. In that case the user
        ' must confirm before the widened layout is stored. Answering No skips saving entirely.
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then
                Exit Sub
            End If
        End If

        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "FLSW" + fatbolum_, Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "FLHI" + fatbolum_, Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "FLLF" + fatbolum_, Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "FLTP" + fatbolum_, Me.Top)
            ' Writing "01" marks that column widths were saved. lisayaroku restores widths only
            ' when it reads this marker.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "FSTS" + fatbolum_, "01")

            For i As Integer = 0 To lv1.Columns.Count - 1
                ' Each width goes into the subkey "FSTS" + section, with the column index as value
                ' name. Str(3) yields " 3", and Trim turns it into "3".
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text + "\" + "FSTS" + fatbolum_, Trim(Str(i)), lv1.Columns(i).Width)
            Next i
        Catch ex As Exception
            xmesaj(Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try

    End Sub
    Public Sub lisayaroku(ByVal fatbolum_ As String)
        Try
            ' Missing values fall back to "50" or "10". Because of that, the size check below
            ' rejects a first run that has no saved layout.
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "FLSW" + fatbolum_, "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "FLHI" + fatbolum_, "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "FLLF" + fatbolum_, "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "FLTP" + fatbolum_, "10")

            If widdd = "" Then Exit Sub

            ' Sizes under 200 are treated as not saved, and nothing is applied, including the
            ' column widths.
            If widdd * 1 < 200 Or heiii * 1 < 200 Then
                Exit Sub
            End If
            Me.Width = widdd * 1
            Me.Height = heiii * 1
            Me.Left = lefff * 1
            Me.Top = toppp * 1
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "FSTS" + fatbolum_, "00")

            If lsavarmi = "01" Then
                For i As Integer = 0 To lv1.Columns.Count - 1
                    ' Reads each column width by its index name, with 10 as the fallback. Any read
                    ' or conversion error aborts the restore silently through the empty Catch.
                    lv1.Columns(i).Width = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text + "\" + "FSTS" + fatbolum_, Trim(Str(i)), "10"))
                Next i
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub aramaemri()
        ' The search text is trimmed first, so input made only of blanks counts as empty and no
        ' query runs.
        txtbul.Text = Trim(txtbul.Text)
        If txtbul.Text = "" Then
            xmesaj(Text, "Arama Metni Kısa", False)
            Exit Sub
        End If

        SecFattur = tv2.SelectedNode.Text
        ' Picks the table by invoice kind. "Emtia Alış" and "Emtia İade" share tbl_ftremalm and
        ' are told apart only by the ftr_tur condition below.
        If SecFattur = "Akaryakıt Alış" Then
            AramaTerimi = "Select * From tbl_ftrakralm "
        ElseIf SecFattur = "Emtia Alış" Then
            AramaTerimi = "Select * From tbl_ftremalm "
        ElseIf SecFattur = "Emtia İade" Then
            AramaTerimi = "Select * From tbl_ftremalm "
        ElseIf SecFattur = "Hizmet Alış" Then
            AramaTerimi = "Select * From tbl_ftrhzmalm "
        End If
        ' ArananNe ends with the column to match. For the shared goods table it is prefixed with
        ' the ftr_tur condition, so the LIKE applies only within the chosen kind.
        If SecFattur = "Akaryakıt Alış" Then
            If cmbara.Text = "Fatura No" Then
                ArananNe = " ftr_no "
            ElseIf cmbara.Text = "C/H Kodu" Then
                ArananNe = " chkod "
            ElseIf cmbara.Text = "C/H Ad-Ünvan" Then
                ArananNe = " chad "
            ElseIf cmbara.Text = "Özel Kod" Then
                ArananNe = " ftr_ozelkod "
            End If
        ElseIf SecFattur = "Emtia Alış" Then
            If cmbara.Text = "Fatura No" Then
                ArananNe = " ftr_tur ='Emtia Alış' and ftr_no "
            ElseIf cmbara.Text = "C/H Kodu" Then
                ArananNe = " ftr_tur ='Emtia Alış' and chkod "
            ElseIf cmbara.Text = "C/H Ad-Ünvan" Then
                ArananNe = " ftr_tur ='Emtia Alış' and chad "
            ElseIf cmbara.Text = "Özel Kod" Then
                ArananNe = " ftr_tur ='Emtia Alış' and ftr_ozelkod "
            End If
        ElseIf SecFattur = "Emtia İade" Then
            If cmbara.Text = "Fatura No" Then
                ArananNe = " ftr_tur ='Emtia İade' and ftr_no "
            ElseIf cmbara.Text = "C/H Kodu" Then
                ArananNe = " ftr_tur ='Emtia İade' and chkod "
            ElseIf cmbara.Text = "C/H Ad-Ünvan" Then
                ArananNe = " ftr_tur ='Emtia İade' and chad "
            ElseIf cmbara.Text = "Özel Kod" Then
                ArananNe = " ftr_tur ='Emtia İade' and ftr_ozelkod "
            End If
        ElseIf SecFattur = "Hizmet Alış" Then
            If cmbara.Text = "Fatura No" Then
                ArananNe = " ftr_no "
            ElseIf cmbara.Text = "C/H Kodu" Then
                ArananNe = " chkod "
            ElseIf cmbara.Text = "C/H Ad-Ünvan" Then
                ArananNe = " chad "
            ElseIf cmbara.Text = "Özel Kod" Then
                ArananNe = " ftr_ozelkod "
            End If
        End If
        ' The final query filters by the branch number from MDI1.lb_sube, applies the LIKE on the
        ' chosen column, and sorts by invoice date.
        sqlex = AramaTerimi + " where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and " + ArananNe + " like @aranan order by ftr_tarih"
        ' Wraps the text for a contains match, e.g. "ABC" becomes "%ABC%". This value is bound as
        ' @aranan in listedoldur.
        aramaDegeri = "%" + txtbul.Text + "%"
        listedoldur()
    End Sub
    Public Sub listeyukle()
        Try
            ' With no month node selected, the key becomes "*" and is then handled like a
            ' single-month selection.
            sclianahtar = tv1.SelectedNode.Text
        Catch ex As Exception
            sclianahtar = "*"
        End Try
        If sclianahtar = "Diğer" Then Exit Sub
        sclianahtar = Trim(sclianahtar)
        SecFattur = tv2.SelectedNode.Text
        If SecFattur = "Akaryakıt Alış" Then
            AramaTerimi = "Select * From tbl_ftrakralm "
        ElseIf SecFattur = "Emtia Alış" Then
            AramaTerimi = "Select * From tbl_ftremalm "
        ElseIf SecFattur = "Emtia İade" Then
            AramaTerimi = "Select * From tbl_ftremalm "
        ElseIf SecFattur = "Hizmet Alış" Then
            AramaTerimi = "Select * From tbl_ftrhzmalm "
        End If
        ' The window title shows the selected kind, e.g. "Emtia Alış Faturaları", and the Excel
        ' export copies this title into the sheet.
        Me.Text = SecFattur + " Faturaları"

        ' The root node lists every period of the branch. Only the goods kinds add the ftr_tur
        ' filter, because their table holds both kinds.
        If sclianahtar = "Tüm Dönemler" Then
            If SecFattur = "Emtia Alış" Then
                sqlex = AramaTerimi + " where ftr_tur ='Emtia Alış' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by ftr_tarih"
            ElseIf SecFattur = "Emtia İade" Then
                sqlex = AramaTerimi + " where ftr_tur ='Emtia İade' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by ftr_tarih"
            Else
                sqlex = AramaTerimi + " where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by ftr_tarih"
            End If
        Else
            ' Turns the month node index into a two-digit period, e.g. Index 2 gives 3, which is
            ' padded to "03" to match ftrdonem.
            secilay = tv1.SelectedNode.Index.ToString() * 1 + 1
            If Len(secilay) < 2 Then
                secilay = "0" + secilay
            End If
            If SecFattur = "Emtia Alış" Then
                sqlex = AramaTerimi + " where ftr_tur ='Emtia Alış' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and ftrdonem ='" + secilay + "' order by ftr_tarih"
            ElseIf SecFattur = "Emtia İade" Then
                sqlex = AramaTerimi + " where ftr_tur ='Emtia İade' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and ftrdonem ='" + secilay + "' order by ftr_tarih"
            Else
                sqlex = AramaTerimi + " where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and ftrdonem ='" + secilay + "' order by ftr_tarih"
            End If
        End If
        ' Clears any earlier search value so that no @aranan parameter is bound to a query that
        ' has none.
        aramaDegeri = Nothing
        listedoldur()
    End Sub
    Public Sub listedoldur()
        lv1.Items.Clear()
        lvtoplam.Items.Clear()
        ' lblilk is set to "1" here, and the tree AfterSelect handlers reload the list only when
        ' it reads "1".
        ingCount = 0
        lblilk.Text = "1"

        toptopkdvkdvtoplam = "0"
        toptopgenel = "0"
        toptopodeme = "0"
        toptopkalan = "0"

        SecFattur = tv2.SelectedNode.Text
        ' Decided from tv2 at fill time, so it matches the table that sqlex was built for.
        If SecFattur = "Hizmet Alış" Then
            hizmetmi_ = True
        Else
            hizmetmi_ = False
        End If
        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            ' Only search queries contain @aranan.
            If aramaDegeri IsNot Nothing Then
                cmd2.Parameters.AddWithValue("@aranan", aramaDegeri)
            End If
            dread2 = cmd2.ExecuteReader
            While dread2.Read
                ' The item text holds ftr_ids. Subitem columns 1 to 16 follow in this fixed order:
                ' chkod, chad, ftr_no, ftr_tarih, irs_no, irs_tarih, ftr_ozelkod, ftr_vade, the
                ' five amounts, the remaining amount, aciklama and ftr_tur.
                lv1.Items.Add(dread2("ftr_ids").ToString, 0)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("chkod").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("chad").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("ftr_no").ToString)
                ' Keeps only the first ten characters of the date text, the date part before any
                ' time.
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("ftr_tarih").ToString.Substring(0, 10))
                If hizmetmi_ = False Then
                    lv1.Items(CInt(ingCount)).SubItems.Add(dread2("irs_no").ToString)
                    lv1.Items(CInt(ingCount)).SubItems.Add(dread2("irs_tarih").ToString.Substring(0, 10))
                Else
                    ' Service rows get "0" and "-" so that every row keeps the same column
                    ' positions.
                    lv1.Items(CInt(ingCount)).SubItems.Add("0")
                    lv1.Items(CInt(ingCount)).SubItems.Add("-")

                End If

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("ftr_ozelkod").ToString)

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("ftr_vade").ToString.Substring(0, 10))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("alt_iskyuzde").ToString, "2", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("alt_ara").ToString, "2", True))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("alt_kdv").ToString, "2", True))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("alt_geneltoplam").ToString, "2", True))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("odenentutar").ToString, "2", True))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2("kalantutar").ToString, "2", True))

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("aciklama").ToString)
                ' ftr_tur lands at subitem 16, which fatdetai_ac passes to the detail form.
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("ftr_tur").ToString)

                ' Accumulates through Double, e.g. "0" + 18.5 gives "18.5". A non-numeric amount
                ' throws here, ending the loop with the rows read so far.
                toptopkdvkdvtoplam = CDbl(toptopkdvkdvtoplam) * 1 + CDbl(dread2("alt_kdv").ToString) * 1
                toptopgenel = CDbl(toptopgenel) * 1 + CDbl(dread2("alt_geneltoplam").ToString) * 1
                toptopodeme = CDbl(toptopodeme) * 1 + CDbl(dread2("odenentutar").ToString) * 1
                toptopkalan = CDbl(toptopkalan) * 1 + CDbl(dread2("kalantutar").ToString) * 1

                ingCount = ingCount + 1
            End While
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            ' On failure the rows already added stay in lv1, and the reader and command are still
            ' closed.
            xmesaj(Text, "Fatura Listesi Okunamadı, Liste Eksik Olabilir ! " + ex.Message, True)
            dread2.Close()
            cmd2.Dispose()
        End Try
        tlli_mesaj.Text = lv1.Items.Count & " Fatura Listelendi."

        ' The totals list is rebuilt after every fill, including a partial one. The count row is
        ' not formatted as money.
        toplamliekle("Fatura Sayısı", lv1.Items.Count, False)
        toplamliekle("KDV Toplam", toptopkdvkdvtoplam, True)
        toplamliekle("Genel Toplam", toptopgenel, True)
        toplamliekle("Ödeme Toplam", toptopodeme, True)
        toplamliekle("Kalan Toplam", toptopkalan, True)
    End Sub
    ''' <summary>
    ''' Adds one label row to lvtoplam, with the formatted value as its only subitem.
    ''' </summary>
    Public Sub toplamliekle(ByVal ne_ As String, ByVal tutar_ As String, ByVal parami_ As Boolean)
        lvtoplam.Items.Add(ne_)
        lvtoplam.Items(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub

    Private Sub tv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv1.KeyPress
        ' Escape closes the form from either tree or from the list.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub tv2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv2.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub lv1_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles lv1.ColumnClick
        ' Sorts by the clicked column and then reports that column's header text.
        SortMyListView(lv1, e.Column, False, True)
        xmesaj(Text, "Sıralama " + lv1.Columns(e.Column).Text + " Olarak Değiştirildi !", False)
    End Sub

    Private Sub lv1_DoubleClick(sender As Object, e As EventArgs) Handles lv1.DoubleClick
        ' An empty list has nothing to open.
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If
        fatdetai_ac()
    End Sub

    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub tv1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv1.AfterSelect
        ' Selecting a node reloads the list with the month or kind filter only after the first
        ' fill has set lblilk.
        If lblilk.Text = "1" Then
            listeyukle()
        End If
    End Sub

    Private Sub btnbul_Click(sender As Object, e As EventArgs) Handles btnbul.Click
        aramaemri()
    End Sub

    Private Sub cmbara_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbara.KeyPress
        ' Enter in the field combo moves on to the search box. Enter there starts the search.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            e.Handled = True
            txtbul.Focus()
        End If
    End Sub

    Private Sub txtbul_GotFocus(sender As Object, e As EventArgs) Handles txtbul.GotFocus
        ' The search box is highlighted while it has focus and greyed again when it loses it.
        txtbul.BackColor = Color.LightYellow
    End Sub

    Private Sub txtbul_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbul.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            e.Handled = True
            aramaemri()
        End If
    End Sub

    Private Sub txtbul_LostFocus(sender As Object, e As EventArgs) Handles txtbul.LostFocus
        txtbul.BackColor = Color.FromArgb(224, 224, 224)
    End Sub

    Private Sub tv2_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv2.AfterSelect
        If lblilk.Text = "1" Then
            listeyukle()
        End If
    End Sub
    Private Sub cmmayarvarsa_Click(sender As Object, e As EventArgs) Handles cmmayarvarsa.Click
        ' The widening is applied once, adding 60 to each column. The "1" flag makes lisayarkaydet
        ' ask before saving.
        If lbllivarsa.Text = "1" Then Exit Sub
        For i As Integer = 0 To lv1.Columns.Count - 1
            lv1.Columns(i).Width = lv1.Columns(i).Width + 60
        Next i
        lbllivarsa.Text = "1"
    End Sub
    ''' <summary>
    ''' Copies any ListView into a new workbook of a visible Excel instance. Row 1 holds a fixed
    ''' label and the form title, row 2 the column headers, and data starts at row 3.
    ''' </summary>
    Public Sub aktarxls(ByVal listview As System.Windows.Forms.ListView)

        Dim expath_ As String = "CyreVio 6"

        Dim RowCount As Long
        RowCount = listview.Items.Count

        Dim ColumnCount As Integer
        ColumnCount = listview.Columns.Count
        Dim j As Integer

        ' Excel is late-bound through Object and CreateObject, so no interop reference is needed.
        Dim ExcelApp As Object
        Dim ExcelSheet As Object
        ' Start and assign instances of Excel
        ExcelApp = CreateObject("Excel.Application")
        ExcelApp.Workbooks.Add()
        ExcelSheet = ExcelApp.ActiveWorkbook.Sheets(1)
        ' Make Excel object visible
        ExcelApp.Visible = True

        ExcelSheet.Cells(1, 1).Value = expath_             'Firma
        ExcelSheet.Cells(1, 2).Value = Me.Text                      'Rapor adı

        ' Sheet columns are 1-based while ListView columns are 0-based, hence j - 1.
        For j = 1 To ColumnCount
            With ExcelSheet.Cells(2, j)
                .Value = listview.Columns(j - 1).Text
            End With
        Next

        ' Process data
        Dim i As Integer
        Dim k As Long
        ' List item i - 1 goes to sheet row i + 2, e.g. the first item goes to row 3.
        For i = 1 To RowCount
            ExcelSheet.Cells(i + 2, 1).Value = listview.Items(i - 1).Text
            ' SubItems(0) is the item text, so column 1 is written again with the value already
            ' set above.
            For k = 1 To ColumnCount
                j = k - 1
                With ExcelSheet.Cells(i + 2, k)
                    .Value = listview.Items(i - 1).SubItems(j).Text
                End With
            Next
        Next

        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub

    Private Sub cmmexcell_Click(sender As Object, e As EventArgs) Handles cmmexcell.Click
        aktarxls(lv1)
    End Sub

    Private Sub tbtn_akalis_Click(sender As Object, e As EventArgs) Handles tbtn_akalis.Click
        ' The toolbar and menu buttons each show a detail form and call xyeniset on it.
        frm_fatal_akr.Show()
        frm_fatal_akr.xyeniset()
    End Sub
    Private Sub cmmyeniakal_Click(sender As Object, e As EventArgs) Handles cmmyeniakal.Click
        frm_fatal_akr.Show()
        frm_fatal_akr.xyeniset()
    End Sub

    Private Sub cmmkartdetay_Click(sender As Object, e As EventArgs) Handles cmmkartdetay.Click
        fatdetai_ac()
    End Sub
    ''' <summary>
    ''' Sets the shared flags mm and kk. With no selection, SelectedItems(0) throws, and mm becomes
    ''' 0.
    ''' </summary>
    Public Sub fatsecildimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub btndetay_Click(sender As Object, e As EventArgs) Handles btndetay.Click
        fatdetai_ac()
    End Sub
    Public Sub fatdetai_ac()
        ' mm is reset first so a stale 1 from an earlier call cannot let an empty selection
        ' through.
        mm = 0
        fatsecildimi()
        If mm = 0 Then
            MsgBox("Fatura Seçiniz.. !")
            Exit Sub
        End If

        If tv2.SelectedNode.Text = "Akaryakıt Alış" Then
            frm_fatal_akr.Show()
            ' Passes the selected row's id, its ftr_tur (subitem 16), C/H code and name. The kind
            ' selected in tv2 decides which detail form receives them.
            frm_fatal_akr.belirle(lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(16).Text, lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text)
            Exit Sub
        End If
        If tv2.SelectedNode.Text = "Emtia Alış" Then
            frm_fatal_emt.Show()
            frm_fatal_emt.belirle(lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(16).Text, lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text)
            Exit Sub
        End If
        ' Returns use the same goods form as purchases. The passed ftr_tur lets the two be told
        ' apart.
        If tv2.SelectedNode.Text = "Emtia İade" Then
            frm_fatal_emt.Show()
            frm_fatal_emt.belirle(lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(16).Text, lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text)
            Exit Sub
        End If
        If tv2.SelectedNode.Text = "Hizmet Alış" Then
            ' Service invoices open their own form with the same four arguments.
            frm_fatHizmet.Show()
            frm_fatHizmet.belirle(lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(16).Text, lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Shows the goods invoice form and calls xyeniset on it, as the menu item below does.
    ''' </summary>
    Private Sub tbtn_emalis_Click(sender As Object, e As EventArgs) Handles tbtn_emalis.Click
        frm_fatal_emt.Show()
        frm_fatal_emt.xyeniset()
    End Sub
    Private Sub cmmyeniemal_Click(sender As Object, e As EventArgs) Handles cmmyeniemal.Click
        frm_fatal_emt.Show()
        frm_fatal_emt.xyeniset()
    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Shows the service invoice form and calls xyeniset on it, as the menu item below does.
    ''' </summary>
    Private Sub tbtn_hizalis_Click(sender As Object, e As EventArgs) Handles tbtn_hizalis.Click
        frm_fatHizmet.Show()
        frm_fatHizmet.xyeniset()
    End Sub
    Private Sub cmmyenihzmal_Click(sender As Object, e As EventArgs) Handles cmmyenihzmal.Click
        frm_fatHizmet.Show()
        frm_fatHizmet.xyeniset()
    End Sub
End Class
