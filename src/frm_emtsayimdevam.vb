' Lets the user enter counted stock quantities for one count number and group, loaded from
' tbl_emtsymdet into lv2. belirle must run first: it fills the header labels that every query
' reads, then loads the rows and selects the first one unless the status is "Bitti". Quantities
' can be entered row by row in txtsayilan and pushed into the list with btnekle, or entered
' through the barcode panel, which writes straight to the table. btnkaydet sends the group totals
' and each row flagged "2" in column 8 to push_emt_sayimgrup and push_emt_sayimdetay. The selected
' row index is kept as text in lblsecilikayit, and lblkayit records that a save has happened.
Imports System.Data.SqlClient

Public Class frm_emtsayimdevam
    ''' <summary>
    ''' Row index used while filling lv2; it matches Items indexes because the list is cleared
    ''' before loading.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' Number of rows flagged "2", kept as text and converted back with "* 1" on each use.
    ''' </summary>
    Dim sasayilan As String
    Dim topmik As String
    Dim toptut As String
    Dim samayan As String
    Dim b2sql As String
    Dim strSqlx As String
    Dim ddeger As Integer
    ''' <summary>
    ''' Command for the barcode panel's UPDATE; cmdrx serves the single-flag UPDATE in btnekle.
    ''' </summary>
    Private cmdMR3 As New SqlCommand
    Private cmdrx As New SqlCommand

    Private Sub frm_emtsayimdevam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 872
        Me.Height = 564
        ' The barcode panel starts hidden and is shown only by btnbarkoku.
        Panelbark.Visible = False
    End Sub

    Public Sub belirle(sayimno_ As String, depo_ As String, grup_ As String, tarih_ As String, durum_ As String)
        lblsayimno.Text = sayimno_
        lbldepo.Text = depo_
        lblgrup.Text = grup_
        lbltarih.Text = tarih_
        ' detaydoldur reads lblsayimno and lblgrup, so those labels must be set before this call.
        detaydoldur()
        lblsdurum.Text = durum_

        ' A finished count is read-only: saving, the file button and quantity entry are disabled
        ' and no row is loaded into the editors.
        If durum_ = "Bitti" Then
            btnkaydet.Enabled = False
            btndosya.Enabled = False
            txtsayilan.Enabled = False
        Else
            ilkkayitsec()
        End If


    End Sub

    Public Sub ilkkayitsec()
        ' With no rows, kayitgoster would throw on Items(0), so nothing is selected.
        If lv2.Items.Count = 0 Then Exit Sub
        lblsecilikayit.Text = "0"
        kayitgoster(lblsecilikayit.Text * 1)
    End Sub

    ''' <summary>
    ''' Copies the row's columns into the editors: 0 code, 1 barcode, 2 name, 3 expected, 4 counted,
    ''' 5 difference, 6 price, 7 difference amount.
    ''' </summary>
    Public Sub kayitgoster(sira_ As Integer)
        Try
            lv2.Items(sira_).Selected = True
            With lv2.Items(sira_)
                lblstokkod.Text = .Text
                txtbarkod.Text = .SubItems(1).Text
                lblstokad.Text = .SubItems(2).Text
                lblilkmiktar.Text = .SubItems(3).Text
                txtsayilan.Text = .SubItems(4).Text
                lblmikfark.Text = .SubItems(5).Text
                lblbfiyat.Text = .SubItems(6).Text
                lblfarktutar.Text = .SubItems(7).Text
            End With
        Catch Ex As Exception
            MsgBox("Liste Sonu !")
            ilkkayitsec()
        End Try

        ' After a wrap sira_ is still out of range, so this throws and the error is ignored.
        Try
            lv2.Items(sira_).EnsureVisible()
        Catch ex As Exception

        End Try

        ' Selecting the whole text lets the next keystrokes replace the old count.
        Try
            txtsayilan.SelectAll()
            txtsayilan.Focus()
        Catch Ex As Exception

        End Try

    End Sub

    Public Sub detaydoldur()
        lv2.Items.Clear()
        ' Nothing resets the Integer to 0.
        ingCount = Nothing
        Try
            cmd2S = New SqlCommand("Select * From tbl_emtsymdet WHERE sayimno =@sayimno and grupad =@grupad order by stokad", conS)
            cmd2S.Parameters.AddWithValue("@sayimno", lblsayimno.Text)
            cmd2S.Parameters.AddWithValue("@grupad", lblgrup.Text)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                ' Subitems are added in the same column order that kayitgoster, toplambul and
                ' btnkaydet read.
                lv2.Items.Add(dread2S.Item("kod").ToString, 0)
                lv2.Items(ingCount).SubItems.Add(dread2S.Item("barkod").ToString)
                lv2.Items(ingCount).SubItems.Add(dread2S.Item("stokad").ToString)
                lv2.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("vmiktar").ToString, "2", False))
                lv2.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("vsayim").ToString, "2", False))
                lv2.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("fark").ToString, "2", False))
                lv2.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("bfiyat").ToString, "2", True))
                lv2.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("toplam").ToString, "2", True))
                ' A non-zero dsayim means the row was already counted: flag "2" and a yellow
                ' background; otherwise flag "1".
                If dread2S.Item("dsayim").ToString * 1 <> 0 Then
                    lv2.Items(ingCount).SubItems.Add("2")
                    lv2.Items(ingCount).BackColor = Color.LightYellow
                Else
                    lv2.Items(ingCount).SubItems.Add("1")
                End If
                ingCount = ingCount + 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        If lv2.Items.Count = 0 Then
            xmesaj(Me.Text, "Kapatıldı.", False)
            Me.Close()
            Exit Sub
        End If
        sayilankontrol()
        ' sasayilan is also 0 once a save has set lblkayit, so the form closes without asking.
        If sasayilan * 1 = 0 Then
            xmesaj(Me.Text, "Kapatıldı.", False)
            Me.Close()
            Exit Sub
        End If
        ' Rows loaded with dsayim set also count here, so this question can appear even if nothing
        ' was typed in this session.
        ans = MsgBox("Sayım Girişi Yapıldı Ancak Kaydedilmedi." & vbNewLine & "Kayıt Yapılmadan Çıkmak İstiyor musunuz ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbYes Then
            xmesaj(Me.Text, "Kapatıldı.", False)
            Me.Close()
            Exit Sub
        End If
    End Sub

    Public Sub sayilankontrol()
        ' Counting runs only while lblkayit is "0", that is, before any save in this form.
        If lblkayit.Text = "0" Then
            sasayilan = "0"
            samayan = "0"
            For i = 0 To lv2.Items.Count - 1
                If lv2.Items(i).SubItems(8).Text = "2" Then
                    sasayilan = sasayilan * 1 + 1
                Else
                    samayan = samayan * 1 + 1
                End If
            Next

        Else
            sasayilan = "0"
        End If


    End Sub

    Private Sub txtsayilan_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtsayilan.KeyPress
        ' Enter moves focus to btnekle, so a second Enter adds the row.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            btnekle.Focus()
        End If
        ' Only digits, backspace and the comma decimal separator are accepted.
        If Not Char.IsDigit(e.KeyChar) Then ' rakam olmayacak
            If e.KeyChar <> ChrW(Keys.Back) Then 'silme tusu var
                If e.KeyChar <> ","c Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtsayilan_LostFocus(sender As Object, e As EventArgs) Handles txtsayilan.LostFocus
        mm = rakamkontrol(txtsayilan.Text, False)
        ' Input that rakamkontrol rejects with 0 becomes "0" before the difference is
        ' recalculated.
        If mm = 0 Then txtsayilan.Text = "0"
        satirhesapla()
    End Sub

    ''' <summary>
    ''' Difference is expected minus counted: with expected 10 and counted 7 it is 3, and at price
    ''' 2,5 the amount is 7,5 before formatting.
    ''' </summary>
    Public Sub satirhesapla()
        lblmikfark.Text = lblilkmiktar.Text * 1 - txtsayilan.Text * 1
        lblfarktutar.Text = paraformat(lblmikfark.Text * lblbfiyat.Text, "2", True)
    End Sub
    Private Sub btnekle_Click(sender As Object, e As EventArgs) Handles btnekle.Click
        If lv2.Items.Count = 0 Then Exit Sub
        If lblsdurum.Text = "Bitti" Then
            MsgBox("Kapalı Sayımda İşlem Yapılamaz !", vbInformation)
            Exit Sub
        End If
        ' Recalculated here so the values written to the row always match the current txtsayilan.
        satirhesapla()
        lv2.Items(CInt(lblsecilikayit.Text * 1)).SubItems(4).Text = txtsayilan.Text
        lv2.Items(CInt(lblsecilikayit.Text * 1)).SubItems(5).Text = lblmikfark.Text
        lv2.Items(CInt(lblsecilikayit.Text * 1)).SubItems(7).Text = lblfarktutar.Text
        ' Flag "2" marks the row as counted for sayilankontrol and btnkaydet.
        lv2.Items(CInt(lblsecilikayit.Text * 1)).SubItems(8).Text = "2"
        lv2.Items(CInt(lblsecilikayit.Text * 1)).ForeColor = Color.Gray
        Try
            ' Only dsayim is stored here, and errors are ignored; the quantities reach the
            ' database only through btnkaydet.
            strSqlx = " UPDATE tbl_emtsymdet SET dsayim =1 WHERE sayimno =@sayimno and grupad =@grupad and kod=@kod"
            cmdrx = New SqlCommand(strSqlx, conS)
            cmdrx.Parameters.AddWithValue("@sayimno", lblsayimno.Text)
            cmdrx.Parameters.AddWithValue("@grupad", lblgrup.Text)
            cmdrx.Parameters.AddWithValue("@kod", lv2.Items(CInt(lblsecilikayit.Text * 1)).Text)
            cmdrx.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        ' Moves to the next row; going past the last row is handled by kayitgoster.
        lblsecilikayit.Text = lblsecilikayit.Text * 1 + 1
        kayitgoster(lblsecilikayit.Text * 1)

    End Sub

    Private Sub lv2_Click(sender As Object, e As EventArgs) Handles lv2.Click
        If lv2.Items.Count = 0 Then Exit Sub
        ' Clicks on a finished count do not load rows into the editors.
        If lblsdurum.Text = "Bitti" Then
            Exit Sub
        End If
        lblsecilikayit.Text = lv2.SelectedItems(0).Index
        kayitgoster(lblsecilikayit.Text * 1)
    End Sub

    ''' <summary>
    ''' Sums difference (column 5) and amount (column 7) over every row, counted or not: differences
    ''' 3 and -1 give topmik 2.
    ''' </summary>
    Public Sub toplambul()
        topmik = "0"
        toptut = "0"
        For i = 0 To lv2.Items.Count - 1
            topmik = topmik * 1 + lv2.Items(i).SubItems(5).Text * 1
            toptut = toptut * 1 + lv2.Items(i).SubItems(7).Text * 1
        Next
    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        If lv2.Items.Count = 0 Then Exit Sub
        sasayilan = "0"
        samayan = "0"
        For i = 0 To lv2.Items.Count - 1
            If lv2.Items(i).SubItems(8).Text = "2" Then
                sasayilan = sasayilan * 1 + 1
            Else
                samayan = samayan * 1 + 1
            End If
        Next

        ' Saving is refused until at least one row is flagged.
        If sasayilan * 1 = 0 Then
            MsgBox("Henüz Sayım Girişi Yapılmamış !", vbExclamation)
            Exit Sub
        End If

        pbsayim.Maximum = lv2.Items.Count
        ' The button is disabled during the save, and DoEvents lets the form repaint before the
        ' long loop.
        btnkaydet.Enabled = False
        Application.DoEvents()

        toplambul()

        ' The final argument is True only when every row carries flag "2".
        If samayan * 1 = "0" Then
            push_emt_sayimgrup(lblsayimno.Text, lblgrup.Text, topmik, toptut, True)
        Else
            push_emt_sayimgrup(lblsayimno.Text, lblgrup.Text, topmik, toptut, False)
        End If

        For i = 0 To lv2.Items.Count - 1
            ' Values run from 0 to Count - 1, staying within Maximum.
            pbsayim.Value = i
            ' Only flagged rows are sent as detail records.
            If lv2.Items(i).SubItems(8).Text = "2" Then
                push_emt_sayimdetay(lblsayimno.Text, lblgrup.Text, lv2.Items(i).Text, lv2.Items(i).SubItems(4).Text, lv2.Items(i).SubItems(5).Text, lv2.Items(i).SubItems(7).Text)
            End If
        Next
        pbsayim.Value = pbsayim.Maximum
        ' Marks the form as saved so btnkapat closes without asking.
        lblkayit.Text = "1"
        MsgBox("Kayıt Başarılı !")
        ' Refreshes the other count forms only if they are open.
        If frm_emtsayimyeni.Visible Then frm_emtsayimyeni.grupdoldursayim()
        If frm_emtsayimliste.Visible Then frm_emtsayimliste.listeyukle()
        btnkaydet.Enabled = True
    End Sub

    Private Sub lv2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv2.SelectedIndexChanged

    End Sub


    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panelbark.Paint
    End Sub

    Private Sub btnba_gizle_Click(sender As Object, e As EventArgs) Handles btnba_gizle.Click
        Panelbark.Visible = False
        lv2.Enabled = True
    End Sub

    Private Sub btnbarkoku_Click(sender As Object, e As EventArgs) Handles btnbarkoku.Click
        ' The list is locked while the barcode panel is open; btnba_gizle unlocks it.
        lv2.Enabled = False
        Panelbark.Visible = True
        babaryeni()


    End Sub

    ''' <summary>
    ''' Clears the panel for the next scan; lblbastgrup is not cleared here.
    ''' </summary>
    Public Sub babaryeni()
        txtbabarkod.Text = ""
        lblba_stokad.Text = ""
        lbl_bafarktutar.Text = ""
        lbl_bafiyat.Text = ""
        lbl_bakamiktar.Text = ""
        lbl_bamikfark.Text = ""
        txtbasimdi.Text = ""
        lblbastokkod.Text = ""

        Try
            txtbabarkod.Focus()
        Catch ex As Exception

        End Try


    End Sub
    Private Sub txtbabarkod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbabarkod.KeyPress
        ' Enter starts the lookup; other keys are limited to digits, backspace and comma.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            barkodtanarama()
        End If
        If Not Char.IsDigit(e.KeyChar) Then ' rakam olmayacak
            If e.KeyChar <> ChrW(Keys.Back) Then 'silme tusu var
                If e.KeyChar <> ","c Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtbabul_Click(sender As Object, e As EventArgs) Handles txtbabul.Click
        barkodtanarama()
    End Sub

    Public Sub barkodtanarama()
        txtbabarkod.Text = Trim(txtbabarkod.Text)
        If Len(txtbabarkod.Text) < 1 Then
            MsgBox("Barkod Okutunuz.. !")
            Exit Sub
        End If

        txtbabul.Enabled = False
        stokbulbarkod(txtbabarkod.Text)
        ' stokbulbarkod leaves the code or group empty when no row matched, so the panel is reset.
        If lblbastokkod.Text = "" Or lblbastgrup.Text = "" Then
            MsgBox("Ürün bulunamadı !", vbExclamation)
            txtbabul.Enabled = True
            babaryeni()
            Exit Sub
        End If
        txtbabul.Enabled = True
        txtbasimdi.Focus()

    End Sub

    ''' <summary>
    ''' Searches by count number and barcode across all groups, not only the shown one, and reads
    ''' the first matching row.
    ''' </summary>
    Public Sub stokbulbarkod(barkod_ As String)
        lblbastokkod.Text = ""
        Try
            cmd2S = New SqlCommand("Select * From tbl_emtsymdet where sayimno =@sayimno and barkod =@barkod", conS)
            cmd2S.Parameters.AddWithValue("@sayimno", lblsayimno.Text)
            cmd2S.Parameters.AddWithValue("@barkod", barkod_)
            dread2S = cmd2S.ExecuteReader
            ' With no match Read returns False and the next Item call throws, which sends control
            ' to the Catch that clears the fields.
            dread2S.Read()
            lblbastokkod.Text = dread2S.Item("kod").ToString
            lblba_stokad.Text = dread2S.Item("stokad").ToString
            lblbastgrup.Text = dread2S.Item("grupad").ToString
            lbl_bakamiktar.Text = dread2S.Item("vmiktar").ToString
            ' "* 1" turns the stored text into a number, dropping extra formatting before it is
            ' shown.
            txtbasimdi.Text = dread2S.Item("vsayim").ToString * 1
            lbl_bamikfark.Text = dread2S.Item("fark").ToString * 1
            lbl_bafarktutar.Text = paraformat(dread2S.Item("toplam").ToString, "2", True)
            ' The price is shown with three decimals here, unlike the list.
            lbl_bafiyat.Text = paraformat(dread2S.Item("bfiyat").ToString, "3", False)
            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            lblbastokkod.Text = ""
            lblba_stokad.Text = ""
            lblbastgrup.Text = ""
            lbl_bafiyat.Text = ""
            lbl_bakamiktar.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    Private Sub txtbasimdi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbasimdi.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            btn_bakaydet.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then ' rakam olmayacak
            If e.KeyChar <> ChrW(Keys.Back) Then 'silme tusu var
                If e.KeyChar <> ","c Then
                    e.Handled = True
                End If
            End If
        End If

    End Sub

    Private Sub txtbasimdi_LostFocus(sender As Object, e As EventArgs) Handles txtbasimdi.LostFocus
        mm = rakamkontrol(txtbasimdi.Text, False)
        If mm = 0 Then txtbasimdi.Text = "0"

        mm = rakamkontrol(lbl_bakamiktar.Text, False)
        If mm = 0 Then lbl_bakamiktar.Text = "0"

        mm = rakamkontrol(lbl_bafiyat.Text, False)
        If mm = 0 Then lbl_bafiyat.Text = "0"


        ' Nothing is calculated until a product has been found.
        If txtbabarkod.Text = "" Or lblba_stokad.Text = "" Then Exit Sub

        ' Expected 10 and counted 12 give a difference of -2; at price 1,5 the amount is -3.
        lbl_bamikfark.Text = lbl_bakamiktar.Text * 1 - txtbasimdi.Text * 1
        lbl_bafarktutar.Text = paraformat(lbl_bamikfark.Text * lbl_bafiyat.Text, "2", False)

    End Sub

    Private Sub btn_bakaydet_Click(sender As Object, e As EventArgs) Handles btn_bakaydet.Click
        ' A product code must be loaded before anything is written.
        If lblbastokkod.Text = "" Or lblbastokkod.Text = "0" Then
            MsgBox("Barkod Okutunuz..")
            Exit Sub
        End If


        ' Str always writes a period as the decimal separator, so 7,5 goes into the SQL as 7.5;
        ' Trim removes the leading space Str adds to positive numbers. The row is matched by count
        ' number and code only.
        b2sql = "UPDATE tbl_emtsymdet SET vsayim =" & Trim(Str(txtbasimdi.Text * 1)) & " ,fark =" & Trim(Str(lbl_bamikfark.Text * 1)) & ",toplam =" & Trim(Str(lbl_bafarktutar.Text * 1)) & ",dsayim =1 where sayimno =@sayimno and kod =@kod"
        Try
            cmdMR3 = New SqlCommand(b2sql, conS)
            cmdMR3.Parameters.AddWithValue("@sayimno", lblsayimno.Text)
            cmdMR3.Parameters.AddWithValue("@kod", lblbastokkod.Text)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            ' Errors are reported through xmesaj, and the list below is still updated.
            xmesaj("UPT Barkodlu Sayım tbl_emtsymdet", Err.Description, False)
        End Try

        ' The list is updated only when the scanned item belongs to the shown group. Only the
        ' scanned row is changed, so counts entered in the list but not yet saved are kept.
        If lblbastgrup.Text = lblgrup.Text Then
            For i = 0 To lv2.Items.Count - 1
                If lv2.Items(i).Text = lblbastokkod.Text Then
                    lv2.Items(i).SubItems(4).Text = paraformat(txtbasimdi.Text, "2", False)
                    lv2.Items(i).SubItems(5).Text = paraformat(lbl_bamikfark.Text, "2", False)
                    lv2.Items(i).SubItems(7).Text = paraformat(lbl_bafarktutar.Text, "2", True)
                    lv2.Items(i).SubItems(8).Text = "2"
                    lv2.Items(i).BackColor = Color.LightYellow
                End If
            Next
        End If
        ' Clears the panel so the next barcode can be scanned at once.
        babaryeni()
    End Sub

End Class
