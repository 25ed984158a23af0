' Lists a customer account's debit or credit slips for chosen vehicle plates and date range, with
' each slip's line items, then feeds both lists into report tables for printing. belirle sets the
' account and fills the plate list; btngoster runs fisekle once per checked plate to fill lv1,
' then detaydoldur once per lv1 row to fill lvdetay. btnyazdir copies both lists through
' rapkaydet1 into the report tables and opens frm_report2. Rows are filled by index, so the
' counters ingCount and ingDount must stay equal to their lists' item counts.
Imports System.Data.SqlClient
Public Class frm_chplaksecfliste
    ''' <summary>
    ''' Index of the next row to fill in lv1. It is reset to 0 before each header load and must
    ''' match lv1.Items.Count, because subitems are added through lv1.Items(ingCount).
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' Same role for lvdetay. It is reset to 0 at the start of each detail load.
    ''' </summary>
    Dim ingDount As Integer
    Dim cmd1S As SqlCommand
    Dim dread1S As SqlDataReader
    Private Sub frm_chplaksecfliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 1024 : Me.Height = 626
        cmbtur.Items.Clear()
        cmbtur.Items.Add("Borç Fişi")
        cmbtur.Items.Add("Alacak Fişi")
        ' Index 0 picks the debit slip path in btngoster, so the form opens on debit slips.
        cmbtur.SelectedIndex = 0
        Try
            dt2.Value = Date.Today()
        Catch ex As Exception
        End Try
        Try
            ' dt2 is today at midnight, so dt1 falls at 23:59 on the day 31 days back. The range
            ' includes that day's last minute and all of the end day.
            dt1.Value = dt2.Value.AddDays(-30).AddMinutes(-1)
        Catch ex As Exception
        End Try
    End Sub
    Sub belirle(ByVal chkod_ As String, ByVal chad_ As String)
        ' Entry point for the form. lblchkod's text is the account parameter for every later
        ' query, so it must be set before the plates load.
        lblchkod.Text = chkod_ : lblchad.Text = chad_ : Me.Text = chad_ & " Plaka Seçimli Fiş Listesi.." : Call plakalaryukle()
    End Sub
    Sub plakalaryukle()
        lvplk.Items.Clear()
        ' The plate-less entry always comes first, with image index 1. Each plate read from the
        ' table gets image index 0.
        lvplk.Items.Add("Plakasız", 1)
        Try
            cmdR1 = New SqlClient.SqlCommand("Select ch_plaka from tbl_chplaka where ch_kod = @chkod order by ch_plaka", conR)
            cmdR1.Parameters.AddWithValue("@chkod", lblchkod.Text)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                lvplk.Items.Add(dreadR1("ch_plaka").ToString, 0)
                ' Each stored plate gives two entries, as is and with a leading "0". Plate
                ' "34AB12" gives "34AB12" and "034AB12", and each is matched exactly as ch_plaka.
                lvplk.Items.Add("0" & dreadR1("ch_plaka").ToString, 0)
            Loop
            dreadR1.Close() : cmdR1.Dispose()
        Catch ex As Exception
            ' The reader may never have opened when the query fails, so a close failure is
            ' swallowed here.
            Try
                dreadR1.Close() : cmdR1.Dispose()
            Catch
            End Try
        End Try
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        Modgenel.xmesaj(Me.Text, "Kapatıldı.", False) : Me.Close()
    End Sub

    Private Sub btnhep_Click(sender As Object, e As EventArgs) Handles btnhep.Click
        If lvplk.Items.Count = 0 Then Exit Sub
        For x = 0 To lvplk.Items.Count - 1
            lvplk.Items(x).Checked = True
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If lvplk.Items.Count = 0 Then Exit Sub
        For x = 0 To lvplk.Items.Count - 1
            lvplk.Items(x).Checked = False
        Next
    End Sub

    Private Sub btngoster_Click(sender As Object, e As EventArgs) Handles btngoster.Click
        If lvplk.Items.Count = 0 Then Exit Sub
        ' mm is used only to refuse a run with no plate checked.
        mm = 0
        For x = 0 To lvplk.Items.Count - 1
            If lvplk.Items(x).Checked = True Then mm += 1
        Next
        If mm = 0 Then MsgBox("Seçim Yapınız !", MsgBoxStyle.Exclamation) : Exit Sub
        If dt1.Value > dt2.Value Then MsgBox("Başlangıç ve Bitiş Tarihlerini Kontrol Ediniz..", MsgBoxStyle.Exclamation) : Exit Sub
        ' The controls stay disabled until both lists load, so the plates and dates can't change
        ' mid-run.
        btngoster.Enabled = False
        GroupBox1.Enabled = False
        lv1.Items.Clear()
        lvdetay.Items.Clear()
        If cmbtur.SelectedIndex = 0 Then
            Call borcfisiyukle()
        ElseIf cmbtur.SelectedIndex = 1 Then
            alacakfisiyukle()
        End If
        ' Details must load after the headers because detayyukle reads each slip's belgeid from
        ' lv1.
        Call detayyukle()
        Application.DoEvents()
        btngoster.Enabled = True
        GroupBox1.Enabled = True
    End Sub
    Sub detayyukle()
        If lv1.Items.Count = 0 Then Exit Sub
        lvdetay.Items.Clear()
        ingDount = 0
        ppbar.Maximum = lv1.Items.Count
        For s = 0 To lv1.Items.Count - 1
            ppbar.Value = s
            ' Column 9 holds belgeid, by the order fisekle adds subitems. A slip with no detail
            ' rows adds nothing.
            Call detaydoldur(lv1.Items(s).SubItems(9).Text)
        Next
        ppbar.Value = ppbar.Maximum
    End Sub
    Sub detaydoldur(fisid_ As String)
        Try
            cmd1S = New SqlClient.SqlCommand("Select * From tbl_chhdt where chkod = @chkod and belgeid = @belgeid", conR)
            cmd1S.Parameters.AddWithValue("@chkod", lblchkod.Text)
            cmd1S.Parameters.AddWithValue("@belgeid", fisid_)
            dread1S = cmd1S.ExecuteReader
            Do While dread1S.Read
                lvdetay.Items.Add(dread1S("sad").ToString, 0)
                ' The new row is reached through ingDount, which works only while ingDount equals
                ' lvdetay's item count before the Add.
                lvdetay.Items(ingDount).SubItems.Add(dread1S("stk_kod").ToString)
                lvdetay.Items(ingDount).SubItems.Add(Modgenel.paraformat(dread1S("miktar").ToString, "3", False))
                lvdetay.Items(ingDount).SubItems.Add(Modgenel.paraformat(dread1S("birimfiyat").ToString, "3", False))
                lvdetay.Items(ingDount).SubItems.Add(Modgenel.paraformat(dread1S("tutar").ToString, "2", True))
                ingDount = ingDount + 1
            Loop
            dread1S.Close() : cmd1S.Dispose()
        Catch ex As Exception
            dread1S.Close() : cmd1S.Dispose()
        End Try
    End Sub
    Sub fisekle(ByVal isturscr As String, ByVal plaka_ As String)
        Try
            ' isturscr supplies the start of the WHERE clause as raw text. The account, plate and
            ' dates go in as parameters.
            cmd2S = New SqlClient.SqlCommand("Select * from tbl_chhrk " & isturscr & " and ch_kod = @chkod and ch_plaka = @plaka and tarih >= @tarih1 and tarih < @tarih2 ORDER BY tarih ASC", conS)
            cmd2S.Parameters.AddWithValue("@chkod", lblchkod.Text)
            cmd2S.Parameters.AddWithValue("@plaka", plaka_)
            cmd2S.Parameters.AddWithValue("@tarih1", dt1.Value)
            ' The upper bound is the next midnight and is exclusive. If dt2 is the 10th at 14:00,
            ' rows before the 11th at 00:00 match, so the whole end day counts whatever its time.
            cmd2S.Parameters.AddWithValue("@tarih2", dt2.Value.Date.AddDays(1))
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                ' If the text is shorter than 16 characters, Substring throws and the catch drops
                ' the rest of this plate's rows. The due date at column 11 takes at most 10.
                lv1.Items.Add(dread2S("tarih").ToString.Substring(0, 16), 0)
                ' Column order: 1 belgeno, 2 aciklama, 3 borc, 4 alacak, 5 islemtur, 6 ch_plaka, 7
                ' karsitur, 8 karsikod, 9 belgeid, 10 ftrno, 11 due date, 12 ch_kod. detayyukle
                ' and rapkaydet1 read by these indexes.
                lv1.Items(ingCount).SubItems.Add(dread2S("belgeno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("aciklama").ToString)
                lv1.Items(ingCount).SubItems.Add(Modgenel.paraformat(dread2S("borc").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(Modgenel.paraformat(dread2S("alacak").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2S("islemtur").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("ch_plaka").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("karsitur").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("karsikod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("belgeid").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("ftrno").ToString)
                lv1.Items(ingCount).SubItems.Add(Strings.Left(dread2S("vadetarih").ToString, 10))
                lv1.Items(ingCount).SubItems.Add(dread2S("ch_kod").ToString)
                ingCount = ingCount + 1
            Loop
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            ' A failure after the Add but before the increment would leave ingCount behind, so it
            ' is resynced to the list count for the next plate.
            ingCount = lv1.Items.Count
            dread2S.Close() : cmd2S.Dispose()
        End Try
    End Sub
    Sub alacakfisiyukle()
        lv1.Items.Clear()
        ingCount = 0
        For p = 0 To lvplk.Items.Count - 1
            ' Each checked plate gets its own query, so rows are grouped by plate in list order,
            ' and by date within each plate.
            If lvplk.Items(p).Checked = True Then Call fisekle("where islemtur ='Alacak Fişi' ", lvplk.Items(p).Text)
        Next
        tlmesaj.Text = lv1.Items.Count & " Fiş Listelendi."
    End Sub
    Sub borcfisiyukle()
        lv1.Items.Clear()
        ingCount = 0
        For p = 0 To lvplk.Items.Count - 1
            ' Only the last 9 characters are compared, so any islemtur ending in "Borç Fişi"
            ' matches. The credit path requires an exact match.
            If lvplk.Items(p).Checked = True Then Call fisekle("where right(islemtur , 9 ) ='Borç Fişi' ", lvplk.Items(p).Text)
        Next
        tlmesaj.Text = lv1.Items.Count & " Fiş Listelendi."
    End Sub
    Private Sub btnyazdir_Click(sender As Object, e As EventArgs) Handles btnyazdir.Click
        ' Printing needs at least one row in both lists.
        If lv1.Items.Count = 0 Or lvdetay.Items.Count = 0 Then Exit Sub
        btnyazdir.Enabled = False
        ' Both report table names go to lis_siliver before rapkaydet1 writes the new rows.
        Call lis_siliver("rpr_chplkdetay") : Application.DoEvents() : Call lis_siliver("rpr_chplksec")
        Call rapkaydet1()
        frm_report2.Show()
        ' Yes sends report code CHPLKDKM, anything else CHPLKDNG. The form is shown before the
        ' code is passed.
        ans = MsgBox("Plakalar Gruplansın mı ?", vbYesNo, "Onay")
        If ans = vbYes Then
            frm_report2.rapfatakem("CHPLKDKM")
        Else
            frm_report2.rapfatakem("CHPLKDNG")
        End If
        Application.DoEvents()
        btnyazdir.Enabled = True
    End Sub
    Sub rapkaydet1()
        For i = 0 To lv1.Items.Count - 1
            With lv1.Items(i)
                ' Passes the date text and columns 1 to 11. Column 12, ch_kod, is left out, and
                ' the account code and name come from the labels instead.
                save_rprchplksec(lblchkod.Text, lblchad.Text, .Text, .SubItems.Item(1).Text, .SubItems.Item(2).Text, .SubItems.Item(3).Text, .SubItems.Item(4).Text, .SubItems.Item(5).Text, .SubItems.Item(6).Text, .SubItems.Item(7).Text, .SubItems.Item(8).Text, .SubItems.Item(9).Text, .SubItems.Item(10).Text, .SubItems.Item(11).Text)
            End With
        Next
        For d = 0 To lvdetay.Items.Count - 1
            ' The stock code is passed before the name, the reverse of lvdetay's column order,
            ' then quantity, unit price and amount.
            save_rprchplkdetay(lvdetay.Items(d).SubItems(1).Text, lvdetay.Items(d).Text, lvdetay.Items(d).SubItems(2).Text, lvdetay.Items(d).SubItems(3).Text, lvdetay.Items(d).SubItems(4).Text)
        Next
    End Sub
End Class
