''' <summary>
''' Lists document rows from tbl_ycekmst in lv1, filtered by a group tree, three radio buttons, a
''' text search or a date range. Every filter writes its SQL into the shared sqlex (and the tree key
''' into sclianahtar) and then calls listedoldur, which runs it on conS, fills lv1 and puts the
''' count and amount total into lvtoplam. The form's size, position and column widths are saved per
''' user in the registry on close and read back during load. The detail and receipt actions hand the
''' selected row's values to frm_cksntyeni or frm_report2.
''' </summary>
Public Class frm_cksntliste
    Dim jsira As Integer
    Dim cnode As TreeNode
    ''' <summary>
    ''' Index of the row most recently added to lv1; listedoldur resets it to 0 and uses it to reach
    ''' that row's subitems.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' True when the selected row's cek_tur is "Portföy"; passed on to the receipt report.
    ''' </summary>
    Dim tahscekmi As Boolean
    Dim tarih1, tarihbugun As Date
    Dim AramaTerimi, ArananNe, toptutar As String
    Dim arananmetin As String

    Private Sub frm_cksntliste_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Saving runs on every close, whichever way the form was closed (button, Esc or window
        ' box).
        lisayarkaydet()
    End Sub
    Private Sub frm_cksntliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' filtreyukle also restores the saved layout and selects the first group, so the tree and
        ' the layout are ready before the combo boxes are filled.
        filtreyukle()
        aramakrityukle()
        cmbxsor.Items.Clear()
        cmbxsor.Items.Add("Vade Tarihi")
        cmbxsor.Items.Add("İşlem Tarihi")
        cmbxsor.Items.Add("Ciro/Takas Tarihi")
        ' Index 0 makes the due date the default field for the date-range query in btntarbak.
        cmbxsor.SelectedIndex = 0

    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    Sub aramakrityukle()
        cmbara.Items.Clear()
        cmbara.Items.Add("C/H Adı")
        cmbara.Items.Add("Evrak No")
        cmbara.Items.Add("Evrak Sahibi")
        cmbara.Items.Add("Özel Kod")
        cmbara.Items.Add("Hesap No")
        cmbara.SelectedIndex = 0
    End Sub
    Sub lisayarkaydet()
        ' lbllivarsa becomes "1" only after cmmayarvarsa widens the columns; answering No skips
        ' the whole save, including size and position.
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", vbYesNo + vbQuestion, "Onay")
            If ans = vbNo Then Exit Sub
        End If
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "CLLSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "CLLHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "CLLLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "CLLTP", Me.Top)
            ' The "01" marker tells lisayaroku that per-column widths were stored and can be read
            ' back.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "CLSTS", "01")
            For isd = 0 To lv1.Columns.Count - 1
                ' Column widths go into a CLSTS subkey with one value per column index; Str puts a
                ' leading space before positive numbers, so Str(3) gives " 3" and Trim turns it
                ' into the value name "3".
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text + "\CLSTS", Trim(Str(isd)), lv1.Columns(isd).Width)
            Next

        Catch ex As Exception
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try
    End Sub
    Sub lisayaroku()
        Try
            ' The defaults are strings, and a default width of "50" is below the 200 threshold, so
            ' a user with no saved layout keeps the designer size.
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "CLLSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "CLLHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "CLLLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "CLLTP", "10")
            If widdd = "" Then Exit Sub
            ' A saved width or height under 200 discards the whole saved layout, column widths
            ' included, so a collapsed window is not restored.
            If widdd * 1 < 200 Or heiii * 1 < 200 Then : Exit Sub : End If
            Me.Width = widdd * 1
            Me.Height = heiii * 1
            Me.Left = lefff * 1
            Me.Top = toppp * 1
            ' Column widths are applied only if lisayarkaydet wrote the "01" marker; any read or
            ' conversion error is swallowed and leaves the rest as it is.
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "CLSTS", "00")
            If lsavarmi = "01" Then
                For isd = 0 To lv1.Columns.Count - 1
                    lv1.Columns(isd).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text + "\CLSTS", Trim(Str(isd)), "10")
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    Sub filtreyukle()
        lisayaroku()
        tv1.Nodes.Clear()
        ' Arguments are key, text and image index; the two root nodes are "Tüm Gruplar" (the
        ' status groups) and "Diğer" (extra filters).
        tv1.Nodes.Add("Tüm Gruplar", "Tüm Gruplar", 3)
        tv1.Nodes.Add("Diğer", "Diğer", 3)
        ' jsira is set here but not read anywhere else in this class.
        jsira = 1
        gruplaryukle()
        ' gruplaryukle leaves cnode on node 0, so it is moved to the "Diğer" root before the extra
        ' filters are added.
        cnode = tv1.Nodes(1)
        cnode.Nodes.Add("ek2", "..Kendi Çeki(Gelen)", 7)
        cnode.Nodes.Add("ek3", "..Ciro Çekler(Gelen)", 7)
        ' The two amount filters use strict comparisons, so a document whose amount is exactly
        ' 5000 matches neither node.
        cnode.Nodes.Add("ek1", "..Tutar > 5000", 7)
        cnode.Nodes.Add("ek5", "..Tutar < 5000", 7)
        Try
            ' Expanding both roots is attempted inside Try, so a tree without children does not
            ' stop loading.
            tv1.Nodes(0).Nodes(0).EnsureVisible()
            tv1.Nodes(1).Nodes(0).EnsureVisible()
        Catch ex As Exception
        End Try

        Try
            ' Selecting a node raises AfterSelect, which reloads the list only when lblilk already
            ' holds "1"; if there is no child, the fallback selects the root itself.
            tv1.SelectedNode = tv1.Nodes(0).Nodes(0)
        Catch ex As Exception
            Try
                tv1.SelectedNode = tv1.Nodes(0)
            Catch ex2 As Exception
            End Try
        End Try

    End Sub
    ''' <summary>
    ''' The node texts are compared directly against the cek_tur column in listeyukle and btntarbak,
    ''' so they must match the stored status values exactly.
    ''' </summary>
    Sub gruplaryukle()
        cnode = tv1.Nodes(0)
        cnode.Nodes.Add("Portföy", "Portföy", 5)
        cnode.Nodes.Add("Verilen Yeni", "Verilen Yeni", 5)
        cnode.Nodes.Add("Verilen Eski", "Verilen Eski", 5)
        cnode.Nodes.Add("Takasta", "Takasta", 5)
        cnode.Nodes.Add("Ciro Edilen", "Ciro Edilen", 5)
        cnode.Nodes.Add("Tahsil Edilen", "Tahsil Edilen", 5)
        cnode.Nodes.Add("Karşılıksız", "Karşılıksız", 5)
    End Sub
    Sub aramaemri()
        ' The trimmed text is written back into the box, so a search made only of spaces is
        ' rejected as empty.
        txtbul.Text = Trim(txtbul.Text)
        If txtbul.Text = "" Then
            xmesaj(Me.Text, "Arama Metni Kısa", False)
            Exit Sub
        End If
        AramaTerimi = "Select * From tbl_ycekmst "
        ' If cmbara's text matches none of the five options, ArananNe keeps the column chosen in
        ' the previous search.
        If cmbara.Text = "Evrak No" Then
            ArananNe = " cekno "
        ElseIf cmbara.Text = "C/H Adı" Then
            ArananNe = " ch_ad "
        ElseIf cmbara.Text = "Evrak Sahibi" Then
            ArananNe = " ceksahibi "
        ElseIf cmbara.Text = "Özel Kod" Then
            ArananNe = " ozelkod1 "
        ElseIf cmbara.Text = "Hesap No" Then
            ArananNe = " hesapno "
        End If
        ' Only the search value is a parameter; the column name is inserted as text from the fixed
        ' list above.
        sqlex = AramaTerimi + " where sbid <> 999 and " + ArananNe + " like @aranan order by vadetarihi"
        ' The pattern matches anywhere in the column: typing ab gives %ab%.
        arananmetin = "%" + txtbul.Text + "%"
        listedoldur()
        ' Cleared straight after the query so that later tree or date lists, whose SQL has no
        ' @aranan, do not get the parameter.
        arananmetin = Nothing
    End Sub
    Sub listeyukle()
        Try
            ' With no node selected, SelectedNode is Nothing and the exception path uses "*",
            ' which falls through to the cek_tur comparison in the Else branches.
            sclianahtar = tv1.SelectedNode.Text
        Catch ex As Exception
            sclianahtar = "*"
        End Try
        ' The "Diğer" root is only a container for its children and loads nothing.
        If sclianahtar = "Diğer" Then : Exit Sub : End If
        sclianahtar = Trim(sclianahtar)

        ' rdTum lists every row, rdCEK excludes rows whose sube is 'SENET', and rdSenet keeps only
        ' those; if none is checked, sqlex keeps its previous text and that query runs again.
        If rdTum.Checked = True Then
            If sclianahtar = "Tüm Gruplar" Then
                sqlex = "Select * From tbl_ycekmst order by vadetarihi"
            ElseIf sclianahtar = "..Kendi Çeki(Gelen)" Then
                sqlex = "Select * From tbl_ycekmst where  rp1 ='Kendi Çeki' order by vadetarihi"
            ElseIf sclianahtar = "..Ciro Çekler(Gelen)" Then
                sqlex = "Select * From tbl_ycekmst where  rp1 ='Ciro Çek' order by vadetarihi"
            ElseIf sclianahtar = "..Tutar > 5000" Then
                ' Amount filters also sort by tutar, so documents due on the same date are listed
                ' by amount.
                sqlex = "Select * From tbl_ycekmst where  tutar >  5000 order by vadetarihi,tutar"
            ElseIf sclianahtar = "..Tutar < 5000" Then
                sqlex = "Select * From tbl_ycekmst where  tutar <  5000 order by vadetarihi,tutar"
            Else
                ' Any other node text is treated as a status value and matched against cek_tur.
                sqlex = "Select * From tbl_ycekmst where  cek_tur ='" + sclianahtar + "' order by vadetarihi"
            End If
        ElseIf rdCEK.Checked = True Then
            If sclianahtar = "Tüm Gruplar" Then
                sqlex = "Select * From tbl_ycekmst where sube <> 'SENET' order by vadetarihi"
            ElseIf sclianahtar = "..Kendi Çeki(Gelen)" Then
                sqlex = "Select * From tbl_ycekmst where sube <> 'SENET' and  rp1 ='Kendi Çeki' order by vadetarihi"
            ElseIf sclianahtar = "..Ciro Çekler(Gelen)" Then
                sqlex = "Select * From tbl_ycekmst where sube <> 'SENET' and  rp1 ='Ciro Çek' order by vadetarihi"
            ElseIf sclianahtar = "..Tutar > 5000" Then
                sqlex = "Select * From tbl_ycekmst where sube <> 'SENET' and  tutar >  5000 order by vadetarihi,tutar"
            ElseIf sclianahtar = "..Tutar < 5000" Then
                sqlex = "Select * From tbl_ycekmst where sube <> 'SENET' and  tutar <  5000 order by vadetarihi,tutar"
            Else
                sqlex = "Select * From tbl_ycekmst where sube <> 'SENET' and  cek_tur ='" + sclianahtar + "' order by vadetarihi"
            End If
        ElseIf rdSenet.Checked = True Then
            If sclianahtar = "Tüm Gruplar" Then
                sqlex = "Select * From tbl_ycekmst where sube = 'SENET'  order by vadetarihi"
            ElseIf sclianahtar = "..Kendi Çeki(Gelen)" Then
                sqlex = "Select * From tbl_ycekmst where sube = 'SENET' and  rp1 ='Kendi Çeki' order by vadetarihi"
            ElseIf sclianahtar = "..Ciro Çekler(Gelen)" Then
                sqlex = "Select * From tbl_ycekmst where sube = 'SENET' and  rp1 ='Ciro Çek' order by vadetarihi"
            ElseIf sclianahtar = "..Tutar > 5000" Then
                sqlex = "Select * From tbl_ycekmst where sube = 'SENET' and  tutar >  5000 order by vadetarihi,tutar"
            ElseIf sclianahtar = "..Tutar < 5000" Then
                sqlex = "Select * From tbl_ycekmst where sube = 'SENET' and  tutar <  5000 order by vadetarihi,tutar"
            Else
                sqlex = "Select * From tbl_ycekmst where sube = 'SENET' and  cek_tur ='" + sclianahtar + "' order by vadetarihi"
            End If
        End If
        listedoldur()
    End Sub
    Sub listedoldur()
        ' Both the document list and the totals list are rebuilt from scratch on each run.
        lv1.Items.Clear()
        lvtoplam.Items.Clear()
        ' Setting lblilk to "1" is what later lets tree selections and radio changes reload the
        ' list.
        ingCount = 0 : lblilk.Text = "1" : toptutar = "0"
        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            If arananmetin IsNot Nothing Then cmd2.Parameters.AddWithValue("@aranan", arananmetin)
            ' The transaction and endorsement date lists of btntarbak take their dates and the
            ' tree's status as parameters.
            If sqlex.Contains("@tarih1") Then cmd2.Parameters.AddWithValue("@tarih1", dt1.Value.Date) : cmd2.Parameters.AddWithValue("@tarih2", dt2.Value.Date.AddDays(1))
            ' The status parameter reuses sclianahtar as btntarbak left it, so the date lists
            ' filter by the node selected when the button was pressed.
            If sqlex.Contains("@cek_tur") Then cmd2.Parameters.AddWithValue("@cek_tur", sclianahtar)
            dread2 = cmd2.ExecuteReader
            While dread2.Read
                If dread2("sube").ToString = "SENET" Then
                    lv1.Items.Add(dread2("cek_id").ToString, 5)
                Else
                    lv1.Items.Add(dread2("cek_id").ToString, 0)
                End If
                ' Rows are added in order to a cleared list, so ingCount always equals the index
                ' of the item just added.
                lv1.Items(ingCount).SubItems.Add(dread2("cek_tur").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("banka").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("sube").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("hesapno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("cekno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("kesideyer").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("vadetarihi").ToString.Substring(0, 10))
                lv1.Items(ingCount).SubItems.Add(dread2("ceksahibi").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("tutar").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2("doviz").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("ch_kod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("ch_ad").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("tarih").ToString.Substring(0, 16))
                lv1.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("ozelkod1").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("ozelkod2").ToString)
                If dread2("sube").ToString = "SENET" Then
                    lv1.Items(ingCount).BackColor = Color.LightYellow
                End If
                ' toptutar is kept as a string, and each row's tutar is added through late-bound
                ' numeric conversion.
                toptutar = toptutar * 1 + dread2("tutar").ToString * 1
                ingCount = ingCount + 1
            End While
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            ' Rows read before the error stay in the list, and the count and total below are
            ' computed from them.
            xmesaj(Me.Text, "Liste Eksik Yüklendi ! " & ex.Message, True)
            dread2.Close()
            cmd2.Dispose()
        End Try
        tlli_mesaj.Text = lv1.Items.Count & " Evrak Listelendi."
        ' The count goes through the same formatter as the total, but with the currency flag
        ' False.
        toplamliekle("Ecrak Sayısı", lv1.Items.Count, False)
        toplamliekle("Toplam", toptutar, True)
    End Sub
    ''' <summary>
    ''' Adds one label row to lvtoplam with the value formatted by paraformat to two places; parami_
    ''' selects the money format.
    ''' </summary>
    Sub toplamliekle(ByVal ne_ As String, ByVal tutar_ As String, ByVal parami_ As Boolean)
        lvtoplam.Items.Add(ne_)
        lvtoplam.Items(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub

    Private Sub tv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tv1.KeyPress
        ' Character 27 is Esc; marking it handled stops further processing of the key before the
        ' form closes.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub lv1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv1.ColumnClick
        SortMyListView(lv1, e.Column, False, True) : xmesaj(Me.Text, "Sıralama " & Me.lv1.Columns(e.Column).Text & " Olarak Değiştirildi !", False)
    End Sub

    Private Sub lv1_DoubleClick(sender As Object, e As EventArgs) Handles lv1.DoubleClick
        evrakdetac()
    End Sub

    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub tv1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv1.AfterSelect
        ' Changes made before the first listedoldur call (while lblilk is not "1") do not load
        ' anything.
        If lblilk.Text = "1" Then : listeyukle() : End If
    End Sub

    Private Sub btnbul_Click(sender As Object, e As EventArgs) Handles btnbul.Click
        aramaemri()
    End Sub

    Private Sub cmbara_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbara.KeyPress
        ' Enter in the field combo moves focus to the search box, where Enter starts the search.
        If e.KeyChar = Chr(13) Then
            e.Handled = True : txtbul.Focus()
        End If
    End Sub

    Private Sub txtbul_GotFocus(sender As Object, e As EventArgs) Handles txtbul.GotFocus
        txtbul.BackColor = Color.LightYellow
    End Sub

    Private Sub txtbul_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbul.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            aramaemri()
        End If
    End Sub

    Private Sub txtbul_LostFocus(sender As Object, e As EventArgs) Handles txtbul.LostFocus
        txtbul.BackColor = Color.FromArgb(224, 224, 224)
    End Sub

    Private Sub btntarbak_Click(sender As Object, e As EventArgs) Handles btntarbak.Click
        ' The list is cleared before the node is checked, so a rejected selection leaves an empty
        ' list while lvtoplam keeps its old totals.
        lv1.Items.Clear()
        Try
            sclianahtar = tv1.SelectedNode.Text
        Catch ex As Exception
            sclianahtar = "*"
        End Try
        sclianahtar = Trim(sclianahtar)
        ' Nodes whose text starts with ".." are the extra filters under "Diğer"; date lists accept
        ' only a status group or "Tüm Gruplar".
        If sclianahtar = "Diğer" Or sclianahtar.Substring(0, 2) = ".." Then
            MsgBox("Evrak Türü Seçimi !", vbExclamation, Nothing)
            Exit Sub
        End If

        ' The due date filters on vadetarihi, the transaction date on tarih, and the endorsement or
        ' clearing date on the date of the document's "Ciro" or "Takas" history row. Those two
        ' dates carry the time of day, so their range runs up to the start of the day after dt2.
        If cmbxsor.SelectedIndex = 0 Then
            If sclianahtar = "Tüm Gruplar" Then
                ' Due dates are compared as literal strings parsed with SQL Server style 103
                ' (day/month/year), inclusive at both ends, so this depends on the short date
                ' format of the machine.
                sqlex = "Select * From tbl_ycekmst where  vadetarihi >= convert(datetime,'" + dt1.Value.ToShortDateString + "',103) and vadetarihi <= convert(datetime,'" + dt2.Value.ToShortDateString + "',103) order by vadetarihi"
            Else
                sqlex = "Select * From tbl_ycekmst where  cek_tur ='" + sclianahtar + "' and vadetarihi >= convert(datetime,'" + dt1.Value.ToShortDateString + "',103) and vadetarihi <= convert(datetime,'" + dt2.Value.ToShortDateString + "',103) order by vadetarihi"
            End If
        ElseIf cmbxsor.SelectedIndex = 1 Then
            If sclianahtar = "Tüm Gruplar" Then
                sqlex = "Select * From tbl_ycekmst where  tarih >= @tarih1 and tarih < @tarih2 order by tarih"
            Else
                sqlex = "Select * From tbl_ycekmst where  cek_tur = @cek_tur and tarih >= @tarih1 and tarih < @tarih2 order by tarih"
            End If
        Else
            If sclianahtar = "Tüm Gruplar" Then
                sqlex = "Select * From tbl_ycekmst where  cek_id in (Select cek_id From tbl_ycekdet where (islem = 'Ciro' or islem = 'Takas') and tarih >= @tarih1 and tarih < @tarih2) order by vadetarihi"
            Else
                sqlex = "Select * From tbl_ycekmst where  cek_tur = @cek_tur and cek_id in (Select cek_id From tbl_ycekdet where (islem = 'Ciro' or islem = 'Takas') and tarih >= @tarih1 and tarih < @tarih2) order by vadetarihi"
            End If
        End If
        listedoldur()
    End Sub

    Private Sub rdTum_CheckedChanged(sender As Object, e As EventArgs) Handles rdTum.CheckedChanged
        ' CheckedChanged fires both when a button is checked and when it is unchecked, so one
        ' change of choice can reload the list twice.
        If lblilk.Text = "1" Then : listeyukle() : End If
    End Sub

    Private Sub rdCEK_CheckedChanged(sender As Object, e As EventArgs) Handles rdCEK.CheckedChanged
        If lblilk.Text = "1" Then : listeyukle() : End If
    End Sub

    Private Sub cmmayarvarsa_Click(sender As Object, e As EventArgs) Handles cmmayarvarsa.Click
        ' Widening applies only once; until the flag is cleared, further clicks change nothing.
        If lbllivarsa.Text = "1" Then : Exit Sub : End If
        ' Every column grows by 60 pixels, e.g. a 100-pixel column becomes 160.
        For isd = 0 To lv1.Columns.Count - 1
            lv1.Columns(isd).Width = lv1.Columns(isd).Width + 60
        Next
        ' This flag makes lisayarkaydet ask for confirmation before saving the layout.
        lbllivarsa.Text = "1"
    End Sub

    Private Sub cmmexcell_Click(sender As Object, e As EventArgs) Handles cmmexcell.Click
        aktarxls(lv1)
    End Sub
    Sub aktarxls(ByVal listview As System.Windows.Forms.ListView)
        Dim Baslik As String = "CyreVio 6"
        Dim satirsayisi As Long = listview.Items.Count
        Dim kolonsayisi As Integer = listview.Columns.Count
        Dim satirsira As Integer
        Dim kolonsira As Long, kolonsiraint As Integer, ExcelObj, ExcelSheet As Object
        ' Excel is started by late-bound COM automation and made visible before filling, so the
        ' user sees the cells being written.
        ExcelObj = CreateObject("Excel.Application")
        ExcelObj.Workbooks.Add()
        ExcelSheet = ExcelObj.ActiveWorkbook.Sheets(1)
        ExcelObj.Visible = True
        ' Row 1 holds a heading and the form caption, row 2 the column headings, and data starts
        ' at row 3.
        ExcelSheet.Cells(1, 1).Value = Baslik
        ExcelSheet.Cells(1, 2).Value = Me.Text
        For satirsira = 1 To kolonsayisi
            ExcelSheet.Cells(2, satirsira).Value = listview.Columns(satirsira - 1).Text
        Next
        For satirsira = 1 To satirsayisi
            ExcelSheet.Cells(satirsira + 2, 1).Value = listview.Items(satirsira - 1).Text
            For kolonsira = 1 To kolonsayisi
                kolonsiraint = kolonsira - 1
                ExcelSheet.Cells(satirsira + 2, kolonsira).Value = listview.Items(satirsira - 1).SubItems(kolonsiraint).Text
            Next
        Next
        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        cekyenigit()
    End Sub

    Sub cekyenigit()
        ' The form is shown first, then initialised, then switched to new-entry mode; belirle_yeni
        ' runs after ilkyuklemeler.
        frm_cksntyeni.Show()
        frm_cksntyeni.ilkyuklemeler()
        frm_cksntyeni.belirle_yeni()
    End Sub

    Private Sub cmmyenistok_Click(sender As Object, e As EventArgs) Handles cmmyenistok.Click
        cekyenigit()
    End Sub

    Private Sub cmmkartdetay_Click(sender As Object, e As EventArgs) Handles cmmkartdetay.Click
        evrakdetac()
    End Sub
    Sub evraksecildimi()
        Try
            ' SelectedItems(0) throws when nothing is selected, so the shared flag mm reports 1
            ' only when a row is selected.
            kk = lv1.SelectedItems(0).Text : mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Sub evrakdetac()
        If lv1.Items.Count = 0 Then : Exit Sub : End If
        mm = 0 : evraksecildimi()
        If mm = 0 Then : Exit Sub : End If
        frm_cksntyeni.Show()
        frm_cksntyeni.ilkyuklemeler()
        ' Passes the row's cek_id together with subitems 11 and 12, which listedoldur fills with
        ' ch_kod and ch_ad.
        frm_cksntyeni.belirle(lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(11).Text, lv1.SelectedItems(0).SubItems(12).Text)
    End Sub

    Private Sub btndetay_Click(sender As Object, e As EventArgs) Handles btndetay.Click
        evrakdetac()
    End Sub

    Private Sub cmmevdekont_Click(sender As Object, e As EventArgs) Handles cmmevdekont.Click
        If lv1.Items.Count = 0 Then : Exit Sub : End If
        mm = 0 : evraksecildimi()
        If mm = 0 Then : Exit Sub : End If
        ' Subitem 1 holds cek_tur, the same status text that is shown in the group tree.
        If lv1.SelectedItems(0).SubItems(1).Text = "Portföy" Then
            tahscekmi = True
        Else
            tahscekmi = False
        End If
        frm_report2.Show()
        ' Subitem 9 is the formatted tutar text; it is converted back to a number with *1 before
        ' it is passed to yaz.
        frm_report2.rpr_cekdekont(lv1.SelectedItems(0).Text, yaz(lv1.SelectedItems(0).SubItems(9).Text * 1), "0", tahscekmi)
    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged

    End Sub
End Class
