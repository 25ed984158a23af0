''' <summary>
''' Builds a period analysis for the dates between dt1 and dt2 and shows it in lv1 as four sections:
''' current stock, sales, purchases and a result line. btnhazirla_Click runs the steps in a fixed
''' order. It first refreshes recval on the movement table, then loads the period expenses into
''' LabelGider. Next, mevstokver, satislarver and alislarver each fill their rows and leave their
''' totals in the shared string fields. The result section combines those totals into a gross
''' figure, and btnexcell copies lv1 into a new Excel sheet.
''' </summary>
Public Class frm_yonianal

    '=================================================================================================
    Dim mevcuttoplam As String
    Dim satislartoplam As String
    Dim alislartoplam As String
    Dim littoplam As String
    Dim tuttoplam As String
    Dim mysql As String
    Dim aagirtop As String
    Dim aaciktop As String
    Dim fiyatiki As String
    Dim fiyatilk As String
    Dim gelenfiyat As String
    Dim bruttoplam As String
    Dim tttoplitre As String
    Dim tttoptutar As String
    Dim abirimf As String
    Dim sstoplitre As String
    Dim sstoptutar As String
    Dim aallitre As String
    Dim aaltutar As String
    Dim alis_gir_top As String
    Dim alis_tut_top As String
    Dim ce1sql As String
    Dim giderbtop As String
    Dim gideratop As String
    ''' <summary>
    ''' A command and reader kept apart from cmd2S/dread2S, used only by ver_akrtrh_alfiyat.
    ''' </summary>
    Private cmd4t As SqlClient.SqlCommand
    Private dread4t As SqlClient.SqlDataReader
    '=================================================================================================
    Private Sub frm_yonianal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 754
        Me.Height = 524

        Try
            dt2.Value = Date.Today
        Catch ex As Exception

        End Try
        ' The default range is the 30 days ending today, so dt2 must be set first.
        Try
            dt1.Value = dt2.Value.AddDays(-30)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Appends one lv1 row with exactly three subitems (litre, unit price, amount); the back colour
    ''' is applied only when renklimi_ is True.
    ''' </summary>
    Public Sub lvyeekle(ByVal aciklama_ As String, ByVal litre_ As String, ByVal bfiyat_ As String, ByVal tutar_ As String, ByVal renklimi_ As Boolean, ByVal renk_ As System.Drawing.Color)
        lv1.Items.Add(aciklama_)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(litre_)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(bfiyat_)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(tutar_)
        If renklimi_ = True Then lv1.Items(lv1.Items.Count - 1).BackColor = renk_
    End Sub
    ''' <summary>
    ''' Index of the lva row just added; it matches only because lva is cleared and this is reset to
    ''' 0 before each fill.
    ''' </summary>
    Private ingCount As Integer
    ''' <summary>
    ''' Recomputes recval as quantity times transaction price for every incoming row in the whole
    ''' table, not just the chosen dates; on failure the error is only shown.
    ''' </summary>
    Public Sub recvaltuncelle()
        ce1sql = "UPDATE tbl_akrhrk SET recval = giren * islemfiyati where giren > 0"
        Try
            cmdR1 = New SqlClient.SqlCommand(ce1sql, conR)
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("UPT tbl_ycekmst PUSH CEK CRO", Err.Description, False)
        End Try
    End Sub
    Private Sub btnhazirla_Click(sender As Object, e As EventArgs) Handles btnhazirla.Click
        tlmesaj1.Text = "Analiz Hazırlanıyor.."
        ' Must run before alislarver, whose purchase amounts are sums of recval.
        recvaltuncelle()
        mevcuttoplam = "0"
        satislartoplam = 0
        alislartoplam = 0
        ' Fills LabelGider, which the result section reads on its last two rows.
        giderlerver()
        lv1.Items.Clear()

        lvyeekle(dt1.Value.ToShortDateString & " - " & dt2.Value.ToShortDateString & " Arası Analiz", " ", " ", " ", True, Color.LightGreen)
        lvyeekle("", "", "", "", False, Color.White)
        'MEVCUT STOK
        lvyeekle("MEVCUT STOK", "Litre", "Birim F.", "Tutar", True, Color.LightYellow)
        ' Sets tttoplitre and tttoptutar, read on the next line and again in the result section.
        mevstokver()
        lvyeekle("Toplam ", paraformat(tttoplitre, "2", True), " ", paraformat(tttoptutar, "2", True), True, Color.LightYellow)
        lvyeekle("", "", "", "", False, Color.White)
        'SATISLAR
        lvyeekle("SATIŞLAR", "Litre", "Birim F.", "Tutar", True, Color.LightYellow)
        satislarver()
        lvyeekle("Toplam ", paraformat(sstoplitre, "2", True), " ", paraformat(sstoptutar, "2", True), True, Color.LightYellow)
        lvyeekle("", "", "", "", False, Color.White)
        'ALISLAR
        lvyeekle("ALIŞLAR", "Litre", "Birim F.", "Tutar", True, Color.LightYellow)
        alislarver()
        lvyeekle("Toplam ", paraformat(aallitre, "2", True), " ", paraformat(aaltutar, "2", True), True, Color.LightYellow)
        lvyeekle("", "", "", "", False, Color.White)
        'SONUÇ
        lvyeekle("SONUÇ", " ", " ", "Tutar", True, Color.LightGreen)
        lvyeekle("MEVCUT STOK", "", "", paraformat(tttoptutar, "2", True), False, Color.White)
        lvyeekle("SATIŞLAR TOPLAM", "", "", paraformat(sstoptutar, "2", True), False, Color.White)
        lvyeekle("ALIŞLAR TOPLAM", "", "", paraformat(aaltutar, "2", True), False, Color.White)
        lvyeekle("DÖNEM GİDERLERİ", "", "", paraformat(LabelGider.Text, "2", True), False, Color.White)
        ' Gross = stock value + sales − (purchases + expenses); e.g. 75000 + 50000 − (60000 +
        ' 5000) = 60000.
        bruttoplam = tttoptutar * 1 + sstoptutar * 1 - (aaltutar * 1 + LabelGider.Text * 1)
        lvyeekle("BRÜT", "", "", paraformat(bruttoplam, "2", True), False, Color.White)


        tlmesaj1.Text = "Analiz Hazırlandı.."
    End Sub
    Sub giderlerver()
        ' Style 103 parses dd/mm/yyyy, so ToShortDateString must give that day/month order in the
        ' current culture. The window runs from 00:00 on the first day to 23:59 on the last, and
        ' gi_crt holds the entry's day at midnight, so each whole day counts.
        mysql = "SELECT SUM(borc) AS bborc , sum(alacak) as aalacak From tbl_gghrk WHERE grpint <> 6 and islemtur <> 'Devir' and gi_crt >= convert(datetime,@tarih1 + ' 00:00',103) AND gi_crt <= convert(datetime,@tarih2 + ' 23:59',103) "
        ' A SUM query without GROUP BY returns a single row even when nothing matches, so Read is
        ' not checked; the sums are then NULL and become "0".
        Try
            cmd2S = New SqlClient.SqlCommand(mysql, conR)
            cmd2S.Parameters.AddWithValue("@tarih1", dt1.Value.ToShortDateString)
            cmd2S.Parameters.AddWithValue("@tarih2", dt2.Value.ToShortDateString)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            If IsDBNull(dread2S("bborc")) Then
                giderbtop = "0"
            Else
                giderbtop = dread2S("bborc").ToString
            End If
            If IsDBNull(dread2S("aalacak")) Then
                gideratop = "0"
            Else
                gideratop = dread2S("aalacak").ToString
            End If

            ' Net expense is debit minus credit, e.g. 8000 − 3000 = 5000; any exception leaves 0
            ' instead.
            LabelGider.Text = giderbtop * 1 - gideratop * 1

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            LabelGider.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        LabelGider.Text = paraformat(LabelGider.Text, "2", True)
    End Sub
    Sub alislarver()
        littoplam = 0
        tuttoplam = 0
        aallitre = "0"
        aaltutar = "0"
        ' Purchases are incoming rows in the range, without stock transfers, opening entries
        ' ("Devir") or rows whose karsitur is 'AIR', grouped per stock code.
        mysql = "SELECT stk_kod, SUM(giren) AS giren, SUM(recval) AS alistutari From tbl_akrhrk WHERE giren > 0 and islemtur <> 'Stok Transferi' and islemtur <> 'Devir' and karsitur <> 'AIR' and tarih >= convert(datetime,@tarih1 + ' 00:00',103) AND tarih <= convert(datetime,@tarih2 + ' 23:59:59',103) GROUP BY stk_kod"
        Try
            cmd2S = New SqlClient.SqlCommand(mysql, conR)
            cmd2S.Parameters.AddWithValue("@tarih1", dt1.Value.ToShortDateString)
            cmd2S.Parameters.AddWithValue("@tarih2", dt2.Value.ToShortDateString)
            dread2S = cmd2S.ExecuteReader
            ' Each group adds one row per stock code and adds its litres and amount into aallitre
            ' and aaltutar, which form the section total.
            Do While dread2S.Read = True
                If IsDBNull(dread2S("giren")) Then
                    alis_gir_top = "0"
                Else
                    alis_gir_top = dread2S("giren").ToString
                End If
                mm = rakamkontrol(alis_gir_top, False)
                If mm = 0 Then
                    alis_gir_top = "0"
                End If
                If IsDBNull(dread2S("alistutari")) Then
                    alis_tut_top = "0"
                Else
                    alis_tut_top = dread2S("alistutari").ToString
                End If
                mm = rakamkontrol(alis_tut_top, False)
                If mm = 0 Then
                    alis_tut_top = "0"
                End If
                littoplam = littoplam * 1 + alis_gir_top * 1
                tuttoplam = tuttoplam * 1 + alis_tut_top * 1
                ' Unit price is amount over litres; e.g. 60000 / 2000 gives 30, shown with three
                ' decimals.
                abirimf = alis_tut_top * 1 / alis_gir_top * 1
                lvyeekle(dread2S("stk_kod").ToString & " / " & get_AKRstokad_koddan(dread2S("stk_kod").ToString), paraformat(alis_gir_top, "2", False), paraformat(abirimf * 1, "3", False), paraformat(alis_tut_top, "2", True), False, Color.White)
                aallitre = aallitre * 1 + alis_gir_top * 1
                aaltutar = aaltutar * 1 + alis_tut_top * 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            xmesaj(Me.Text, ex.Message, False)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    Sub satislarver()
        sstoplitre = "0"
        sstoptutar = "0"
        littoplam = 0
        tuttoplam = 0
        lva.Items.Clear()
        ingCount = Nothing
        ' Sales are outgoing rows in the range, excluding stock transfers and opening entries,
        ' summed per stock code; sales value comes from selval through tutarvey.
        mysql = "SELECT stk_kod, SUM(cikan) AS cikan, SUM(selval) AS satistutari From tbl_akrhrk WHERE cikan > 0 and islemtur <> 'Stok Transferi' and islemtur <> 'Devir' and tarih >= convert(datetime,@tarih1 + ' 00:00',103) AND tarih <= convert(datetime,@tarih2 + ' 23:59:59',103) GROUP BY stk_kod"
        Try
            cmd2S = New SqlClient.SqlCommand(mysql, conR)
            cmd2S.Parameters.AddWithValue("@tarih1", dt1.Value.ToShortDateString)
            cmd2S.Parameters.AddWithValue("@tarih2", dt2.Value.ToShortDateString)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read = True
                If IsDBNull(dread2S("cikan")) Then
                    aaciktop = "0"
                Else
                    aaciktop = dread2S("cikan").ToString
                End If
                mm = rakamkontrol(aaciktop, False)
                If mm = 0 Then
                    aaciktop = "0"
                End If
                Dim stutar_ As String = tutarvey(dread2S("satistutari"))
                ' When no litres are left after the rakamkontrol check, the unit price is set to
                ' 0, so no division by zero occurs.
                If aaciktop * 1 <> 0 Then
                    abirimf = stutar_ * 1 / aaciktop * 1
                Else
                    abirimf = "0"
                End If
                sstoplitre = sstoplitre * 1 + aaciktop * 1
                sstoptutar = sstoptutar * 1 + stutar_ * 1
                lvyeekle(dread2S("stk_kod").ToString & " / " & get_AKRstokad_koddan(dread2S("stk_kod").ToString), paraformat(aaciktop, "2", False), paraformat(abirimf, "3", False), paraformat(stutar_, "2", True), False, Color.White)
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            xmesaj(Me.Text, ex.Message, False)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    Sub mevstokver()
        littoplam = 0
        tuttoplam = 0
        lva.Items.Clear()
        ingCount = Nothing

        ' There is no start date, so stock is the cumulative balance of every movement up to the
        ' end of dt2.
        mysql = "SELECT stk_kod, SUM(cikan) AS cikan, sum(giren) as giren From tbl_akrhrk WHERE tarih <= convert(datetime,@tarih2 + ' 23:59:59',103) GROUP BY stk_kod"
        Try
            cmd2S = New SqlClient.SqlCommand(mysql, conR)
            cmd2S.Parameters.AddWithValue("@tarih2", dt2.Value.ToShortDateString)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read = True
                ' lva is used as a scratch table with the columns code, name, quantity, price and
                ' value; price and value stay "0" until after the reader is closed.
                lva.Items.Add(dread2S("stk_kod").ToString, 0)
                lva.Items(ingCount).SubItems.Add(get_AKRstokad_koddan(dread2S("stk_kod").ToString))
                If IsDBNull(dread2S("giren")) Then
                    aagirtop = "0"
                Else
                    aagirtop = dread2S("giren").ToString
                End If
                If IsDBNull(dread2S("cikan")) Then
                    aaciktop = "0"
                Else
                    aaciktop = dread2S("cikan").ToString
                End If
                ' Quantity on hand is in minus out, e.g. 10000 − 7500 = 2500.
                lva.Items(ingCount).SubItems.Add(aagirtop * 1 - aaciktop * 1)
                lva.Items(ingCount).SubItems.Add("0")
                lva.Items(ingCount).SubItems.Add("0")
                ingCount = ingCount + 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            xmesaj(Me.Text, ex.Message, False)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        tttoplitre = "0"
        tttoptutar = "0"

        ' Prices are looked up only after dread2S is closed, one query per stock code.
        If lva.Items.Count > 0 Then
            For i As Integer = 0 To lva.Items.Count - 1
                gelenfiyat = ver_akrtrh_alfiyat(lva.Items(i).Text)
                lva.Items(i).SubItems(3).Text = gelenfiyat
                ' Value is price times quantity, e.g. 30 × 2500 = 75000.
                lva.Items(i).SubItems(4).Text = gelenfiyat * lva.Items(i).SubItems(2).Text
            Next
            ' A second pass adds up the totals and copies each scratch row into lv1.
            For i As Integer = 0 To lva.Items.Count - 1
                tttoplitre = tttoplitre * 1 + lva.Items(i).SubItems(2).Text * 1
                tttoptutar = tttoptutar * 1 + lva.Items(i).SubItems(4).Text * 1
                lvyeekle(lva.Items(i).Text & " / " & lva.Items(i).SubItems(1).Text, paraformat(lva.Items(i).SubItems(2).Text, "2", False), paraformat(lva.Items(i).SubItems(3).Text, "3", False), paraformat(lva.Items(i).SubItems(4).Text, "2", True), False, Color.White)
            Next
        End If


    End Sub

    ''' <summary>
    ''' Returns a unit price for a stock code as text, or "0" when none can be found.
    ''' </summary>
    Function ver_akrtrh_alfiyat(ByVal stkkod_ As String)
        ' Takes the latest outgoing row up to dt2; with no time appended, the bound is the start
        ' of that day.
        mysql = "SELECT top 1 stk_kod, guncelalis,guncelsatis From tbl_akrhrk WHERE stk_kod = @stkkod and cikan > 0 and tarih <= convert(datetime,@tarih2,103) order by tarih desc"
        Try
            cmd4t = New SqlClient.SqlCommand(mysql, conR)
            cmd4t.Parameters.AddWithValue("@stkkod", stkkod_)
            cmd4t.Parameters.AddWithValue("@tarih2", dt2.Value.ToShortDateString)
            dread4t = cmd4t.ExecuteReader
            ' If there is no row, Read returns False and reading a column throws, so the Catch
            ' returns "0".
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
            ' The sale price is used only when the purchase price is zero or fails rakamkontrol.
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
        ' Whatever path was taken, a result that fails rakamkontrol is replaced by "0".
        mm = rakamkontrol(ver_akrtrh_alfiyat, False)
        If mm = 0 Then
            ver_akrtrh_alfiyat = "0"
        End If
    End Function

    Private Sub btnexcell_Click(sender As Object, e As EventArgs) Handles btnexcell.Click
        aktarxls(lv1)
    End Sub

    ''' <summary>
    ''' Row 1 holds a fixed label and the form title, row 2 the column headers, and the list rows
    ''' start at row 3.
    ''' </summary>
    Sub aktarxls(ByVal listview As ListView)
        Dim b_ As String = "Acme Petworks 6"
        Dim column As Integer
        Dim row As Long
        row = listview.Items.Count() ' Listview'deki kayıt sayısı 
        Dim colmnsayisi As Integer
        colmnsayisi = listview.Columns.Count
        Dim xlapp As Object
        ' Excel is late-bound through COM, so it must be installed, and member names are resolved
        ' only at run time.
        xlapp = CreateObject("Excel.Application")
        xlapp.Workbooks.Add()
        With xlapp.ActiveWorkbook.Sheets(1)
            ' The workbook is made visible before it is filled, so the user sees the cells being
            ' written.
            xlapp.Visible = True
            .Cells(1, 1).Value = b_
            .Cells(1, 2).Value = Me.Text

            Dim colmn As Long
            Dim colmnt As Integer
            For column = 1 To colmnsayisi
                .Cells(2, column).Value = listview.Columns.Item(column - 1).Text
            Next
            ' Each ListView row goes to sheet row index + 3; SubItems(0) is the item text itself,
            ' so column 1 is written again with the same value.
            For column = 1 To CInt(row)
                .Cells(column + 2, 1).Value = listview.Items(column - 1).Text
                For colmn = 1 To colmnsayisi
                    colmnt = colmn - 1
                    .Cells(column + 2, colmn).Value = listview.Items(column - 1).SubItems(colmnt).Text
                Next
            Next
        End With
        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub

End Class
