' Lets the user pick one header row for the customer code and type given to belirle, view its
' detail lines and copy them into another form. The first letter of the type ("A" or "E") chooses
' the table pair to read and the target form, frm_fatal_akr or frm_fatal_emt. Clicking a header in
' lvir loads its lines into lvdet. Saving passes each line to the target's irsaliyeden_ekle, sets
' that form's labels, calls its listehesapla and closes this form. The shared conS connection and
' reader fields are reused throughout.
Imports System
Imports System.Drawing.Color
Imports System.Data.SqlClient

Public Class frm_fatekirsaliye
    ''' <summary>
    ''' Holds the header query text built by akal_irsyukle and emal_irsyukle.
    ''' </summary>
    Dim AramaTerimi As String
    ''' <summary>
    ''' Row index shared by all four loaders; each clears its list and resets this to 0 first, so it
    ''' always equals the index of the item just added.
    ''' </summary>
    Dim ingCount As Integer
    Private Sub frm_fatekirsaliye_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The string values are converted implicitly, giving a fixed 688 by 520 window.
        Me.Width = "688"
        Me.Height = "520"
    End Sub
    Public Sub belirle(ByVal kkod_ As String, ByVal ad_ As String, ByVal irstip_ As String)
        lblchkod.Text = kkod_
        lblchad.Text = ad_
        Me.Text = "Faturaya İrsaliye Ekle ( " & irstip_ & " )"
        lblirstip.Text = irstip_
        If irstip_.Substring(0, 1) = "A" Then
            akal_irsyukle()
        ElseIf irstip_.Substring(0, 1) = "E" Then
            emal_irsyukle()
        End If
    End Sub
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub
    Public Sub akal_irsyukle()
        lvir.Items.Clear()
        lvdet.Items.Clear()
        ingCount = 0
        ' Skips rows whose irs_sahip starts with FTR and filters by customer and sbid. Example:
        ' lb_sube "3" times 1 gives 3, so the text ends "sbid =3 order by irs_tarih".
        AramaTerimi = "Select * From tbl_irsakralm where left(irs_sahip,3) <> 'FTR' and chkod = @chkod and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by irs_tarih"
        Try
            cmd2 = New SqlCommand(AramaTerimi, conS)
            cmd2.Parameters.AddWithValue("@chkod", lblchkod.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                ' Columns are Text = irs_ids, 1 = irs_no, 2 = date, 3 = irs_ozelkod, 4 = aciklama,
                ' 5 = alt_miktar; btnkaydet_Click reads column 3.
                lvir.Items.Add(dread2("irs_ids").ToString, 0)
                lvir.Items(ingCount).SubItems.Add(dread2("irs_no").ToString)
                ' Keeps the first ten characters of the date text; a shorter value throws, and the
                ' Catch leaves the rows already added in place.
                lvir.Items(ingCount).SubItems.Add(dread2("irs_tarih").ToString.Substring(0, 10))
                lvir.Items(ingCount).SubItems.Add(dread2("irs_ozelkod").ToString)
                lvir.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                lvir.Items(ingCount).SubItems.Add(paraformat(dread2("alt_miktar").ToString, "2", False))
                ingCount = ingCount + 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            dread2.Close()
            cmd2.Dispose()
        End Try
    End Sub
    Public Sub emal_irsyukle()
        lvir.Items.Clear()
        lvdet.Items.Clear()
        ingCount = 0
        ' Same as akal_irsyukle but reads tbl_irsemtalm, with the same column layout.
        AramaTerimi = "Select * From tbl_irsemtalm where left(irs_sahip,3) <> 'FTR' and chkod = @chkod and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by irs_tarih"
        Try
            cmd2 = New SqlCommand(AramaTerimi, conS)
            cmd2.Parameters.AddWithValue("@chkod", lblchkod.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                lvir.Items.Add(dread2("irs_ids").ToString, 0)
                lvir.Items(ingCount).SubItems.Add(dread2("irs_no").ToString)
                lvir.Items(ingCount).SubItems.Add(dread2("irs_tarih").ToString.Substring(0, 10))
                lvir.Items(ingCount).SubItems.Add(dread2("irs_ozelkod").ToString)
                lvir.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                lvir.Items(ingCount).SubItems.Add(paraformat(dread2("alt_miktar").ToString, "2", False))
                ingCount = ingCount + 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            dread2.Close()
            cmd2.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Reports the selection through mm: 1, with kk set to the item's text, when an item is
    ''' selected; 0 when SelectedItems(0) throws because none is.
    ''' </summary>
    Public Sub irsecildimi()
        Try
            kk = lvir.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub lvir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvir.Click
        If lvir.Items.Count = 0 Then Exit Sub
        ' Reset so a stale 1 from an earlier call cannot pass for a selection.
        mm = 0
        irsecildimi()
        If mm = 0 Then
            ' "0" is the no-selection marker that btnkaydet_Click refuses to save.
            lblsecirsid.Text = "0"
        Else
            lblsecirsid.Text = lvir.SelectedItems(0).Text
            If lblirstip.Text.Substring(0, 1) = "A" Then
                akal_detayyukle()
            ElseIf lblirstip.Text.Substring(0, 1) = "E" Then
                emal_detayyukle()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the lines of the header whose id is in lblsecirsid. Columns are Text = stokad, 1 =
    ''' stokkod, 2 = miktarlt, 3 = guncelalis, 4 = guncelkdv, 5 = kesafet, 6 = guncelsatis; the save
    ''' step picks them by these indexes.
    ''' </summary>
    Public Sub akal_detayyukle()
        lvdet.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlCommand("Select * From tbl_irsakrald where irs_ids = @irsids", conS)
            cmd2S.Parameters.AddWithValue("@irsids", lblsecirsid.Text)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                lvdet.Items.Add(dread2S("stokad").ToString, 0)
                lvdet.Items(ingCount).SubItems.Add(dread2S("stokkod").ToString)
                lvdet.Items(ingCount).SubItems.Add(paraformat(dread2S("miktarlt").ToString, "3", False))
                lvdet.Items(ingCount).SubItems.Add(paraformat(dread2S("guncelalis").ToString, "3", False))
                lvdet.Items(ingCount).SubItems.Add(paraformat(dread2S("guncelkdv").ToString, "3", False))
                lvdet.Items(ingCount).SubItems.Add(paraformat(dread2S("kesafet").ToString, "3", False))
                lvdet.Items(ingCount).SubItems.Add(paraformat(dread2S("guncelsatis").ToString, "3", False))
                ingCount = ingCount + 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
            ' Set only after every row is read; on an exception the count label keeps its old
            ' text.
            tl_mesaj.Text = lvdet.Items.Count & " Detay "
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Like akal_detayyukle, but column 2 holds miktar and column 5 holds ecarpan, read from
    ''' tbl_irsemtald.
    ''' </summary>
    Public Sub emal_detayyukle()
        lvdet.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlCommand("Select * From tbl_irsemtald where irs_ids = @irsids", conS)
            cmd2S.Parameters.AddWithValue("@irsids", lblsecirsid.Text)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                lvdet.Items.Add(dread2S("stokad").ToString, 0)
                lvdet.Items(ingCount).SubItems.Add(dread2S("stokkod").ToString)
                lvdet.Items(ingCount).SubItems.Add(paraformat(dread2S("miktar").ToString, "3", False))
                lvdet.Items(ingCount).SubItems.Add(paraformat(dread2S("guncelalis").ToString, "3", False))
                lvdet.Items(ingCount).SubItems.Add(paraformat(dread2S("guncelkdv").ToString, "3", False))
                lvdet.Items(ingCount).SubItems.Add(paraformat(dread2S("ecarpan").ToString, "3", False))
                lvdet.Items(ingCount).SubItems.Add(paraformat(dread2S("guncelsatis").ToString, "3", False))
                ingCount = ingCount + 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
            tl_mesaj.Text = lvdet.Items.Count & " Detay "
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        ' Nothing is saved without a header list, loaded lines and a selected id.
        If lvir.Items.Count = 0 Then Exit Sub
        If lvdet.Items.Count = 0 Then Exit Sub
        If lblsecirsid.Text = "0" Then
            MsgBox("İrsaliye Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Disabled so a second click cannot add the same lines again before the form closes.
        btnkaydet.Enabled = False
        If lblirstip.Text.Substring(0, 1) = "A" Then
            ' Arguments go in the order quantity, guncelalis, guncelkdv, stokkod, stokad, kesafet,
            ' guncelsatis, header id, so the target receives the columns reordered.
            For i = 0 To lvdet.Items.Count - 1
                frm_fatal_akr.irsaliyeden_ekle(lvdet.Items(i).SubItems(2).Text, _
                                               lvdet.Items(i).SubItems(3).Text, _
                                               lvdet.Items(i).SubItems(4).Text, _
                                               lvdet.Items(i).SubItems(1).Text, _
                                               lvdet.Items(i).Text, _
                                               lvdet.Items(i).SubItems(5).Text, _
                                               lvdet.Items(i).SubItems(6).Text, _
                                               lblsecirsid.Text)
            Next
            ' Lets pending window messages run before the target's labels are set and its totals
            ' recalculated.
            Application.DoEvents()
            frm_fatal_akr.lblekirsno.Text = lblsecirsid.Text
            ' Copies the selected header's irs_ozelkod (column 3); if several items share the id,
            ' the last match wins.
            For Each irsitem As ListViewItem In lvir.Items
                If irsitem.Text = lblsecirsid.Text Then frm_fatal_akr.lblirsozelkod.Text = irsitem.SubItems.Item(3).Text '// Özel Kod
            Next
            frm_fatal_akr.listehesapla()
        ElseIf lblirstip.Text.Substring(0, 1) = "E" Then
            ' The E target takes seven arguments: column 5 (ecarpan) is not passed, and
            ' guncelsatis follows stokad directly.
            For i = 0 To lvdet.Items.Count - 1
                frm_fatal_emt.irsaliyeden_ekle(lvdet.Items(i).SubItems(2).Text, _
                                               lvdet.Items(i).SubItems(3).Text, _
                                               lvdet.Items(i).SubItems(4).Text, _
                                               lvdet.Items(i).SubItems(1).Text, _
                                               lvdet.Items(i).Text, _
                                               lvdet.Items(i).SubItems(6).Text, _
                                               lblsecirsid.Text)
            Next
            Application.DoEvents()
            frm_fatal_emt.lblekirsno.Text = lblsecirsid.Text
            For Each irsitem As ListViewItem In lvir.Items
                If irsitem.Text = lblsecirsid.Text Then frm_fatal_emt.lblirsozelkod.Text = irsitem.SubItems.Item(3).Text '// Özel Kod
            Next
            frm_fatal_emt.listehesapla()
        End If
        ' Closes only after the target's listehesapla has run on the added lines.
        Me.Close()
    End Sub
End Class
