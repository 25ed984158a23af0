Imports System.Data.SqlClient
Public Class frm_bnkhardokum
    ''' <summary>
    ''' Index of the next ListView row to fill in listedoldur. After the read loop it also locates
    ''' the separator row (ingCount) and the totals row (ingCount + 1).
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' Running balance (debit sum minus credit sum), kept as a string and converted back to a
    ''' number with "* 1" each time it is used.
    ''' </summary>
    Dim arabakiye As String
    Dim BORCtop, ALACtop As String
    Dim listborc, listalacaki As String
    ''' <summary>
    ''' Holds the text of subitem 7 (islemtur) of the selected row, or "*" when no row is selected,
    ''' so that the delete handlers can stop early.
    ''' </summary>
    Dim secislemturu As String
    Dim listalacak As String
    Dim b1sql As String
    ''' <summary>
    ''' Saves the form and column layout before the close message is shown. lisayarkaydet may ask
    ''' for confirmation and skip saving.
    ''' </summary>
    Private Sub frm_bnkhardokum_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        lisayarkaydet()
        xmesaj(Me.Text, "Kapatıldı.", False)
    End Sub
    Private Sub frm_bnkhardokum_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The administrator menu item starts hidden. Only a Shift-click in lv1_MouseClick by a
        ' matching user group shows it again.
        cmmyonetici.Visible = False
    End Sub
    Public Sub belirle(ByVal kod_ As String, ByVal ad_ As String)
        lblkod.Text = kod_
        lblad.Text = ad_
        Me.Text = lblad.Text + " Hareket Dökümü"
        lisayaroku()
        ' Item order matters: listeyukle gives indexes 0 and 1 special queries, and sends the text
        ' of every other item as @islemtur.
        cmbhartur.Items.Clear()
        cmbhartur.Items.Add("Tüm Hareketler")
        cmbhartur.Items.Add("Bekleyen Slipler")
        cmbhartur.Items.Add("Hvl-Eft Gelen")
        cmbhartur.Items.Add("Hvl-Eft Giden")
        cmbhartur.Items.Add("Havale")
        cmbhartur.Items.Add("Banka İşlemi")
        cmbhartur.Items.Add("Pos Slibi")
        cmbhartur.Items.Add("Virman")
        cmbhartur.SelectedIndex = 0
        listeyukle()
    End Sub

    ''' <summary>
    ''' Writes the form size, position and column widths under a per-user registry key named after
    ''' MDI1.lb_kullanici. When lbllivarsa is "1" (set by cmmayarvarsa_Click), the user is asked
    ''' first, and answering No saves nothing.
    ''' </summary>
    Public Sub lisayarkaydet()
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?",
                MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then Exit Sub
        End If
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "T4LSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "T4LHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "T4LLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "T4LTP", Me.Top)
            ' lisayaroku restores column widths only when it reads this "01" flag back.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "T4STS", "01")
            For i = 0 To lv1.Columns.Count - 1
                ' Each column width is stored under a value named after the column index. Str puts
                ' a leading space before non-negative numbers, and Trim removes it, so column 3 is
                ' saved as "3".
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text & "\T4STS", Trim(Str(i)), lv1.Columns(i).Width)

            Next i
        Catch ex As Exception
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)

        End Try
    End Sub
    ''' <summary>
    ''' Reads the saved layout, using defaults of 50/50/10/10 when values are missing. Any
    ''' exception, such as non-numeric data, is silently ignored, so the form keeps its designer
    ''' layout.
    ''' </summary>
    Public Sub lisayaroku()
        Try
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "T4LSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "T4LHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "T4LLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "T4LTP", "10")
            If widdd = "" Then Exit Sub
            ' The default width and height of 50 fail this check. A user with no saved layout
            ' therefore keeps the designer size and column widths, because column restore is
            ' skipped as well.
            If widdd * 1 < 200 Or heiii * 1 < 200 Then Exit Sub
            Me.Width = widdd * 1
            Me.Height = heiii * 1
            Me.Left = lefff * 1
            Me.Top = toppp * 1

            ' Column widths are applied only after the size check passes and only when the "01"
            ' flag was saved.
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "T4STS", "00")
            If lsavarmi = "01" Then
                For i = 0 To lv1.Columns.Count - 1
                    lv1.Columns(i).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text & "\T4STS", Trim(Str(i)), "10")
                Next i
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds sqlex for listedoldur. Index 0 gives settled rows (poshrk = 0) of every type. Index 1
    ''' gives pending slips (poshrk = 1). Any other index gives settled rows whose islemtur equals
    ''' the combo text. Rows are ordered by tarih so the running balance builds up in date order.
    ''' </summary>
    Public Sub listeyukle()
        If cmbhartur.SelectedIndex = 0 Then
            sqlex = "Select * From tbl_bnkdet where poshrk = 0 and hsp_kod = @hsp_kod and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by tarih"
        ElseIf cmbhartur.SelectedIndex = 1 Then
            sqlex = "Select * From tbl_bnkdet where poshrk = 1 and hsp_kod = @hsp_kod and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by tarih"
        Else
            sqlex = "Select * From tbl_bnkdet where poshrk = 0 and hsp_kod = @hsp_kod and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and islemtur = @islemtur" &
                " order by tarih"
        End If
        listedoldur()
    End Sub
    ''' <summary>
    ''' Fills lv1 from sqlex over conS, one row per record, with a running balance, then adds a
    ''' blank row and a totals row. Subitem positions are fixed: 7 islemtur, 12 karsitur, 14
    ''' belgeid, 18 poskod. Other handlers read these positions by number.
    ''' </summary>
    Public Sub listedoldur()
        lv1.Items.Clear()
        ingCount = 0
        arabakiye = "0"
        BORCtop = "0"
        ALACtop = "0"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@hsp_kod", lblkod.Text)
            ' @islemtur is always supplied, even for the two queries whose text does not reference
            ' it.
            cmd2.Parameters.AddWithValue("@islemtur", cmbhartur.Text)
            dread2 = cmd2.ExecuteReader()
            While dread2.Read
                listborc = "0"
                listalacak = "0"
                lv1.Items.Add(dread2.Item("hsp_kod").ToString, 0)
                ' Keeps the first 16 characters of the date text. A shorter value throws and sends
                ' control to the Catch block, which ends the load at that row.
                lv1.Items(ingCount).SubItems.Add(dread2.Item("tarih").ToString.Substring(0, 16))
                lv1.Items(ingCount).SubItems.Add(dread2.Item("belgeno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("aciklama").ToString)
                listborc = dread2.Item("borc").ToString * 1  '4
                listalacak = dread2.Item("alacak").ToString * 1  '5
                ' Totals build up row by row. For example, with borc 100 then a row with alacak
                ' 30, the balance column shows 100 and then 70.
                BORCtop = BORCtop * 1 + (dread2.Item("borc").ToString) * 1
                ALACtop = ALACtop * 1 + (dread2.Item("alacak").ToString) * 1
                arabakiye = BORCtop * 1 - ALACtop * 1
                lv1.Items(ingCount).SubItems.Add(paraformat(listborc, "2", True)) '4 giren
                lv1.Items(ingCount).SubItems.Add(paraformat(listalacak, "2", True)) '5 çıkan
                lv1.Items(ingCount).SubItems.Add(paraformat(arabakiye, "2", False)) '6 BAKİYE
                lv1.Items(ingCount).SubItems.Add(dread2.Item("islemtur").ToString)  'türü
                lv1.Items(ingCount).SubItems.Add(dread2.Item("doviz").ToString)  'döviz
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("dovizalkur").ToString, "2", True)) 'döviz alış kuru
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("dovizsatkur").ToString, "2", True)) 'döviz satış kuru
                lv1.Items(ingCount).SubItems.Add(dread2.Item("vrdno").ToString) 'VRDNO
                lv1.Items(ingCount).SubItems.Add(dread2.Item("karsitur").ToString) 'Karşı Türü
                lv1.Items(ingCount).SubItems.Add(dread2.Item("karsikod").ToString) 'Karşı Kodu
                lv1.Items(ingCount).SubItems.Add(dread2.Item("belgeid").ToString) 'Belge ID
                lv1.Items(ingCount).SubItems.Add(dread2.Item("bi_crt").ToString.Substring(0, 10)) 'Vade
                lv1.Items(ingCount).SubItems.Add(dread2.Item("sahip").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("referansno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("poskod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2.Item("posbelgeid").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2.Item("kmsyn").ToString, "2", False))
                ' Rows with a positive debit are highlighted.
                If listborc * 1 > 0 Then lv1.Items(ingCount).BackColor = Color.LightCyan
                ingCount = ingCount + 1
            End While
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            ' Closes the reader and removes a row that was added but not completed, so every row
            ' left has all its subitems. The totals below still use the sums of the completed
            ' rows.
            If dread2 IsNot Nothing Then dread2.Close()
            If cmd2 IsNot Nothing Then cmd2.Dispose()
            If lv1.Items.Count > ingCount Then lv1.Items.RemoveAt(ingCount)
            xmesaj(Me.Text, "Liste Yüklenemedi ! " & ex.Message, True)
        End Try
        ' The count is taken before the separator and totals rows are added, so it reports data
        ' rows only.
        tlli_mesaj.Text = lv1.Items.Count & " Kayıt Listelendi.."
        'listeye kalemleri ekle
        lv1.Items.Add("")
        lv1.Items.Add("")
        lv1.Items((ingCount + 1)).SubItems.Add("")
        lv1.Items((ingCount + 1)).SubItems.Add("")
        lv1.Items((ingCount + 1)).SubItems.Add("Liste Toplamları")
        arabakiye = BORCtop * 1 - ALACtop * 1
        lv1.Items((ingCount + 1)).SubItems.Add(paraformat(BORCtop, "2", True)) '4
        lv1.Items((ingCount + 1)).SubItems.Add(paraformat(ALACtop, "2", True)) '5
        lv1.Items((ingCount + 1)).SubItems.Add(paraformat(arabakiye, "2", False))  '6
        Try
            ' Scrolls to the totals row. Any failure while scrolling is ignored.
            lv1.Items(ingCount + 1).EnsureVisible()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnkapat_Click(sender As System.Object, e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub
    Private Sub lv1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        ' Escape inside the list closes the form.
        If e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub btnfiltre_Click(sender As Object, e As EventArgs) Handles btnfiltre.Click
        listeyukle()
    End Sub

    ''' <summary>
    ''' Widens every column by 60 pixels only once. Setting lbllivarsa to "1" blocks repeat widening
    ''' and makes lisayarkaydet ask before saving.
    ''' </summary>
    Private Sub cmmayarvarsa_Click(sender As Object, e As EventArgs) Handles cmmayarvarsa.Click
        If lbllivarsa.Text = "1" Then
            Exit Sub
        End If
        For i As Integer = 0 To lv1.Columns.Count - 1
            lv1.Columns(i).Width = lv1.Columns(i).Width + 60
        Next i
        lbllivarsa.Text = "1"
    End Sub

    ''' <summary>
    ''' Exports lv1 to a new Excel workbook through late-bound automation. Row 1 holds a title and
    ''' the form caption, row 2 the column headers, and data starts at row 3.
    ''' </summary>
    Sub aktarxls(ByVal listview As System.Windows.Forms.ListView)
        Dim baslik As String = "Acme Petworks 6"
        Dim sutunsayi As Integer
        Dim satirsayi As Long
        Dim excelapp As Object
        Dim sayfa As Object
        ' Leaves out the separator and totals rows. For example, 5 data rows give Count 7, and 5
        ' rows are written to sheet rows 3 to 7.
        satirsayi = listview.Items.Count - 2
        sutunsayi = listview.Columns.Count
        excelapp = CreateObject("Excel.Application")

        excelapp.Workbooks.Add()
        sayfa = excelapp.ActiveWorkbook.Sheets(1)
        ' Excel is made visible before filling, so the user watches the sheet fill.
        excelapp.Visible = True
        sayfa.Cells(1, 1).Value = baslik
        sayfa.Cells(1, 2).Value = Me.Text

        For sut = 1 To sutunsayi
            sayfa.Cells(2, sut).Value = listview.Columns(sut - 1).Text
        Next sut
        Dim i As Integer
        Dim sat As Integer
        For sat = 1 To satirsayi Step 1
            ' SubItems(0) is the item's own text, so the inner loop writes column 1 again with the
            ' same value.
            sayfa.Cells(sat + 2, 1).Value = (listview.Items.Item(sat - 1).Text)
            For sut As Long = 1 To sutunsayi Step 1
                i = sut - 1
                sayfa.Cells(sat + 2, sut).Value = (listview.Items.Item(sat - 1).SubItems(i).Text)

            Next sut

        Next sat
        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub

    Private Sub cmmexcell_Click(sender As Object, e As EventArgs) Handles cmmexcell.Click
        aktarxls(lv1)
    End Sub

    Private Sub cmmyazdir_Click(sender As Object, e As EventArgs) Handles cmmyazdir.Click
        yazdirdokum()
    End Sub
    Private Sub btnyazdir_Click(sender As Object, e As EventArgs) Handles btnyazdir.Click
        yazdirdokum()
    End Sub
    ''' <summary>
    ''' Needs at least one data row, since Count 3 means one data row plus the two trailing rows.
    ''' lis_siliver is run on "rpr_bnkhrk" before bnkdokum_kaydet writes the rows, and the report
    ''' form is opened only after that.
    ''' </summary>
    Public Sub yazdirdokum()
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        lis_siliver("rpr_bnkhrk")
        Windows.Forms.Application.DoEvents()
        'kayıtları oluştur
        bnkdokum_kaydet()
        frm_report2.Show()
        frm_report2.extrePCH_BNK(lblkod.Text, lblad.Text, True)
    End Sub

    Public Sub bnkdokum_kaydet()
        ' Stops at Count - 3 to skip the separator and totals rows. Subitems 1 to 13 and 18
        ' (poskod) are passed by position.
        For i As Integer = 0 To lv1.Items.Count - 3
            With lv1.Items(i)
                save_rprbnkDet(lblkod.Text, lblad.Text, .SubItems(1).Text, .SubItems(2).Text, .SubItems(3).Text, .SubItems(4).Text, _
                               .SubItems(5).Text, .SubItems(6).Text, .SubItems(7).Text, .SubItems(8).Text, .SubItems(9).Text, _
                               .SubItems(10).Text, .SubItems(11).Text, .SubItems(12).Text, .SubItems(13).Text, .SubItems(18).Text)

            End With
        Next i
    End Sub

    ''' <summary>
    ''' Deletes the selected movement after the authority password (checked against
    ''' MDI1.lblyetsifre) and a confirmation. With no selection, SelectedItems(0) throws, so
    ''' secislemturu becomes "*" and nothing happens.
    ''' </summary>
    Private Sub cmmsecsil_Click(sender As Object, e As EventArgs) Handles cmmsecsil.Click
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        Try
            secislemturu = lv1.SelectedItems(0).SubItems(7).Text
        Catch ex As Exception
            secislemturu = "*"
        End Try
        If secislemturu = "*" Then Exit Sub
        If Dialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        ' Dialog1 is disposed after its text is read. Cancelling leaves strnumber empty, which is
        ' then compared like any other entry.
        Dialog1.Dispose()
        If strnumber <> MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yetki Şifresi !", MsgBoxStyle.Exclamation)
        Else
            ans = MsgBox("Seçili " & secislemturu & " Hareketi Silinsin mi ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then Exit Sub


            ' Requires at least one character after a "B/" prefix, and keeps Substring from
            ' throwing on shorter text. Such rows go to bankaislemi_SIL with belgeid (subitem 14)
            ' and karsitur (subitem 12).
            If Len(secislemturu) > 2 Then

                If secislemturu.Substring(0, 2) = "B/" Then
                    bankaislemi_SIL(lv1.SelectedItems(0).SubItems(14).Text, lv1.SelectedItems(0).SubItems(12).Text)
                    Exit Sub
                End If
            End If

            ' Only "B/..." types and "Krd.Krt.Tahsilat" can be deleted here. "Devir" and all other
            ' types are refused with the same message.
            If secislemturu = "Devir" Then
                MsgBox(secislemturu & " Bu Bölümden Silinemez !", MsgBoxStyle.Exclamation)
            ElseIf secislemturu = "Krd.Krt.Tahsilat" Then
                kredikarttahsil(lv1.SelectedItems(0).SubItems(14).Text)
            Else
                MsgBox(secislemturu & " Bu Bölümden Silinemez !", MsgBoxStyle.Exclamation)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Deletes this account's bank rows for the given belgeid, then passes the same belgeid to the
    ''' gelir-gider, cari and personel delete routines. The gelir-gider call is limited to
    ''' MDI1.Labelposgider, and the others use "*". Both lists are then reloaded.
    ''' </summary>
    Public Sub kredikarttahsil(ByVal belgeid_ As String)
        delete_bnkhrkBelgeID(belgeid_, lblkod.Text)
        Windows.Forms.Application.DoEvents()
        delete_ggislemkarsikod(belgeid_, MDI1.Labelposgider.Text)
        delete_chhrk_karsikod(belgeid_, "*")
        delete_prshrkkarsikod(belgeid_, "*")
        MsgBox("Silme İşlemleri Uygulandı !")
        listeyukle()
        If frm_bnkliste.Visible Then frm_bnkliste.listeyukle()
    End Sub
    ''' <summary>
    ''' Deletes this account's rows for belgeid, then calls only the counterpart delete routine that
    ''' matches karsitur. For any other karsitur value, only the bank side is removed.
    ''' </summary>
    Public Sub bankaislemi_SIL(ByVal belgeid_ As String, ByVal karsitur_ As String)
        delete_bnkhrkBelgeID(belgeid_, lblkod.Text)
        Windows.Forms.Application.DoEvents()
        If karsitur_ = "Müşteri-Satıcı" Then
            delete_chhrk_karsikod(belgeid_, "*")
        ElseIf karsitur_ = "Gelir-Gider" Then
            delete_ggislemkarsikod(belgeid_, "*")
        ElseIf karsitur_ = "Personel" Then
            delete_prshrkkarsikod(belgeid_, "*")
        ElseIf karsitur_ = "Banka Hesapları" Then
            delete_bnkhrkKarsiKOD(belgeid_, "*")
        End If
        listeyukle()
        If frm_bnkliste.Visible Then frm_bnkliste.listeyukle()
    End Sub

    ''' <summary>
    ''' After confirmation, settles every pending slip of this account, calls push_bnkkart for the
    ''' account, and reloads this list and the account list.
    ''' </summary>
    Private Sub cmsecsilheakas_Click(sender As Object, e As EventArgs) Handles cmsecsilheakas.Click
        ans = MsgBox("Bekleyen Tüm Pos Slipleri Şimdi Hesaba Aktarılacak." & vbCrLf &
                     "İşleme Devam Edilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then Exit Sub
        posslipaktar()
        push_bnkkart(lblkod.Text, "*")
        listeyukle()
        If frm_bnkliste.Visible Then frm_bnkliste.listeyukle()
    End Sub
    ''' <summary>
    ''' Settles one pending slip on conR by subtracting kmsyn from borc and clearing poshrk. For
    ''' example, borc 1000 with kmsyn 25 becomes 975. The "poshrk = 1" condition means a repeated
    ''' call finds no row, so the deduction is never applied twice.
    ''' </summary>
    Public Sub posslipaktar_tektek(ByVal belgeid_ As String)
        b1sql = "UPDATE tbl_bnkdet SET borc= borc-kmsyn , poshrk = 0 where hsp_kod = @hsp_kod and " &
               "belgeid = @belgeid and poshrk =1"
        Try
            cmdR1 = New SqlCommand(b1sql.ToString, conR)
            cmdR1.Parameters.AddWithValue("@hsp_kod", lblkod.Text)
            cmdR1.Parameters.AddWithValue("@belgeid", belgeid_)
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            ' Errors are only reported. The caller continues with the next slip and the refresh.
            xmesaj("UPT tbl_bnkdet-TEK", Err.Description, False)
        End Try
    End Sub
    ''' <summary>
    ''' Same update as posslipaktar_tektek, but for every pending row of this account at once.
    ''' </summary>
    Public Sub posslipaktar()
        b1sql = "UPDATE tbl_bnkdet SET borc= borc-kmsyn , poshrk = 0 where hsp_kod = @hsp_kod and poshrk =1"
        Try
            cmdR1 = New SqlCommand(b1sql.ToString, conR)
            cmdR1.Parameters.AddWithValue("@hsp_kod", lblkod.Text)
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("UPT tbl_bnkdet", Err.Description, False)
        End Try
    End Sub

    Private Sub lv1_MouseClick(sender As Object, e As MouseEventArgs) Handles lv1.MouseClick
        If My.Computer.Keyboard.ShiftKeyDown Then
            ' The administrator item is shown on Shift-click only for groups starting with either
            ' spelling. Any click without Shift hides it again.
            If MDI1.Labelgrup.Text.StartsWith("YÖNET", StringComparison.Ordinal) Or MDI1.Labelgrup.Text.StartsWith("YONET", StringComparison.Ordinal) Then
                cmmyonetici.Visible = True
            End If
        Else
            cmmyonetici.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Administrator delete that removes only this account's bank rows for the selected belgeid and
    ''' touches no counterpart ledger. Unlike cmmsecsil, it asks for confirmation before the
    ''' password and accepts any islemtur.
    ''' </summary>
    Private Sub cmmyonsil_Click(sender As Object, e As EventArgs) Handles cmmyonsil.Click
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        Try
            secislemturu = lv1.SelectedItems(0).SubItems(7).Text
        Catch ex As Exception
            secislemturu = "*"
        End Try
        If secislemturu = "*" Then Exit Sub
        ans = MsgBox("İşlem Tek Taraflı Olarak Silinecek." _
                     & vbCrLf & "Yönetici Olarak Silme İşlemini Onaylıyor musunuz ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then Exit Sub

        If Dialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()
        If strnumber <> MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yönetici Şifresi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        delete_bnkhrkBelgeID(lv1.SelectedItems(0).SubItems(14).Text, lblkod.Text)
        MsgBox("Silme Başarılı !")
        listeyukle()
        If frm_bnkliste.Visible Then frm_bnkliste.listeyukle()
    End Sub

    ''' <summary>
    ''' Settles only the checked pending slips, and is allowed only while "Bekleyen Slipler" is the
    ''' selected view.
    ''' </summary>
    Private Sub cmmsecposslipaktar_Click(sender As Object, e As EventArgs) Handles cmmsecposslipaktar.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If cmbhartur.Text <> "Bekleyen Slipler" Then
            MsgBox("İşlem Türünü Bekleyen Slipler Olarak Değiştiriniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        mm = 0
        For i As Integer = 0 To lv1.Items.Count - 1
            ' The first pass counts checked rows and unchecks any row with blank item text, such
            ' as the separator and totals rows, so the second pass posts data rows only.
            If lv1.Items(i).Checked And Len(Trim(lv1.Items(i).Text)) > 0 Then
                mm = mm + 1
            Else
                lv1.Items(i).Checked = False
            End If
        Next
        If mm = 0 Then
            MsgBox("Seçim Yapınız !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        For i As Integer = 0 To lv1.Items.Count - 1
            If lv1.Items(i).Checked = True Then
                posslipaktar_tektek(lv1.Items(i).SubItems(14).Text)
            End If
        Next
        ' push_bnkkart and the reloads run once, after all selected slips have been updated.
        push_bnkkart(lblkod.Text, "*")
        listeyukle()
        If frm_bnkliste.Visible Then frm_bnkliste.listeyukle()

    End Sub
End Class
