Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports Microsoft.Win32
Imports InposExt.Net
''' <summary>
''' Form that lists the movements of one account from either the tbl_gghrk ledger (kind 0) or the
''' tbl_prshrk ledger (kind 1), with a running balance and a totals row. It can also filter the list
''' by date, export it to Excel, print it through a report form and delete selected movements. The
''' kind, code and name come from belirle; every reload rebuilds the whole list view from a query
''' held in the shared sqlex.
''' </summary>
Public Class frm_ggprhardokum
    ''' <summary>
    ''' Index of the next list row to fill. After a load it equals the number of data rows, so the
    ''' blank spacer row sits at ingCount and the totals row at ingCount + 1.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' Money values are kept as strings and turned back into numbers with "* 1" at each step. For
    ''' example, BORCtop "150" plus a borc of "25" is stored back as "175".
    ''' </summary>
    Dim BORCtop, ALACtop, arabakiye, listalacak, listborc As String
    ''' <summary>
    ''' Taken from the selected row just before a delete. The list view column indexes are 7 for
    ''' islemtur, 9 for karsitur, 10 for karsikod and 11 for belgeid.
    ''' </summary>
    Dim secislemturu, seckarsikod, secbelgeid, seckarsitur As String

    ''' <summary>
    ''' Saves the window and column layout before the closing notice, so a declined save prompt in
    ''' lisayarkaydet still lets the form close.
    ''' </summary>
    Private Sub frm_ggprhardokum_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        lisayarkaydet()
        xmesaj(Me.Text, "Kapatıldı.", False)
    End Sub

    Private Sub frm_ggprhardokum_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The manager menu starts hidden and only appears after a shift-click by a user whose
        ' group qualifies, as checked in lv1_MouseClick.
        cmmyonetici.Visible = False
        GroupTarih.Visible = False
        ' DateTimePicker throws when a value falls outside its MinDate/MaxDate, so each assignment
        ' is guarded on its own. A failure on one picker still lets the other be set.
        Try
            dt2.Value = Now
        Catch ex As Exception
        End Try
        Try
            ' The default date window is the last 30 days. For example, if today is the 31st, dt1
            ' starts on the 1st. The window only takes effect when btntargoster is used.
            dt1.Value = dt2.Value.AddDays(-30)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Entry point for callers. tur_ 0 selects the tbl_gghrk ledger and tur_ 1 the tbl_prshrk
    ''' ledger, and the number is kept in lbltur, which every later method reads. Any other value
    ''' leaves the filter combo empty and makes listeyukle load nothing.
    ''' </summary>
    Sub belirle(ByVal tur_ As Integer, ByVal kod_ As String, ByVal ad_ As String)
        lbltur.Text = tur_
        lblkod.Text = kod_
        lblad.Text = ad_
        Me.Text = lblad.Text + " Hareket Dökümü"
        ' Restores the saved size and column widths before the list is filled, so the widths apply
        ' to the columns the rows are added to.
        lisayaroku()
        cmbhartur.Items.Clear()
        If tur_ = 0 Then
            ' Index 0 always means "no type filter". Every other entry is sent as the exact
            ' islemtur text to match in the query, so the wording must match the stored values.
            cmbhartur.Items.Add("Tüm Hareketler")
            cmbhartur.Items.Add("Akr.Hareket Fişi")
            cmbhartur.Items.Add("Emt.Hareket Fişi")
            cmbhartur.Items.Add("Mahsup İşlemi")
            cmbhartur.Items.Add("C/H Hareket Fişi")
            cmbhartur.Items.Add("Fatura Masraf")
            cmbhartur.Items.Add("Fire")
            cmbhartur.Items.Add("Borç Fişi İsk.")
            cmbhartur.Items.Add("Hvl-Eft Giden")
            cmbhartur.Items.Add("Hvl-Eft Gelen")
            cmbhartur.Items.Add("Gider")
            cmbhartur.Items.Add("Gelir")
            cmbhartur.Items.Add("Hizmet Faturası")
            cmbhartur.Items.Add("Hizmet Satış Faturası")
            cmbhartur.Items.Add("Maaş Aktarımı")
            cmbhartur.Items.Add("Pos Komisyonu")
            cmbhartur.Items.Add("Yeni Fiyat")
            ' Setting index 0 selects the unfiltered query in listeyukle.
            cmbhartur.SelectedIndex = 0
        ElseIf tur_ = 1 Then
            cmbhartur.Items.Add("Tüm Hareketler")
            cmbhartur.Items.Add("Mahsup İşlemi")
            cmbhartur.Items.Add("Personele Ödeme")
            cmbhartur.Items.Add("Personelden Tahsilat")
            cmbhartur.Items.Add("Maaş Aktarımı")
            cmbhartur.Items.Add("Market Vardiya A.F.")
            cmbhartur.Items.Add("P.Vardiya Açığı")
            cmbhartur.Items.Add("P.Vardiya Fazlası")
            cmbhartur.SelectedIndex = 0
        End If
        listeyukle()
    End Sub

    ''' <summary>
    ''' Picks the query for the current kind and filter, stores it in the shared sqlex, and calls
    ''' the fill method for that ledger. Rows with sbid 999 are always left out. These queries have
    ''' no date condition, so the date parameters added by the fill methods go unused here.
    ''' </summary>
    Sub listeyukle()
        ' lbltur holds text, so "* 1" forces a numeric comparison. For example, "1" * 1 = 1 picks
        ' the tbl_prshrk branch.
        If lbltur.Text * 1 = 0 Then
            If cmbhartur.SelectedIndex = 0 Then
                sqlex = "Select * From tbl_gghrk where gg_kod =@kod and sbid <> 999 order by tarih"
            Else
                sqlex = "Select * From tbl_gghrk where gg_kod =@kod and sbid <> 999 and islemtur =@islemtur order by tarih"
            End If
            listedoldurgg()
        ElseIf lbltur.Text * 1 = 1 Then
            If cmbhartur.SelectedIndex = 0 Then
                sqlex = "Select * From tbl_prshrk where prs_kod =@kod and sbid <> 999 order by tarih"
            Else
                sqlex = "Select * From tbl_prshrk where prs_kod =@kod and sbid <> 999 and islemtur =@islemtur order by tarih"
            End If
            listedoldurPrs()
        End If
    End Sub
    ''' <summary>
    ''' Runs sqlex against tbl_prshrk and adds one list row per record in date order. Borrow and
    ''' credit are added to running totals, so each row shows the balance up to that point. It then
    ''' appends a blank row and a totals row.
    ''' </summary>
    Sub listedoldurPrs()
        ' The list and all running totals are reset, so each call shows only the records from this
        ' query.
        lv1.Items.Clear()
        ingCount = 0
        arabakiye = "0"
        BORCtop = "0"
        ALACtop = "0"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@kod", lblkod.Text)
            ' All four parameters are always supplied, whichever query is in sqlex. The same fill
            ' code serves the plain queries and the date-range queries from btntargoster_Click.
            cmd2.Parameters.AddWithValue("@islemtur", cmbhartur.Text)
            cmd2.Parameters.AddWithValue("@tarih1", dt1.Value.Date)
            ' The end bound is the last moment of the dt2 day. For example, a dt2 of the 10th
            ' gives the 10th at 23:59:59.997, which stays inside the day under SQL Server datetime
            ' rounding. This lets BETWEEN include the whole day.
            cmd2.Parameters.AddWithValue("@tarih2", dt2.Value.Date.AddDays(1).AddMilliseconds(-3))
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                listborc = "0"
                listalacak = "0"
                lv1.Items.Add(dread2("prs_kod").ToString, 0)
                ' Keeps only the first 16 characters of the date text, which is the date plus
                ' hours and minutes in the usual date-time format.
                lv1.Items(ingCount).SubItems.Add(dread2("tarih").ToString.Substring(0, 16))
                lv1.Items(ingCount).SubItems.Add(dread2("belgeno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                listborc = dread2("borc").ToString * 1
                listalacak = dread2("alacak").ToString * 1
                BORCtop = BORCtop * 1 + dread2("borc").ToString * 1
                ALACtop = ALACtop * 1 + dread2("alacak").ToString * 1
                ' Running balance is borc total minus alacak total. For example, a first row with
                ' borc 100 shows 100; a next row with alacak 30 shows 70.
                arabakiye = BORCtop * 1 - ALACtop * 1
                lv1.Items(ingCount).SubItems.Add(paraformat(listborc, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(listalacak, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(arabakiye, "2", False))
                lv1.Items(ingCount).SubItems.Add(dread2("islemtur").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("vrdno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("karsitur").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("karsikod").ToString)
                ' Column 11 holds the document id that the delete handlers use to find the entries
                ' belonging to this movement.
                lv1.Items(ingCount).SubItems.Add(dread2("belgeid").ToString)  '11
                lv1.Items(ingCount).SubItems.Add(dread2("pi_crt").ToString)  '12 
                lv1.Items(ingCount).SubItems.Add(dread2("sahip").ToString)  '13 
                lv1.Items(ingCount).SubItems.Add(dread2("islemfiyatsecim").ToString)  '14

                ' Rows with a positive borc are tinted so debit entries stand out from credit
                ' ones.
                If listborc * 1 > 0 Then
                    lv1.Items(ingCount).BackColor = Color.LightCyan
                End If
                ingCount += 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            If dread2 IsNot Nothing Then dread2.Close()
            If cmd2 IsNot Nothing Then cmd2.Dispose()
            MsgBox("Liste eksik yüklendi, toplamlar geçersiz olabilir !" + vbNewLine + ex.Message, MsgBoxStyle.Exclamation)
        End Try
        ' The count is taken before the two footer rows are added, so it reports data rows only.
        tlli_mesaj.Text = lv1.Items.Count & " Kayıt Listelendi.."
        ' Two footer rows are always added, even when there are no records. The print, delete and
        ' Excel code rely on this, treating a list of fewer than 3 rows as empty and skipping the
        ' last two rows.
        lv1.Items.Add("")
        lv1.Items.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("Liste Toplamları")
        ' The totals row fills only columns 0 to 6. Selecting it makes the SubItems(7) read in the
        ' delete handlers throw, which those handlers treat as "nothing selected".
        arabakiye = BORCtop * 1 - ALACtop * 1
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(BORCtop, "2", True))
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(ALACtop, "2", True))
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(arabakiye, "2", False))

    End Sub
    ''' <summary>
    ''' Same process as listedoldurPrs, but reading tbl_gghrk, so column 0 comes from gg_kod and
    ''' column 12 from gi_crt. The column order must stay the same as in listedoldurPrs, because the
    ''' print, export and delete code read columns by index.
    ''' </summary>
    Sub listedoldurgg()
        lv1.Items.Clear()
        ingCount = 0
        arabakiye = "0"
        BORCtop = "0"
        ALACtop = "0"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@kod", lblkod.Text)
            cmd2.Parameters.AddWithValue("@islemtur", cmbhartur.Text)
            cmd2.Parameters.AddWithValue("@tarih1", dt1.Value.Date)
            cmd2.Parameters.AddWithValue("@tarih2", dt2.Value.Date.AddDays(1).AddMilliseconds(-3))
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                listborc = "0"
                listalacak = "0"
                lv1.Items.Add(dread2("gg_kod").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2("tarih").ToString.Substring(0, 16))
                lv1.Items(ingCount).SubItems.Add(dread2("belgeno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                listborc = dread2("borc").ToString * 1
                listalacak = dread2("alacak").ToString * 1
                BORCtop = BORCtop * 1 + dread2("borc").ToString * 1
                ALACtop = ALACtop * 1 + dread2("alacak").ToString * 1
                arabakiye = BORCtop * 1 - ALACtop * 1
                lv1.Items(ingCount).SubItems.Add(paraformat(listborc, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(listalacak, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(arabakiye, "2", False))
                lv1.Items(ingCount).SubItems.Add(dread2("islemtur").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("vrdno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("karsitur").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("karsikod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("belgeid").ToString)  '11
                lv1.Items(ingCount).SubItems.Add(dread2("gi_crt").ToString)  '12 
                lv1.Items(ingCount).SubItems.Add(dread2("sahip").ToString)  '13 
                lv1.Items(ingCount).SubItems.Add(dread2("islemfiyatsecim").ToString)  '14

                If listborc * 1 > 0 Then
                    lv1.Items(ingCount).BackColor = Color.LightCyan
                End If
                ingCount += 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            If dread2 IsNot Nothing Then dread2.Close()
            If cmd2 IsNot Nothing Then cmd2.Dispose()
            MsgBox("Liste eksik yüklendi, toplamlar geçersiz olabilir !" + vbNewLine + ex.Message, MsgBoxStyle.Exclamation)
        End Try
        tlli_mesaj.Text = lv1.Items.Count & " Kayıt Listelendi.."
        lv1.Items.Add("")
        lv1.Items.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("Liste Toplamları")
        arabakiye = BORCtop * 1 - ALACtop * 1
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(BORCtop, "2", True))
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(ALACtop, "2", True))
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(arabakiye, "2", False))

    End Sub
    ''' <summary>
    ''' Writes the form's size, position and column widths under a per-user registry key named after
    ''' the logged-in user. The U2STS value of "01" marks that column widths were saved, and
    ''' lisayaroku checks it before restoring them.
    ''' </summary>
    Sub lisayarkaydet()
        ' lbllivarsa is "1" only after cmmayarvarsa widened the columns. In that case the user
        ' must confirm, and answering No skips saving entirely.
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
            If ans = vbNo Then Exit Sub
        End If
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Fabrikam_IXVOZA\" + MDI1.lb_kullanici.Text, "U2LSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Fabrikam_IXVOZA\" + MDI1.lb_kullanici.Text, "U2LHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Fabrikam_IXVOZA\" + MDI1.lb_kullanici.Text, "U2LLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Fabrikam_IXVOZA\" + MDI1.lb_kullanici.Text, "U2LTP", Me.Top)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Fabrikam_IXVOZA\" + MDI1.lb_kullanici.Text, "U2STS", "01")
            ' Each column width is saved under the U2STS subkey, with the column index as the
            ' value name. Str puts a leading space before positive numbers, so Trim is needed to
            ' make names like "0" and "1" that lisayaroku reads back.
            For lsutunsay As Integer = 0 To lv1.Columns.Count - 1 Step 1
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Fabrikam_IXVOZA\" + MDI1.lb_kullanici.Text + "\U2STS", Trim(Str(lsutunsay)), lv1.Columns(lsutunsay).Width)
            Next
        Catch ex As Exception
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the layout written by lisayarkaydet. The whole restore is skipped if the width or
    ''' height is under 200. The fallback defaults of "50" fail that test, so a user with no saved
    ''' layout keeps the designer size. Any registry or conversion error is ignored.
    ''' </summary>
    Public Sub lisayaroku()
        Try
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Fabrikam_IXVOZA\" + MDI1.lb_kullanici.Text, "U2LSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Fabrikam_IXVOZA\" + MDI1.lb_kullanici.Text, "U2LHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Fabrikam_IXVOZA\" + MDI1.lb_kullanici.Text, "U2LLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Fabrikam_IXVOZA\" + MDI1.lb_kullanici.Text, "U2LTP", "10")
            If widdd = "" Then Exit Sub
            If widdd * 1 < 200 Or heiii * 1 < 200 Then Exit Sub
            Me.Width = widdd * 1
            Me.Height = heiii * 1
            Me.Left = lefff * 1
            Me.Top = toppp * 1
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Fabrikam_IXVOZA\" + MDI1.lb_kullanici.Text, "U2STS", "00")
            ' Column widths are applied only when the flag is "01". Column value names must match
            ' those built in lisayarkaydet.
            If lsavarmi = "01" Then
                For lsutunsay As Integer = 0 To lv1.Columns.Count - 1 Step 1
                    lv1.Columns(lsutunsay).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Fabrikam_IXVOZA\" + MDI1.lb_kullanici.Text + "\U2STS", Trim(Str(lsutunsay)), "10")
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        ' Chr(27) is Escape. Marking the key handled stops it from going further before the form
        ' closes.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub

    Private Sub btnfiltre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfiltre.Click
        listeyukle()
    End Sub

    ''' <summary>
    ''' Widens every column by 60 once and sets lbllivarsa. A second click does nothing, and closing
    ''' the form then asks whether to keep this layout.
    ''' </summary>
    Private Sub cmmayarvarsa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmayarvarsa.Click
        If lbllivarsa.Text = "1" Then Exit Sub
        For lsutunsay As Integer = 0 To lv1.Columns.Count - 1 Step 1
            lv1.Columns(lsutunsay).Width = lv1.Columns(lsutunsay).Width + 60
        Next
        lbllivarsa.Text = "1"
    End Sub
    Private Sub cmmexcell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmexcell.Click
        aktarxls(lv1)
    End Sub
    ''' <summary>
    ''' Opens a new visible Excel workbook through COM. Row 1 gets a title and the form caption, row
    ''' 2 the column headers, and the data rows start at row 3. sarr is Count - 2, so the spacer and
    ''' totals rows are left out. For example, 5 list rows export as 3 data rows.
    ''' </summary>
    Sub aktarxls(ByVal listview As ListView)
        Dim baslikw As String = "Fabrikam Petworks 6"
        Dim sarr As Long = listview.Items.Count - 2
        Dim xsutun1 As Integer

        Dim xlsutunsay As Integer = listview.Columns.Count

        Dim xls = CreateObject("Excel.Application")
        xls.Workbooks.Add()
        With xls.ActiveWorkbook.Sheets(1)
            xls.Visible = True
            .Cells(1, 1).Value = baslikw
            .Cells(1, 2).Value = Me.Text
            For tutulstsut As Integer = 1 To xlsutunsay
                With .Cells(2, tutulstsut)
                    .Value = listview.Columns(tutulstsut - 1).Text
                End With
            Next
            For xsatir As Integer = 1 To sarr
                .Cells(xsatir + 2, 1).Value = listview.Items(xsatir - 1).Text
                ' SubItems(0) is the item's own text, so Excel column n takes list column n - 1.
                ' Every list column is exported, including the ones hidden from printing.
                For xsutun As Long = 1 To xlsutunsay Step 1
                    xsutun1 = xsutun - 1
                    .Cells(xsatir + 2, xsutun).Value = listview.Items(xsatir - 1).SubItems(xsutun1).Text
                Next xsutun
            Next xsatir
        End With
        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub

#Region "yazdir"
    Private Sub btnyazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyazdir.Click
        yazdirdokum()
    End Sub
    ''' <summary>
    ''' Needs at least one data row beyond the two footer rows. For the current kind, it calls
    ''' lis_siliver with the report table name, saves the list rows through the matching save
    ''' method, and then has frm_report2 build the statement. The third argument to extreGGKPRS
    ''' passes the same 0 or 1 kind.
    ''' </summary>
    Sub yazdirdokum()
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        If lbltur.Text = "0" Then
            Call lis_siliver("rpr_gghrk")
            ' Lets pending window messages run between the preparation step and saving the rows.
            Application.DoEvents()
            ggdokum_kaydet()
            Call frm_report2.Show()
            Call frm_report2.extreGGKPRS(lblkod.Text, lblad.Text, 0)
        ElseIf lbltur.Text = "1" Then
            Call lis_siliver("rpr_prshrk")
            Application.DoEvents()
            prsdokum_kaydet()
            Call frm_report2.Show()
            Call frm_report2.extreGGKPRS(lblkod.Text, lblad.Text, 1)
        End If

    End Sub
    Sub ggdokum_kaydet()
        ' Stops at Count - 3 so the blank and totals rows are not saved. Columns 1 to 8 are sent
        ' as displayed, so money values arrive already formatted by paraformat.
        For i As Integer = 0 To lv1.Items.Count - 3
            Call save_rprggkhrk(lblkod.Text, lblad.Text,
                                lv1.Items(i).SubItems(1).Text,
                                lv1.Items(i).SubItems(2).Text,
                                lv1.Items(i).SubItems(3).Text,
                                lv1.Items(i).SubItems(4).Text,
                                lv1.Items(i).SubItems(5).Text,
                                lv1.Items(i).SubItems(6).Text,
                                lv1.Items(i).SubItems(7).Text,
                                lv1.Items(i).SubItems(8).Text)
        Next i
    End Sub
    Sub prsdokum_kaydet()
        ' Same row range and column mapping as ggdokum_kaydet, but for the tbl_prshrk kind.
        For i As Integer = 0 To lv1.Items.Count - 3
            Call save_rprprshrk(lblkod.Text, lblad.Text,
                                lv1.Items(i).SubItems(1).Text,
                                lv1.Items(i).SubItems(2).Text,
                                lv1.Items(i).SubItems(3).Text,
                                lv1.Items(i).SubItems(4).Text,
                                lv1.Items(i).SubItems(5).Text,
                                lv1.Items(i).SubItems(6).Text,
                                lv1.Items(i).SubItems(7).Text,
                                lv1.Items(i).SubItems(8).Text)
        Next i
    End Sub

#End Region

    ''' <summary>
    ''' Deletes the selected movement together with its counterpart entries. The order is: read the
    ''' selection, check the password in Dialog1 against MDI1.lblyetsifre, confirm, and delete by
    ''' document id. Afterwards the list is reloaded and the matching list form is refreshed if it
    ''' is open.
    ''' </summary>
    Private Sub cmmsecsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsecsil.Click
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        Try
            ' When nothing is selected, or the blank or totals row is selected, reading column 7
            ' throws. The "*" marker then ends the handler quietly.
            secislemturu = lv1.SelectedItems(0).SubItems(7).Text
        Catch ex As Exception
            secislemturu = "*"
        End Try
        If secislemturu = "*" Then Exit Sub
        seckarsikod = lv1.SelectedItems(0).SubItems(10).Text
        secbelgeid = lv1.SelectedItems(0).SubItems(11).Text
        seckarsitur = lv1.SelectedItems(0).SubItems(9).Text
        If Dialog1.ShowDialog() = DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()
        ' A cancelled dialog leaves strnumber empty, and that is compared like any typed entry.
        If Not strnumber = MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yetki Şifresi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ans = MsgBox("Seçili " + secislemturu + " Hareketi Silinsin mi ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbNo Then Exit Sub
        If lbltur.Text = "0" Then '###################################################################################################
            If secislemturu = "Mahsup İşlemi" Then  '##########################################################################
                ' First the entries with this document id on the current account are removed. Then
                ' the counterpart entries go from the ledger named in karsitur, which is the
                ' customer-supplier, income-expense or personnel ledger. Any other karsitur value
                ' removes only this account's side.
                Call delete_ggislembelgeid(secbelgeid, lblkod.Text)
                Application.DoEvents()
                If seckarsitur = "Müşteri-Satıcı" Then
                    Call delete_chhrk_karsikod(secbelgeid, "*")
                ElseIf seckarsitur = "Gelir-Gider" Then
                    Call delete_ggislemkarsikod(secbelgeid, "*")
                ElseIf seckarsitur = "Personel" Then
                    Call delete_prshrkkarsikod(secbelgeid, "*")
                End If
                MsgBox("İşlem silindi !")
                listeyukle()
                If frm_ggkliste.Visible Then frm_ggkliste.listeyukle()
            ElseIf secislemturu = "Mahsup" Then '################################################################## 
                Call delete_ggislembelgeid(secbelgeid, lblkod.Text)
                Application.DoEvents()
                If seckarsitur = "Müşteri-Satıcı" Then
                    Call delete_chhrk_karsikod(secbelgeid, "*")
                ElseIf seckarsitur = "Gelir-Gider" Then
                    Call delete_ggislemkarsikod(secbelgeid, "*")
                ElseIf seckarsitur = "Personel" Then
                    Call delete_prshrkkarsikod(secbelgeid, "*")
                End If
                MsgBox("İşlem silindi !")
                listeyukle()
                If frm_ggkliste.Visible Then frm_ggkliste.listeyukle()
            ElseIf secislemturu = "Mahsup-T" Then '###########################################################
                ' For "Mahsup-T", counterpart entries are removed from all three ledgers without
                ' checking karsitur.
                Call delete_ggislembelgeid(secbelgeid, lblkod.Text)
                Application.DoEvents()
                Call delete_ggislemkarsikod(secbelgeid, "*")
                Call delete_prshrkkarsikod(secbelgeid, "*")
                Call delete_chhrk_karsikod(secbelgeid, "*")
                MsgBox("Silme Başarılı !")
                listeyukle()
                If frm_ggkliste.Visible Then frm_ggkliste.listeyukle()
            ElseIf secislemturu = "Maaş Aktarımı" Or secislemturu = "AGI Aktarımı" Then '########################################################
                ' Only the personnel counterpart is removed here, and only this list is reloaded.
                ' The message reminds the user to adjust the personnel list by hand.
                Call delete_ggislembelgeid(secbelgeid, lblkod.Text)
                Application.DoEvents()
                Call delete_prshrkkarsikod(secbelgeid, "*")
                MsgBox("Silme Başarılı !" + vbNewLine + "Personel Listesinde Kayıt Düzenlemeyi Unutmayınız..")
                listeyukle()
            Else
                ' Any other movement type is refused, because its entries must be deleted from the
                ' screen that created them.
                MsgBox(secislemturu + " Bu Bölümden Silinemez !", MsgBoxStyle.Exclamation)
            End If '####################################################################################################################
        ElseIf lbltur.Text = "1" Then '###################################################################################################
            If secislemturu = "Mahsup İşlemi" Then  '##########################################################################
                ' Same flow as the kind-0 branch, but this account's side is removed from
                ' tbl_prshrk with delete_prshrkBelgeId.
                Call delete_prshrkBelgeId(secbelgeid, lblkod.Text)
                Application.DoEvents()
                If seckarsitur = "Müşteri-Satıcı" Then
                    Call delete_chhrk_karsikod(secbelgeid, "*")
                ElseIf seckarsitur = "Gelir-Gider" Then
                    Call delete_ggislemkarsikod(secbelgeid, "*")
                ElseIf seckarsitur = "Personel" Then
                    Call delete_prshrkkarsikod(secbelgeid, "*")
                End If
                MsgBox("İşlem silindi !")
                listeyukle()
                If frm_prsliste.Visible Then frm_prsliste.listeyukle()
            ElseIf secislemturu = "Mahsup" Then '################################################################## 
                Call delete_prshrkBelgeId(secbelgeid, lblkod.Text)
                Application.DoEvents()
                If seckarsitur = "Müşteri-Satıcı" Then
                    Call delete_chhrk_karsikod(secbelgeid, "*")
                ElseIf seckarsitur = "Gelir-Gider" Then
                    Call delete_ggislemkarsikod(secbelgeid, "*")
                ElseIf seckarsitur = "Personel" Then
                    Call delete_prshrkkarsikod(secbelgeid, "*")
                End If
                MsgBox("İşlem silindi !")
                listeyukle()
                If frm_prsliste.Visible Then frm_prsliste.listeyukle()
            ElseIf secislemturu = "Mahsup-T" Then '###########################################################
                Call delete_prshrkBelgeId(secbelgeid, lblkod.Text)
                Application.DoEvents()
                Call delete_ggislemkarsikod(secbelgeid, "*")
                Call delete_prshrkkarsikod(secbelgeid, "*")
                Call delete_chhrk_karsikod(secbelgeid, "*")
                MsgBox("Silme Başarılı !")
                listeyukle()
                If frm_prsliste.Visible Then frm_prsliste.listeyukle()
            Else
                MsgBox(secislemturu + " Bu Bölümden Silinemez !", MsgBoxStyle.Exclamation)
            End If '####################################################################################################################
        End If

    End Sub

    Private Sub cmmyazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmyazdir.Click
        yazdirdokum()
    End Sub

    Private Sub lv1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv1.MouseClick
        ' Shift-click shows the manager menu only when the user group text starts with "YÖNET" or
        ' "YONET". The ordinal, case-sensitive comparison is why both spellings are listed. Any
        ' click without Shift hides the menu again.
        If My.Computer.Keyboard.ShiftKeyDown Then
            If MDI1.Labelgrup.Text.StartsWith("YÖNET", StringComparison.Ordinal) Or MDI1.Labelgrup.Text.StartsWith("YONET", StringComparison.Ordinal) Then
                cmmyonetici.Visible = True
            End If
        Else
            cmmyonetici.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Manager-only delete that removes just this account's entries with the selected document id
    ''' and leaves every counterpart entry in place. Unlike cmmsecsil, it asks for confirmation
    ''' before the password.
    ''' </summary>
    Private Sub cmmyonsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmyonsil.Click
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        Try
            secislemturu = lv1.SelectedItems(0).SubItems(7).Text
        Catch ex As Exception
            secislemturu = "*"
        End Try
        If secislemturu = "*" Then Exit Sub
        ans = MsgBox("İşlem Tek Taraflı Olarak Silinecek." + vbNewLine + "Yönetici Olarak Silme İşlemini Onaylıyor musunuz ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbNo Then Exit Sub
        If Dialog1.ShowDialog() = DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()
        If Not strnumber = MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yönetici Şifresi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lbltur.Text = "0" Then
            ' Column 11 is read again rather than reusing secbelgeid, which only cmmsecsil fills.
            Call delete_ggislembelgeid(lv1.SelectedItems(0).SubItems(11).Text, lblkod.Text)
            MsgBox("Silme Başarılı !")
            listeyukle()
            If frm_ggkliste.Visible Then frm_ggkliste.listeyukle()
        ElseIf lbltur.Text = "1" Then
            Call delete_prshrkBelgeId(lv1.SelectedItems(0).SubItems(11).Text, lblkod.Text)
            MsgBox("Silme Başarılı !")
            listeyukle()
            If frm_prsliste.Visible Then frm_prsliste.listeyukle()
        End If

    End Sub

    ''' <summary>
    ''' Opens the date panel and disables its own button until the panel is closed with Button1.
    ''' </summary>
    Private Sub btntarih_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntarih.Click
        GroupTarih.Visible = True
        btntarih.Enabled = False
        dt1.Focus()
    End Sub

    ''' <summary>
    ''' Same query choice as listeyukle, with an inclusive BETWEEN on the dt1 and dt2 range added.
    ''' The fill methods turn those dates into the start of the first day and the last moment of the
    ''' last day.
    ''' </summary>
    Private Sub btntargoster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntargoster.Click
        lv1.Items.Clear()
        If lbltur.Text * 1 = 0 Then
            If cmbhartur.SelectedIndex = 0 Then
                sqlex = "Select * From tbl_gghrk where tarih Between @tarih1 and @tarih2 and gg_kod =@kod and sbid <> 999 order by tarih"
            Else
                sqlex = "Select * From tbl_gghrk where tarih Between @tarih1 and @tarih2 and gg_kod =@kod and sbid <> 999 and islemtur =@islemtur order by tarih"
            End If
            listedoldurgg()
        ElseIf lbltur.Text * 1 = 1 Then
            If cmbhartur.SelectedIndex = 0 Then
                sqlex = "Select * From tbl_prshrk where tarih Between @tarih1 and @tarih2 and prs_kod =@kod and sbid <> 999 order by tarih"
            Else
                sqlex = "Select * From tbl_prshrk where tarih Between @tarih1 and @tarih2 and prs_kod =@kod and sbid <> 999 and islemtur =@islemtur order by tarih"
            End If
            listedoldurPrs()
        End If

    End Sub

    ''' <summary>
    ''' Hides the date panel without reloading, so the list keeps the date-filtered rows until the
    ''' next unfiltered load.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        GroupTarih.Visible = False
        btntarih.Enabled = True
        ' Focus is wrapped in Try, so a focus failure does not stop the panel from closing.
        Try
            lv1.Focus()
        Catch ex As Exception
        End Try
    End Sub
End Class
