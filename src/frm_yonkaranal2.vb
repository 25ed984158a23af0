' Builds a monthly profit-and-loss report for the month picked in cmbdonem. Hazırla turns that
' month into a first/last-day range and a two-digit month code, recalculates purchase values in
' tbl_akrhrk, then fills the fuel stock list lvak row by row with opening stock, in-period
' purchases and sales, closing stock, cost and profit. Goods-sale profit per group fills lvem. The
' fuel and goods profits become income rows, and each expense card's net movement becomes either
' an expense or an income row. Last, the income and expense lists are summed into lvsonuc. Numbers
' pass between steps as strings in class fields and as list-view cell text, turned back into
' numbers by multiplying by 1.
Imports System.Data.SqlClient
Public Class frm_yonkaranal2
    ''' <summary>
    ''' Every amount below is held as a String and used in arithmetic through VB's implicit
    ''' conversion, so a value like "0" works as zero; these fields are overwritten by each step and
    ''' hold nothing that outlives one Hazırla run except adonemi and oncekiay.
    ''' </summary>
    Dim adonemi, oncekiay, h1sql, hesaplanan1, hesaplanan2, mysql, aadonemstokver As String
    Dim fiyatilk, fiyatiki, hesaplanan3, hesdoniciltal, gelenlitred1 As String
    Dim hesdonicitutaral, gelentutar1d, hesdonicsatlitre, hesdonicsattutar, hesaplanan5 As String
    Dim hesaplanan6, hesaplananmaliyet, gelenmaliyet, hesaplanankaryuzde As String
    Dim toplanankar, agiristop, araemtkar, topemtkar, agittoplam, agicfrk As String
    Dim sonuc_gelir, sonuc_gider As String
    ''' <summary>
    ''' cmd4t and dread4t are shared by all the per-stock helper functions; each helper replaces
    ''' them and closes the reader before returning, so one helper must finish before the next one
    ''' starts.
    ''' </summary>
    Dim cmdMR3 As SqlCommand
    Dim cmd4t As SqlCommand
    Dim dread4t As SqlDataReader
    ''' <summary>
    ''' Row index for the list being filled; it matches the new item's index only because each fill
    ''' clears its list first and appends one item per reader row.
    ''' </summary>
    Dim ingCount As Decimal

    Private Sub frm_yonkaranal2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 1024
        Me.Height = 572
        cmbdonem.Items.Clear()
        cmbdonem.Items.Add("Ocak")
        cmbdonem.Items.Add("Şubat")
        cmbdonem.Items.Add("Mart")
        cmbdonem.Items.Add("Nisan")
        cmbdonem.Items.Add("Mayıs")
        cmbdonem.Items.Add("Haziran")
        cmbdonem.Items.Add("Temmuz")
        cmbdonem.Items.Add("Ağustos")
        cmbdonem.Items.Add("Eylül")
        cmbdonem.Items.Add("Ekim")
        cmbdonem.Items.Add("Kasım")
        cmbdonem.Items.Add("Aralık")
        ' Month is 1 to 12 and the list is zero-based, so March gives "3" * 1 - 1 = 2, selecting
        ' "Mart".
        cmbdonem.SelectedIndex = Date.Today.Month.ToString * 1 - 1
    End Sub
    ''' <summary>
    ''' Maps the selected month name to dt1 (first day of that month in the current year), dt2 (last
    ''' day), the two-digit code adonemi used by the donem filters, and the previous month's name;
    ''' any other text leaves all four unchanged.
    ''' </summary>
    Sub aydegerlen()
        If cmbdonem.Text = "Ocak" Then
            dt1.Value = "01.01." & Date.Today.Year.ToString
            ' Last day comes from first day plus one month minus one day, so for "Şubat" dt2 lands
            ' on the 28th or 29th as the year requires.
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "01"
            oncekiay = "Aralık"
        ElseIf cmbdonem.Text = "Şubat" Then
            dt1.Value = "01.02." & Date.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "02"
            oncekiay = "Ocak"
        ElseIf cmbdonem.Text = "Mart" Then
            dt1.Value = "01.03." & Date.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "03"
            oncekiay = "Şubat"
        ElseIf cmbdonem.Text = "Nisan" Then
            dt1.Value = "01.04." & Date.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "04"
            oncekiay = "Mart"
        ElseIf cmbdonem.Text = "Mayıs" Then
            dt1.Value = "01.05." & Date.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "05"
            oncekiay = "Nisan"
        ElseIf cmbdonem.Text = "Haziran" Then
            dt1.Value = "01.06." & Date.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "06"
            oncekiay = "Mayıs"
        ElseIf cmbdonem.Text = "Temmuz" Then
            dt1.Value = "01.07." & Date.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "07"
            oncekiay = "Haziran"
        ElseIf cmbdonem.Text = "Ağustos" Then
            dt1.Value = "01.08." & Date.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "08"
            oncekiay = "Temmuz"
        ElseIf cmbdonem.Text = "Eylül" Then
            dt1.Value = "01.09." & Date.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "09"
            oncekiay = "Ağustos"
        ElseIf cmbdonem.Text = "Ekim" Then
            dt1.Value = "01.10." & Date.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "10"
            oncekiay = "Eylül"
        ElseIf cmbdonem.Text = "Kasım" Then
            dt1.Value = "01.11." & Date.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "11"
            oncekiay = "Ekim"
        ElseIf cmbdonem.Text = "Aralık" Then
            dt1.Value = "01.12." & Date.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "12"
            oncekiay = "Kasım"
        End If
    End Sub
    ''' <summary>
    ''' Runs the whole report; the order matters because each step reads what an earlier one left
    ''' behind.
    ''' </summary>
    Private Sub btnhazirla_Click(sender As Object, e As EventArgs) Handles btnhazirla.Click
        ' Must come first: every query below uses the dt1/dt2 range or the adonemi month code it
        ' sets.
        aydegerlen()
        lvak.Items.Clear()
        lvem.Items.Clear()
        lvgelir.Items.Clear()
        lvgider.Items.Clear()
        lvsonuc.Items.Clear()
        btnhazirla.Enabled = False
        ' Recomputes recval on incoming rows before donbaslitrebul reads SUM(recval) for the
        ' period's purchase totals.
        a1update()
        a2update()
        ' stoklarekle creates the lvak rows and placeholder cells that donbaslitrebul then fills
        ' by column index, and kar1toplama later sums column 10 of them, so these three keep this
        ' order; kar1toplama also needs topemtkar from emtgrupyukle.
        stoklarekle()
        donbaslitrebul()
        emtgrupyukle()
        kar1toplama()
        giderleryukle()

        ' Lets the form repaint so the status label change is seen before the summing loops run.
        Application.DoEvents()
        tlmesaj1.Text = "Sonuçlar Toplanıyor.."
        sonuc_gelir = "0"
        sonuc_gider = "0"
        If lvgelir.Items.Count = 0 Then
            sonuc_gelir = "0"
        Else
            ' Column 2 of each income and expense row is the amount cell written by gelireekle or
            ' gidereekle; e.g. income rows 700 and 300 give sonuc_gelir = 1000.
            For ai As Integer = 0 To lvgelir.Items.Count - 1
                sonuc_gelir = sonuc_gelir * 1 + lvgelir.Items.Item(ai).SubItems(2).Text * 1
            Next
        End If

        If lvgider.Items.Count = 0 Then
            sonuc_gider = "0"
        Else
            For ai As Integer = 0 To lvgider.Items.Count - 1
                sonuc_gider = sonuc_gider * 1 + lvgider.Items.Item(ai).SubItems(2).Text * 1
            Next
        End If
        sonucekle("Gelirler Toplam", paraformat(sonuc_gelir * 1, "2", True))
        sonucekle("Giderler Toplam", paraformat(sonuc_gider * 1, "2", True))
        ' Profit or loss is income minus expenses, so 1000 income and 400 expenses give 600, and a
        ' negative result means a loss.
        sonucekle("Kar/Zarar", paraformat(sonuc_gelir * 1 - sonuc_gider * 1, "2", True))
        btnhazirla.Enabled = False
        tlmesaj1.Text = "Sonuç Hazırlandı.."
        ' The button stays disabled while the steps run, so a second click cannot start an
        ' overlapping run; the helpers catch their own errors, so this line is still reached after
        ' a failed query.
        btnhazirla.Enabled = True

    End Sub
    ''' <summary>
    ''' Reads each expense card's debit and credit totals for the dt1-dt2 range, leaving out opening
    ''' entries, and routes each card by the sign of debit minus credit.
    ''' </summary>
    Sub giderleryukle()
        tlmesaj1.Text = "Gider Analizi Yapılıyor.."
        agicfrk = "0"
        lvgider.Items.Clear()
        ' Style 103 in convert reads the date text as day/month/year, so the short date strings
        ' from dt1 and dt2 must come out in that order.
        mysql = "SELECT gg_kod, gg_ad, SUM(borc) AS cikan, sum(alacak) as giren From vie_ggkdonemsel1 WHERE gg_grp <>'Açılış Kayıtları' and gi_crt >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) AND gi_crt <= convert(datetime,'" & dt2.Value.ToShortDateString & " 23:59',103 )GROUP BY gg_kod,gg_ad order by gg_kod"

        Try
            cmd2S = New SqlCommand(mysql, conS)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                ' Net = debit − credit; e.g. borc 500 and alacak 200 give 300, which is listed as
                ' an expense of 300.
                agicfrk = dread2S("cikan").ToString * 1 - dread2S("giren").ToString * 1
                If agicfrk * 1 > 0 Then
                    gidereekle(dread2S("gg_kod").ToString, dread2S("gg_ad").ToString, paraformat(agicfrk * 1, "2", True))
                Else
                    ' A zero or negative net goes to income with its sign flipped, so borc 100 and
                    ' alacak 250 give −150 and an income row of 150 in both the amount and profit
                    ' cells.
                    gelireekle(dread2S("gg_kod").ToString, dread2S("gg_ad").ToString, paraformat(agicfrk * -1, "2", True), paraformat(agicfrk * -1, "2", True))
                End If

            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Groups goods sales of the period by grpint, skipping cancelled market sales and rows with no
    ''' outgoing quantity, and writes one lvem row per group with quantity, average prices, totals
    ''' and profit.
    ''' </summary>
    Sub emtgrupyukle()
        tlmesaj1.Text = "Emtia Satış Analizi Yapılıyor.."
        agiristop = "0"
        ' The tiny amount added to each divisor keeps the average-price divisions from failing
        ' when a group's outgoing quantities sum to zero.
        mysql = "SELECT grpint, SUM(cikan) AS cikan, SUM(recval) / SUM(cikan+0.000000000001) AS ortalisfiyati, SUM(selval) / SUM(cikan+0.00000000001) AS ortsatisfiyati, " &
"SUM(recval) AS alistutari,SUM(selval) AS satistutari, SUM(sepval) AS brutkar , sum(iskontotutar) as iskontot From tbl_emthrk WHERE islemtur <> 'Market Satış İptali' and cikan <> 0 " &
"and eii_crt >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) " &
" AND eii_crt <= convert(datetime,'" & dt2.Value.ToShortDateString & " 23:59',103 )" &
" GROUP BY grpint"

        topemtkar = "0"
        lvem.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlCommand(mysql, conS)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                agiristop = agiristop * 1 + (dread2S("brutkar").ToString * 1 + dread2S("iskontot").ToString * 1)
                lvem.Items.Add("Emtia", 0)
                lvem.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(get_emtgrpadfrongrpint(dread2S("grpint").ToString))
                lvem.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(dread2S("cikan").ToString)
                lvem.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(paraformat(dread2S("ortalisfiyati").ToString, "3", False))
                lvem.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(paraformat(dread2S("ortsatisfiyati").ToString, "3", False))
                lvem.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(paraformat(dread2S("alistutari").ToString, "2", True))
                lvem.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(paraformat(dread2S("satistutari").ToString, "2", True))
                ' A group's profit is gross profit plus the discount total; e.g. brutkar 120 and
                ' iskontot 30 give 150, which is also added to topemtkar for the goods income row.
                araemtkar = dread2S("brutkar").ToString * 1 + dread2S("iskontot").ToString * 1
                topemtkar = topemtkar * 1 + araemtkar * 1
                lvem.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(paraformat(araemtkar, "2", True))
                lvem.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(dread2S("iskontot").ToString)
                ingCount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Turns the fuel list and the goods total into the two fixed income rows, codes 0000 and 0001.
    ''' </summary>
    Sub kar1toplama()
        ' With an empty fuel list, the fuel profit row is written as 0.
        If lvak.Items.Count = 0 Then
            toplanankar = "0"
            gelireekle("0000", "Akaryakıt Satış Karı", "0", "0")
            gelireekle("0001", "Emtia Satış Karı", topemtkar * 1, topemtkar * 1)
        Else
            toplanankar = "0"
            For ha As Integer = 0 To lvak.Items.Count - 1
                ' Column 10 is the per-stock profit that donbaslitrebul wrote (sales amount −
                ' cost); e.g. rows of 200 and 50 give a fuel profit of 250.
                toplanankar = toplanankar * 1 + lvak.Items.Item(ha).SubItems(10).Text * 1
            Next
            gelireekle("0000", "Akaryakıt Satış Karı", toplanankar * 1, toplanankar * 1)
            gelireekle("0001", "Emtia Satış Karı", topemtkar * 1, topemtkar * 1)
        End If
    End Sub
    ''' <summary>
    ''' Appends a caption row to lvsonuc and fills the amount cell of that new last row.
    ''' </summary>
    Sub sonucekle(aciklama_ As String, tutar_ As String)
        lvsonuc.Items.Add(aciklama_, 0)
        lvsonuc.Items(lvsonuc.Items.Count - 1).SubItems.Add(tutar_)
    End Sub
    ''' <summary>
    ''' Each row is added first and its cells are then filled through Count − 1, the index of the
    ''' row just appended.
    ''' </summary>
    Sub gidereekle(kisakod_ As String, kartadi_ As String, tutar_ As String)
        lvgider.Items.Add(kisakod_, 0)
        lvgider.Items(lvgider.Items.Count - 1).SubItems.Add(kartadi_)
        lvgider.Items(lvgider.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", True))
    End Sub
    Sub gelireekle(kisakod_ As String, kartadi_ As String, tutar_ As String, kar_ As String)
        lvgelir.Items.Add(kisakod_, 0)
        lvgelir.Items(lvgelir.Items.Count - 1).SubItems.Add(kartadi_)
        lvgelir.Items(lvgelir.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", True))
        lvgelir.Items(lvgelir.Items.Count - 1).SubItems.Add(paraformat(kar_, "2", True))
    End Sub
    ''' <summary>
    ''' For every fuel stock row from stoklarekle, asks the helper functions for that stock code's
    ''' figures and overwrites placeholder columns 2 to 12 in place.
    ''' </summary>
    Sub donbaslitrebul()
        tlmesaj1.Text = "Dönem Başı Stok Listesi Alınıyor.."
        If lvak.Items.Count = 0 Then
            Exit Sub
        End If
        For sti As Integer = 0 To lvak.Items.Count - 1

            hesaplanan1 = donemstokver(lvak.Items.Item(sti).Text, True)
            ' The price is taken as of 00:01 on the first day, to go with the opening quantity;
            ' opening value = quantity × price, e.g. 1000 × 2.5 = 2500.
            hesaplanan2 = ver_akrtrh_alfiyat(lvak.Items.Item(sti).Text, dt1.Value.ToShortDateString & " 00:01") 'fiyatver

            hesaplanan3 = paraformat(hesaplanan1 * hesaplanan2, "2", True)
            hesdoniciltal = donemicialislar(lvak.Items.Item(sti).Text, True)
            hesdonicitutaral = donemicialislarTLTL(lvak.Items.Item(sti).Text, True)
            hesdonicsatlitre = donemicialislar(lvak.Items.Item(sti).Text, False)
            hesdonicsattutar = donemicialislarTLTL(lvak.Items.Item(sti).Text, False)
            hesaplanan5 = donemstokver(lvak.Items.Item(sti).Text, False)
            hesaplanan6 = ver_akrtrh_alfiyat(lvak.Items.Item(sti).Text, dt2.Value.ToShortDateString & " 23:59") 'fiyatver

            ' Cost is the summed recval of the period's outgoing rows, and column 10 profit is
            ' sales amount minus this cost.
            hesaplananmaliyet = maliyetver(lvak.Items.Item(sti).Text)
            ' Adding 0.1 keeps a zero cost from dividing by zero; sales 1100 against cost 1000
            ' gives 100 × 1100 / 1000.1 − 100 ≈ 9.99.
            hesaplanankaryuzde = 100 * hesdonicsattutar / (hesaplananmaliyet * 1 + 0.1) - 100

            ' A loss shows as 0 percent: sales 900 against cost 1000 works out near −10, which is
            ' replaced by "0".
            If hesaplanankaryuzde * 1 < 0 Then
                hesaplanankaryuzde = "0"
            End If
            lvak.Items(sti).SubItems(2).Text = paraformat(hesaplanan1, "2", True)
            lvak.Items(sti).SubItems(3).Text = paraformat(hesaplanan3, "2", True)
            lvak.Items(sti).SubItems(4).Text = paraformat(hesdoniciltal, "2", True)
            lvak.Items(sti).SubItems(5).Text = paraformat(hesdonicitutaral, "2", True)
            lvak.Items(sti).SubItems(6).Text = paraformat(hesdonicsatlitre, "2", True)
            lvak.Items(sti).SubItems(7).Text = paraformat(hesdonicsattutar, "2", True)
            lvak.Items(sti).SubItems(8).Text = paraformat(hesaplanan5, "2", True)
            ' Closing value is closing quantity times the price as of 23:59 on the last day.
            lvak.Items(sti).SubItems(9).Text = paraformat(hesaplanan5 * hesaplanan6, "2", True)
            lvak.Items(sti).SubItems(10).Text = paraformat(hesdonicsattutar * 1 - hesaplananmaliyet * 1, "2", True)
            lvak.Items(sti).SubItems(11).Text = paraformat(hesaplananmaliyet * 1, "2", True)
            lvak.Items(sti).SubItems(12).Text = paraformat(hesaplanankaryuzde * 1, "2", True)

        Next
    End Sub
    ''' <summary>
    ''' Sums recval over the stock's outgoing rows whose donem equals the month code from
    ''' aydegerlen; no matching rows or a failed query both give "0".
    ''' </summary>
    Function maliyetver(stkkod_ As String)
        mysql = "SELECT    SUM(recval) AS donalismaliyet From tbl_akrhrk WHERE stk_kod = @stkkod and cikan <> 0 and donem = '" & adonemi & "'"
        Try
            cmd4t = New SqlCommand(mysql, conR)
            cmd4t.Parameters.AddWithValue("@stkkod", stkkod_)
            dread4t = cmd4t.ExecuteReader
            dread4t.Read()
            If IsDBNull(dread4t("donalismaliyet")) Then
                gelenmaliyet = "0"
            Else
                gelenmaliyet = dread4t("donalismaliyet").ToString
            End If
            dread4t.Close()
            cmd4t.Dispose()
        Catch ex As Exception
            gelenmaliyet = "0"
            dread4t.Close()
            cmd4t.Dispose()
        End Try
        Return paraformat(gelenmaliyet, "4", False)
    End Function
    ''' <summary>
    ''' With alislarmi_ True, returns the summed recval of the month's incoming rows, which a1update
    ''' recalculates just before; with False, the summed selval of outgoing rows; an empty sum or a
    ''' failed query gives "0".
    ''' </summary>
    Function donemicialislarTLTL(stkkod_ As String, alislarmi_ As Boolean)
        If alislarmi_ Then
            mysql = "SELECT    SUM(recval) AS donalisTLXX From tbl_akrhrk WHERE stk_kod = @stkkod and giren > 0 and donem = '" & adonemi & "'"
        Else
            mysql = "SELECT    SUM(selval) AS donalisTLXX From tbl_akrhrk WHERE stk_kod = @stkkod and cikan <> 0 and donem = '" & adonemi & "'"
        End If

        Try
            cmd4t = New SqlCommand(mysql, conR)
            cmd4t.Parameters.AddWithValue("@stkkod", stkkod_)
            dread4t = cmd4t.ExecuteReader
            dread4t.Read()
            If IsDBNull(dread4t("donalisTLXX")) Then
                gelentutar1d = "0"
            Else
                gelentutar1d = dread4t("donalisTLXX").ToString
            End If
            dread4t.Close()
            cmd4t.Dispose()
        Catch ex As Exception
            gelentutar1d = "0"
            dread4t.Close()
            cmd4t.Dispose()
        End Try
        Return paraformat(gelentutar1d, "2", True)
    End Function
    ''' <summary>
    ''' Same filters as donemicialislarTLTL, but sums quantities: giren for purchases when
    ''' alislarmi_ is True, cikan for sales otherwise.
    ''' </summary>
    Function donemicialislar(stkkod_ As String, alislarmi_ As Boolean)
        If alislarmi_ Then
            mysql = "SELECT    SUM(giren) AS donalislarlt From tbl_akrhrk WHERE stk_kod = @stkkod and giren > 0 and donem = '" & adonemi & "'"
        Else
            mysql = "SELECT    SUM(cikan) AS donalislarlt From tbl_akrhrk WHERE stk_kod = @stkkod and cikan <> 0 and donem = '" & adonemi & "'"
        End If

        Try
            cmd4t = New SqlCommand(mysql, conR)
            cmd4t.Parameters.AddWithValue("@stkkod", stkkod_)
            dread4t = cmd4t.ExecuteReader
            dread4t.Read()
            If IsDBNull(dread4t("donalislarlt")) Then
                gelenlitred1 = "0"
            Else
                gelenlitred1 = dread4t("donalislarlt").ToString
            End If
            dread4t.Close()
            cmd4t.Dispose()
        Catch ex As Exception
            gelenlitred1 = "0"
            dread4t.Close()
            cmd4t.Dispose()
        End Try
        Return paraformat(gelenlitred1, "2", True)
    End Function
    ''' <summary>
    ''' Reads the latest movement dated on or before tarih_ and returns its guncelalis, falling back
    ''' to guncelsatis when guncelalis is zero or rakamkontrol returns 0 for it; no matching row
    ''' makes the field read throw, which ends in "0".
    ''' </summary>
    Function ver_akrtrh_alfiyat(stkkod_ As String, tarih_ As String)
        Try
            cmd4t = New SqlCommand("SELECT guncelalis,guncelsatis From tbl_akrhrk where stk_kod = @stkkod and tarih <= convert(datetime,'" & tarih_ & "',103) order by tarih desc", conR)
            cmd4t.Parameters.AddWithValue("@stkkod", stkkod_)
            dread4t = cmd4t.ExecuteReader
            ' Only the first row is used; because of the descending date order it is the most
            ' recent one up to tarih_.
            dread4t.Read()
            If IsDBNull(dread4t("guncelalis")) Then
                fiyatilk = "0"
            Else
                fiyatilk = dread4t("guncelalis").ToString
            End If
            mm = rakamkontrol(fiyatilk, False)
            If mm = 0 Then
                fiyatilk = "0"
            End If
            If fiyatilk * 1 = 0 Then
                If IsDBNull(dread4t("guncelsatis")) Then
                    fiyatiki = "0"
                Else
                    fiyatiki = dread4t("guncelsatis").ToString
                End If
                ver_akrtrh_alfiyat = fiyatiki
            Else
                ver_akrtrh_alfiyat = fiyatilk
            End If
            dread4t.Close()
            cmd4t.Dispose()
        Catch ex As Exception
            dread4t.Close()
            cmd4t.Dispose()
            ver_akrtrh_alfiyat = "0"
        End Try
        ' The result passes through the same rakamkontrol check once more, so a null or rejected
        ' guncelsatis also comes back as "0".
        mm = rakamkontrol(ver_akrtrh_alfiyat, False)
        If mm = 0 Then
            ver_akrtrh_alfiyat = "0"
        End If
        Return ver_akrtrh_alfiyat
    End Function

    ''' <summary>
    ''' Returns a stock's quantity balance, all incoming minus all outgoing, up to a cut-off: the
    ''' start of the period when basmi_ is True, otherwise its end.
    ''' </summary>
    Function donemstokver(kod_ As String, basmi_ As Boolean)
        If basmi_ Then
            ' Opening stock counts every movement dated before 00:01 on dt1, the first day of the
            ' month.
            mysql = "SELECT      SUM(giren) - SUM(cikan) AS donmik From tbl_akrhrk WHERE stk_kod = @stkkod and tarih < convert(datetime,'" & dt1.Value.ToShortDateString & " 00:01',103) "
        Else
            ' Closing stock counts movements before 00:01 on the day after dt2, the last day of the month.
            ' Movements dated on dt2 are included.
            mysql = "SELECT      SUM(giren) - SUM(cikan) AS donmik From tbl_akrhrk WHERE stk_kod = @stkkod and tarih < convert(datetime,'" & dt2.Value.AddDays(1).ToShortDateString & " 00:01',103) "
        End If

        Try
            cmd2S = New SqlCommand(mysql, conR)
            cmd2S.Parameters.AddWithValue("@stkkod", kod_)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            ' SUM over no rows gives NULL, so a stock with no movements before the cut-off comes
            ' back as "0".
            If IsDBNull(dread2S("donmik")) Then
                aadonemstokver = "0"
            Else
                aadonemstokver = dread2S("donmik").ToString
            End If
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            aadonemstokver = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        mm = rakamkontrol(aadonemstokver, False)
        If mm = 0 Then
            aadonemstokver = "0"
        End If
        Return aadonemstokver
    End Function
    ''' <summary>
    ''' Lists the fuel stock cards whose sbid equals the value in MDI1.lb_sube, leaving out prjkod
    ''' 'XR', sorted by stk_ad.
    ''' </summary>
    Sub stoklarekle()
        lvak.Items.Clear()
        ingCount = 0
        Try
            ' Multiplying by 1 turns the label text into a number and Str/Trim turn it back into
            ' bare digits, so a non-numeric label throws and reaches the message box.
            cmd2S = New SqlCommand("Select * From tbl_akrstk where prjkod <> 'XR' and sbid =" & Trim(Str(MDI1.lb_sube.Text * 1)) & " order by stk_ad", conS)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                lvak.Items.Add(dread2S("stk_kod").ToString, 0)
                lvak.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(dread2S("stk_ad").ToString)
                ' Eleven "0" cells create columns 2 to 12, which donbaslitrebul overwrites by
                ' index and kar1toplama reads at index 10; removing any of them would shift or
                ' break those indexes.
                lvak.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add("0")
                lvak.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add("0")
                lvak.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add("0")
                lvak.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add("0")
                lvak.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add("0")
                lvak.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add("0")
                lvak.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add("0")
                lvak.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add("0")
                lvak.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add("0")
                lvak.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add("0")
                lvak.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add("0")
                ingCount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    Sub a2update()
        Try
            h1sql = "UPDATE tbl_akrhrk SET recval = cikan * guncelalis where cikan <> 0 and donem = '" & adonemi & "'" 'rectutar
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes to the database on every Hazırla. Incoming rows of the month get recval = giren *
    ''' islemfiyati, and an error is shown in a message box.
    ''' </summary>
    Sub a1update()
        Try
            h1sql = "UPDATE tbl_akrhrk SET recval = giren * islemfiyati where giren > 0 and donem = '" & adonemi & "'" 'rectutar
            cmdMR3 = New SqlCommand(h1sql, conS)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)

        End Try
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Text, "Kapatıldı !", False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sends the fuel list and then the goods list to aktarxls, letting the form process pending
    ''' events between the two exports.
    ''' </summary>
    Private Sub btnexcell_Click(sender As Object, e As EventArgs) Handles btnexcell.Click
        aktarxls(lvak, Text, True)
        Application.DoEvents()
        aktarxls(lvem, Text, True)
    End Sub
End Class
