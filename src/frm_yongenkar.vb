' Builds a profit report for one date range, covering fuel and goods sales plus other income and
' expenses. btnhazirla drives the run: fuel rows from akr_hazirla and goods rows from emt_hazirla
' go into lv1 and add to topbrtkar, and giderleryukle splits ledger balances into expense and
' income totals shown in lvg. The totals go into lvson and three labels. Totals are kept as
' strings and turned into numbers with "* 1" under late binding. A failed query sets analizhatali,
' which throws the run away, and printing saves the rows through rapkaydet. The group loaders read
' each branch's groups and stock codes into lva and lvb and pass each pair to a push_ helper.
Imports System.Data.SqlClient
Public Class frm_yongenkar
    ''' <summary>
    ''' ingCount is the index of the next row in lv1 (or in lva and lvb inside the loaders), and
    ''' ingGount is the same for lvg. Rows are reached through Items(index) right after Add, so each
    ''' counter must equal its list's item count.
    ''' </summary>
    Private ingCount As Integer, ingGount As Integer
    Private mysql As String
    Private gelengrupadi As String
    Private yazilandeger As String
    Private agicfrk As String
    ''' <summary>
    ''' topgider, topgelir and topbrtkar are running totals held as text. btnhazirla or
    ''' giderleryukle resets them to "0" before each run adds to them.
    ''' </summary>
    Private topgider As String
    Private topgelir As String
    Private topbrtkar As String
    ''' <summary>
    ''' Any of the three analysis queries sets this flag when it fails. btnhazirla checks it once,
    ''' after all of them have run.
    ''' </summary>
    Private analizhatali As Boolean
    ''' <summary>
    ''' Sets the default window to the last 30 days, ending today.
    ''' </summary>
    Private Sub frm_yongenkar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 954 : Me.Height = 558
        Try
            dt2.Value = Date.Today
        Catch ex As Exception
        End Try
        Try
            dt1.Value = dt2.Value.AddDays(-30)
        Catch ex2 As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reads goods groups, then goods stock codes, for the current branch into lva and lvb, and
    ''' hands each (grpint, name or code) pair to push_emtstok_grpid and then to push_emthrk_grpid.
    ''' </summary>
    Public Sub emtgrpyukle()
        lva.Items.Clear() : ingCount = 0
        Try
            cmd2S = New SqlCommand("Select * From tbl_emtgrp WHERE sbid = @sbid order by emt_grp", conS)
            ' The branch id is the text of MDI1.lb_sube multiplied by 1 to make it a number. If
            ' that text is not numeric, the error lands in the Catch below.
            cmd2S.Parameters.AddWithValue("@sbid", MDI1.lb_sube.Text * 1)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                lva.Items.Add(dread2S.Item("grpint").ToString, 0)
                lva.Items(ingCount).SubItems.Add(dread2S.Item("emt_grp").ToString)
                ingCount += 1
            Loop
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close() : cmd2S.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
        ' With no groups, the method returns here, so the stock-code pass is skipped as well.
        If lva.Items.Count = 0 Then Exit Sub
        For i = 0 To lva.Items.Count - 1
            push_emtstok_grpid(lva.Items(i).Text, lva.Items(i).SubItems(1).Text)
        Next

        ' The second pass reuses ingCount from zero. Unlike the group pass, its Catch shows no
        ' message.
        lvb.Items.Clear() : ingCount = 0
        Try
            cmd2S = New SqlCommand("Select * From tbl_emtstk WHERE sbid = @sbid order by stk_kod", conS)
            cmd2S.Parameters.AddWithValue("@sbid", MDI1.lb_sube.Text * 1)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                lvb.Items.Add(dread2S.Item("grpint").ToString, 0)
                lvb.Items(ingCount).SubItems.Add(dread2S.Item("stk_kod").ToString)
                ingCount += 1
            Loop
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close() : cmd2S.Dispose()
        End Try
        If lvb.Items.Count = 0 Then Exit Sub
        For i = 0 To lvb.Items.Count - 1
            push_emthrk_grpid(lvb.Items(i).Text, lvb.Items(i).SubItems(1).Text)
        Next
    End Sub
    ''' <summary>
    ''' Repeats the emtgrpyukle steps for the fuel tables tbl_akrgrp and tbl_akrstk and their
    ''' push_akr helpers.
    ''' </summary>
    Public Sub akgrpyukle()
        lva.Items.Clear() : ingCount = 0
        Try
            cmd2S = New SqlCommand("Select * From tbl_akrgrp WHERE sbid = @sbid order by akr_grp", conS)
            cmd2S.Parameters.AddWithValue("@sbid", MDI1.lb_sube.Text * 1)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                lva.Items.Add(dread2S.Item("grpint").ToString, 0)
                lva.Items(ingCount).SubItems.Add(dread2S.Item("akr_grp").ToString)
                ingCount += 1
            Loop
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close() : cmd2S.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
        If lva.Items.Count = 0 Then Exit Sub
        For i = 0 To lva.Items.Count - 1
            push_akrstok_grpid(lva.Items(i).Text, lva.Items(i).SubItems(1).Text)
        Next

        lvb.Items.Clear() : ingCount = 0
        Try
            cmd2S = New SqlCommand("Select * From tbl_akrstk WHERE sbid = @sbid order by stk_kod", conS)
            cmd2S.Parameters.AddWithValue("@sbid", MDI1.lb_sube.Text * 1)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                lvb.Items.Add(dread2S.Item("grpint").ToString, 0)
                lvb.Items(ingCount).SubItems.Add(dread2S.Item("stk_kod").ToString)
                ingCount += 1
            Loop
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close() : cmd2S.Dispose()
        End Try
        If lvb.Items.Count = 0 Then Exit Sub
        For i = 0 To lvb.Items.Count - 1
            push_akrhrk_grpid(lvb.Items(i).Text, lvb.Items(i).SubItems(1).Text)
        Next
    End Sub
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False) : Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the whole analysis. It checks the dates, runs the sales analyses the user ticked and
    ''' then the ledger analysis, and writes the summary unless a query failed.
    ''' </summary>
    Private Sub btnhazirla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnhazirla.Click
        If dt1.Value > dt2.Value Then MsgBox("Başlangıç ve Bitiş Tarihleri !", MsgBoxStyle.Exclamation) : Exit Sub
        lv1.Items.Clear() : lvg.Items.Clear() : lvson.Items.Clear()
        ' Both akr_hazirla and emt_hazirla use ingCount, so goods rows follow fuel rows in lv1.
        ' Resetting it here keeps it equal to the lv1 count, which was just cleared.
        ingGount = 0 : ingCount = 0
        btnhazirla.Enabled = False : analizhatali = False
        topbrtkar = "0"
        ' Fuel runs before goods. If neither box is ticked, lv1 stays empty and topbrtkar stays
        ' "0".
        If chkak.Checked = True Then
            tlmesaj1.Text = "Akaryakıt Analizi Yapılıyor.." : akr_hazirla()
        End If
        If chkem.Checked Then
            tlmesaj1.Text = "Emtia Analizi Yapılıyor.." : emt_hazirla()
        End If
        tlmesaj1.Text = "Gelir-Gider Analizi Yapılıyor.." : Application.DoEvents()
        giderleryukle()
        ' On failure, lv1 and lvg are cleared and the button is enabled again. lvson is already
        ' empty because it was cleared above and has not been filled yet.
        If analizhatali Then lv1.Items.Clear() : lvg.Items.Clear() : btnhazirla.Enabled = True : tlmesaj1.Text = "" : Exit Sub
        Application.DoEvents()
        sonekle("Brüt Kar", topbrtkar) : sonekle("Diğer Gelirler", topgelir)
        ' Profit is gross profit plus other income minus expenses. For example, with topbrtkar
        ' 1000, topgelir 200 and topgider 500, the result is 1000 + 200 - 500 = 700.
        sonekle("Giderler", topgider) : sonekle("Karlılık", ((topbrtkar * 1) + (topgelir * 1)) - (topgider * 1))
        lblgirisler.Text = topbrtkar
        ' lblcikislar shows net expense, gider minus gelir (500 - 200 = 300 in the example).
        ' lblkarr then shows 1000 - 300 = 700, the same as the Karlılık row.
        lblcikislar.Text = (topgider * 1) - (topgelir * 1)
        lblkarr.Text = ((topbrtkar * 1) - ((topgider * 1) - (topgelir * 1)))

        ' lis_siliver is called with the two report table names after each successful run, so it
        ' runs before any printing.
        btnhazirla.Enabled = True : lis_siliver("rpr_gunluksatisanl") : lis_siliver("rpr_gungider") : Application.DoEvents()
        tlmesaj1.Text = "Sonuç Gösterimde.."
    End Sub
    ''' <summary>
    ''' Appends one summary row to lvson with the amount passed through paraformat. A numeric
    ''' argument, such as the profit expression, is turned into a string on the way in.
    ''' </summary>
    Public Sub sonekle(ByVal baslik_ As String, ByVal tutar_ As String)
        lvson.Items.Add(baslik_, 0) : lvson.Items(lvson.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", True))
    End Sub
    ''' <summary>
    ''' Sums debit and credit per ledger code for the date window and sorts each code into expense
    ''' or income by its sign. Only codes with a nonzero balance are listed in lvg.
    ''' </summary>
    Public Sub giderleryukle()
        topgider = "0" : topgelir = "0"
        ' Opening entries and fuel transaction slips are left out. This query, like the sales
        ' queries, runs on conR, while the group loaders use conS.
        mysql = "SELECT gg_kod, gg_ad, SUM(borc) AS cikan, sum(alacak) as giren From vie_ggkdonemsel1 WHERE gg_grp <>'Açılış Kayıtları' and islemtur <>'Akr.Hareket Fişi' and tarih >= convert(datetime,@tarih1,103 ) AND tarih <= convert(datetime,@tarih2,103)GROUP BY gg_kod,gg_ad order by gg_kod"
        Try
            cmd2S = New SqlCommand(mysql, conR)
            cmd2S.Parameters.AddWithValue("@tarih1", dt1.Value.ToShortDateString & " 00:00")
            cmd2S.Parameters.AddWithValue("@tarih2", dt2.Value.ToShortDateString & " 23:59:59")
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                ' The balance is debit minus credit. For example, debit 150 and credit 400 give
                ' -250, which adds 250 to topgelir and shows a pink row reading -250. Debit 400
                ' and credit 150 add 250 to topgider instead.
                agicfrk = (dread2S.Item("cikan").ToString * 1) - (dread2S.Item("giren").ToString * 1)
                If (agicfrk * 1) > 0 Then
                    topgider = (topgider * 1) + (agicfrk * 1)
                ElseIf (agicfrk * 1) < 0 Then
                    topgelir = (topgelir * 1) + (agicfrk * -1)
                End If
                ' A code whose debit equals its credit is left out of the list and does not change
                ' either total.
                If (agicfrk * 1) <> 0 Then
                    lvg.Items.Add(dread2S.Item("gg_ad").ToString, 0)
                    lvg.Items(ingGount).SubItems.Add(dread2S.Item("gg_kod").ToString)
                    lvg.Items(ingGount).SubItems.Add(paraformat((agicfrk * 1), "2", True))
                    lvg.Items(ingGount).SubItems.Add("0")
                    If (agicfrk * 1) < 0 Then
                        lvg.Items(ingGount).BackColor = Color.LightPink
                    End If
                    ingGount += 1
                End If
            Loop
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close() : cmd2S.Dispose()
            analizhatali = True : MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Totals goods sales by group for the window and adds one lv1 row per group. Each row's profit
    ''' is added to topbrtkar.
    ''' </summary>
    Public Sub emt_hazirla()
        ' With chk_vrd ticked, only market-sale rows count. Otherwise every row counts except
        ' carry-over and stock-transfer rows, and both modes need a positive quantity out.
        If chk_vrd.Checked Then
            ' The tiny value is added to every row's quantity inside SUM, so the divisor can never
            ' be exactly zero. The average prices are total value divided by total quantity.
            mysql = "SELECT grpint, SUM(cikan) AS cikan, SUM(recval) / SUM(cikan+0.000000000001) AS ortalisfiyati, SUM(selval) / SUM(cikan+0.00000000001) AS ortsatisfiyati, SUM(recval) AS alistutari,SUM(selval) AS satistutari, SUM(sepval) AS brutkar , sum(iskontotutar) as iskontot" & _
            " From tbl_emthrk WHERE cikan > 0 and islemtur = 'Market Satışı' and tarih >= convert(datetime,@tarih1,103)" & _
            " AND tarih <= convert(datetime,@tarih2,103 )GROUP BY grpint"
        Else
            mysql = "SELECT grpint, SUM(cikan) AS cikan, SUM(recval) / SUM(cikan+0.000000000001) AS ortalisfiyati, SUM(selval) / SUM(cikan+0.00000000001) AS ortsatisfiyati, SUM(recval) AS alistutari,SUM(selval) AS satistutari, SUM(sepval) AS brutkar , sum(iskontotutar) as iskontot" & _
            " From tbl_emthrk WHERE islemtur <>'Devir' and islemtur <>'Stok Transferi' and cikan > 0 and tarih >= convert(datetime,@tarih1,103)" & _
            " AND tarih <= convert(datetime,@tarih2,103)GROUP BY grpint"
        End If
        Try
            cmd2S = New SqlCommand(mysql, conR)
            cmd2S.Parameters.AddWithValue("@tarih1", dt1.Value.ToShortDateString & " 00:00")
            cmd2S.Parameters.AddWithValue("@tarih2", dt2.Value.ToShortDateString & " 23:59:59")
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                ' The group number comes back as text and is turned into an integer to look up the
                ' name. A name shorter than two characters, including an empty one, becomes
                ' "Belirlenemedi".
                gelengrupadi = get_emtgrpadfrongrpint(CInt(dread2S.Item("grpint").ToString * 1))
                If Len(gelengrupadi) < 2 Then gelengrupadi = "Belirlenemedi"
                ' The profit shown and added to the total is the summed sepval plus the discount
                ' amount. For example, sepval 800 and discount 50 give 850.
                yazilandeger = (dread2S.Item("brutkar").ToString * 1) + (dread2S.Item("iskontot").ToString * 1)
                lv1.Items.Add("Emtia", 0) : lv1.Items(ingCount).SubItems.Add(gelengrupadi)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("cikan").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("ortalisfiyati").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("ortsatisfiyati").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("alistutari").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("satistutari").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat((yazilandeger * 1), "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("iskontot").ToString, "2", True))
                topbrtkar = (topbrtkar * 1) + (yazilandeger * 1)
                If (yazilandeger * 1) < 0 Then lv1.Items(ingCount).BackColor = Color.LightPink
                ingCount += 1
            Loop
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close() : cmd2S.Dispose()
            analizhatali = True : MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Does the same work as emt_hazirla for fuel and tags each row "Akaryakıt". The filter is
    ''' quantity &lt;&gt; 0, not &gt; 0, so negative and positive rows can net out. The tiny per-row
    ''' addend keeps the average-price divisor from reaching zero in that case.
    ''' </summary>
    Public Sub akr_hazirla()
        ' With chk_vrd ticked, only shift (Vardiya) rows count. Otherwise every row counts except
        ' transfer and carry-over rows.
        If chk_vrd.Checked Then
            mysql = "SELECT grpint, SUM(cikan) AS cikan, SUM(recval) / SUM(cikan+0.000000000001) AS ortalisfiyati, SUM(selval) / SUM(cikan+0.00000000001) AS ortsatisfiyati, SUM(recval) AS alistutari,SUM(selval) AS satistutari, SUM(sepval) AS brutkar , sum(iskontotutar) as iskontot" & _
            " From tbl_akrhrk WHERE cikan <> 0 and islemtur = 'Vardiya' and tarih >= convert(datetime,@tarih1,103)" & _
            " AND tarih <= convert(datetime,@tarih2,103) GROUP BY grpint"
        Else
            mysql = "SELECT grpint, SUM(cikan) AS cikan, SUM(recval) / SUM(cikan+0.000000000001) AS ortalisfiyati, SUM(selval) / SUM(cikan+0.00000000001) AS ortsatisfiyati, SUM(recval) AS alistutari,SUM(selval) AS satistutari, SUM(sepval) AS brutkar , sum(iskontotutar) as iskontot" & _
            " From tbl_akrhrk WHERE cikan <> 0 and islemtur <> 'Stok Transferi' and islemtur <> 'Devir' and tarih >= convert(datetime,@tarih1,103) AND tarih <= convert(datetime,@tarih2, 103) GROUP BY grpint"
        End If
        Try
            cmd2S = New SqlCommand(mysql, conR)
            ' The dates go as day-first text parsed with style 103, so ToShortDateString must give
            ' day/month/year. The window runs from 00:00 to 23:59:59, so it covers each whole
            ' day.
            cmd2S.Parameters.AddWithValue("@tarih1", dt1.Value.ToShortDateString & " 00:00")
            cmd2S.Parameters.AddWithValue("@tarih2", dt2.Value.ToShortDateString & " 23:59:59")
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                gelengrupadi = get_akrgrpadfrongrpint(CInt(dread2S.Item("grpint").ToString * 1))
                If Len(gelengrupadi) < 2 Then gelengrupadi = "Belirlenemedi"
                yazilandeger = (dread2S.Item("brutkar").ToString * 1) + (dread2S.Item("iskontot").ToString * 1)
                lv1.Items.Add("Akaryakıt", 0) : lv1.Items(ingCount).SubItems.Add(gelengrupadi)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("cikan").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("ortalisfiyati").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("ortsatisfiyati").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("alistutari").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("satistutari").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat((yazilandeger * 1), "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("iskontot").ToString, "2", True))
                topbrtkar = (topbrtkar * 1) + (yazilandeger * 1)
                If (yazilandeger * 1) < 0 Then lv1.Items(ingCount).BackColor = Color.LightPink
                ingCount += 1
            Loop
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close() : cmd2S.Dispose()
            analizhatali = True : MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Printing needs at least one analysis row and a summary, but lvg may be empty. The rows are
    ''' saved before frm_report3 is shown and asked for report 1.
    ''' </summary>
    Private Sub btnyazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyazdir.Click
        If lv1.Items.Count = 0 Then MsgBox("Liste Boş !", MsgBoxStyle.Exclamation) : Exit Sub
        If lvson.Items.Count = 0 Then MsgBox("Sonuç Boş !", MsgBoxStyle.Exclamation) : Exit Sub
        rapkaydet() : Application.DoEvents()
        frm_report3.Show() : frm_report3.rapor_yonetim3(1)
    End Sub
    ''' <summary>
    ''' Writes each lv1 row through save_rprgunlukanaliz and each lvg row through save_rprgungider.
    ''' </summary>
    Public Sub rapkaydet()
        Dim mygrd As ListViewItem
        For i = 0 To lv1.Items.Count - 1
            mygrd = lv1.Items(i)
            ' The argument order is type, group, quantity, average buy price, average sell price,
            ' buy total, discount (column 8), sell total and profit. After that come the constant
            ' "1" and the two full date-time strings.
            save_rprgunlukanaliz(mygrd.Text, mygrd.SubItems(1).Text, mygrd.SubItems(2).Text, mygrd.SubItems(3).Text, mygrd.SubItems(4).Text, mygrd.SubItems(5).Text, mygrd.SubItems(8).Text, mygrd.SubItems(6).Text, mygrd.SubItems(7).Text, "1", dt1.Value.ToString, dt2.Value.ToString)
            mygrd = Nothing
        Next
        For i = 0 To lvg.Items.Count - 1
            ' The three summary labels are repeated on every expense row. When lvg is empty, this
            ' method does not save them at all.
            save_rprgungider("1", lvg.Items(i).SubItems(1).Text, lvg.Items(i).Text, lvg.Items(i).SubItems(2).Text, lblgirisler.Text, lblcikislar.Text, lblkarr.Text, dt1.Value.ToShortDateString, dt2.Value.ToShortDateString)
        Next
    End Sub
End Class
