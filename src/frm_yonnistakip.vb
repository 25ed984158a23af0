Imports System.Data.SqlClient
Public Class frm_yonnistakip

    ''' <summary>
    ''' Row index used while a list view is filled from a reader. It is reset to 0 before each fill
    ''' so that Items(ingCount) addresses the row just added.
    ''' </summary>
    Dim ingCount As Integer

    ''' <summary>
    ''' Running totals and intermediate values are kept as text. Arithmetic on them uses "* 1" so VB
    ''' converts the string to a number at run time, and results are stored back as text.
    ''' btnhazirla_Click reads these fields after the helper subs have set them.
    ''' </summary>
    Dim GLN_BAKIYE As String
    Dim TP_CHKBORC As String
    Dim TP_STKCIKIS As String
    Dim TP_ESTKDEGER As String
    Dim topalinancek As String
    Dim topverilencek As String
    Dim mysql As String
    Dim gelenfiyat As String
    Dim fiyatilk As String
    Dim fiyatiki As String

    Dim TP_BNKBAK As String
    Dim TP_BNKGIRIS As String
    Dim topbnkcikis As String

    Dim toppersonbakiye As String
    Dim topkasabakiye As String

    Dim topkasaborc As String
    Dim topkasaalacak As String

    Dim poztoplam As String
    Dim negtoplam As String

    Dim AASCR As String
    Dim TP_PRSBORC As String
    Dim TP_STKGIRIS As String
    Dim TP_PRSALCK As String
    Dim TP_CHKALCK As String
    Dim TP_AKSTKDEGER As String
    Dim BBSCR As String
    ''' <summary>
    ''' Command and reader pair used by the per-stock lookup functions, kept separate from the cmd2S
    ''' and dread2S pair used by the list-level queries.
    ''' </summary>
    Dim cmd4S As SqlCommand
    Dim cmd4t As SqlCommand
    Dim dread4S As SqlDataReader
    Dim dread4t As SqlDataReader

    ''' <summary>
    ''' Fixes the window size and writes the highlighted column-title row into lv1, so the list has
    ''' its header before any report is built.
    ''' </summary>
    Private Sub frm_yonnistakip_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Width = 822 : Height = 508
        lvekle("s", "Pozisif Değerler", "Tutar", "s", "Negatif Değerler", "Tutar", True)

    End Sub

    ''' <summary>
    ''' Disabling the button prevents a second run from starting while the queries and loops are
    ''' still filling lv1.
    ''' </summary>
    Private Sub btnhazirla_Click(sender As Object, e As EventArgs) Handles btnhazirla.Click
        btnhazirla.Enabled = False
        lv1.Items.Clear()
        lvekle("s", "Pozisif Değerler", "Tutar", "s", "Negatif Değerler", "Tutar", True)

        ' The order matters. caribakiyeler writes its own receivables and payables row, so it must
        ' follow the title row. The two stock subs set TP_AKSTKDEGER and TP_ESTKDEGER, which are
        ' printed and summed below.
        caribakiyeler()
        akrstokdegeri()
        emtstokdegeri()


        ' DoEvents lets the form repaint the list and progress bar before the next batch of
        ' database calls blocks the UI thread.
        Application.DoEvents()
        ceklertara_AL()
        ceklertara_VER()
        lvekle("d", "Portföy Çekler", paraformat(topalinancek, "2", True), "d", "Verilen Çekler", paraformat(topverilencek * 1, "2", True), False)

        lvekle("d", "Akr.Stok Değeri", paraformat(TP_AKSTKDEGER, "2", True), " ", " ", " ", False)
        lvekle("d", "Emt.Stok Değeri", paraformat(TP_ESTKDEGER, "2", True), " ", " ", " ", False)
        bankabakiyeler()
        lvekle("d", "Banka Hesapları", paraformat(TP_BNKBAK, "2", True), " ", " ", " ", False)
        kasalarbakiye()
        lvekle("d", "Nakit Kasalar", paraformat(topkasabakiye, "2", True), " ", " ", " ", False)
        persobakiyeler()
        lvekle("d", "Personeller", paraformat(toppersonbakiye, "2", True), " ", " ", " ", False)


        lvekle("s", " ", " ", " ", " ", " ", False)

        ' Bank, cash and staff balances are added with their sign, so a negative bank balance
        ' lowers the positive total rather than raising the negative one. For example, 1000 + 500
        ' + 200 + 300 + 400 + 50 + 100 = 2550.
        poztoplam = TP_CHKBORC * 1 + topalinancek * 1 + TP_AKSTKDEGER * 1 + TP_ESTKDEGER * 1 + TP_BNKBAK * 1 + toppersonbakiye * 1 + topkasabakiye * 1
        ' Only current-account debts and issued cheques form the negative side. For example, 700 +
        ' 200 = 900.
        negtoplam = TP_CHKALCK * 1 + topverilencek * 1

        lvekle("t", "Pozitif Toplam", paraformat(poztoplam, "2", True), " ", "Negatif Toplam", paraformat(negtoplam, "2", True), False)
        lvekle("s", " ", " ", " ", " ", " ", False)
        ' The net figure is the positive total minus the negative total, shown for the chosen date
        ' and highlighted. With the numbers above, 2550 - 900 = 1650.
        lvekle("t", dt1.Value.ToShortDateString & " Tarihli N.İşletme Sermayesi", paraformat((poztoplam * 1 - negtoplam * 1), "2", True), " ", " ", " ", True)


        Application.DoEvents()
        btnhazirla.Enabled = True
    End Sub
    ''' <summary>
    ''' Sums cash inflows and outflows in TL only, up to and including the selected date. The text
    ''' from dt1.Value.ToString must parse under SQL style 103 (day/month/year).
    ''' </summary>
    Sub kasalarbakiye()
        mysql = "SELECT sum(giren) as btop, sum(cikan) as atop From tbl_ksadet where doviz ='TL' and tarih <= convert(datetime,@tarih,103) "
        Try
            cmd2S = New SqlClient.SqlCommand(mysql, conS)
            cmd2S.Parameters.AddWithValue("@tarih", dt1.Value.ToString)
            dread2S = cmd2S.ExecuteReader
            ' An aggregate with no GROUP BY returns exactly one row, so a single Read is enough.
            ' SUM over no matching rows yields NULL, which is mapped to "0".
            dread2S.Read()
            If IsDBNull(dread2S!btop) = True Then : topkasaborc = "0" : Else : topkasaborc = dread2S!btop.ToString : End If
            If IsDBNull(dread2S!atop) = True Then : topkasaalacak = "0" : Else : topkasaalacak = dread2S!atop.ToString : End If
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            topkasaborc = "0"
            topkasaalacak = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        ' The balance is inflow minus outflow. For example, giren 1500 and cikan 400 give 1100.
        topkasabakiye = topkasaborc * 1 - topkasaalacak * 1
    End Sub
    ''' <summary>
    ''' Staff balance up to the selected date, filtered on pi_crt. The result is debit minus credit,
    ''' with NULL sums treated as 0.
    ''' </summary>
    Sub persobakiyeler()
        mysql = "SELECT sum(borc) as btop, sum(alacak) as atop From tbl_prshrk where pi_crt <= convert(datetime,@tarih,103) "
        Try
            cmd2S = New SqlClient.SqlCommand(mysql, conS)
            cmd2S.Parameters.AddWithValue("@tarih", dt1.Value.ToString)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            If IsDBNull(dread2S!btop) = True Then : TP_PRSBORC = "0" : Else : TP_PRSBORC = dread2S!btop.ToString : End If
            If IsDBNull(dread2S!atop) = True Then : TP_PRSALCK = "0" : Else : TP_PRSALCK = dread2S!atop.ToString : End If
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            TP_PRSBORC = "0"
            TP_PRSALCK = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        toppersonbakiye = TP_PRSBORC * 1 - TP_PRSALCK * 1
    End Sub
    ''' <summary>
    ''' Bank balance up to the selected date, filtered on bi_crt. The result is borc minus alacak.
    ''' For example, 5000 - 3200 = 1800.
    ''' </summary>
    Sub bankabakiyeler()
        mysql = "SELECT sum(borc) as btop, sum(alacak) as atop From tbl_bnkdet where bi_crt <= convert(datetime,@tarih,103) "
        Try
            cmd2S = New SqlClient.SqlCommand(mysql, conS)
            cmd2S.Parameters.AddWithValue("@tarih", dt1.Value.ToString)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            If IsDBNull(dread2S!btop) = True Then : TP_BNKGIRIS = "0" : Else : TP_BNKGIRIS = dread2S!btop.ToString : End If
            If IsDBNull(dread2S!atop) = True Then : topbnkcikis = "0" : Else : topbnkcikis = dread2S!atop.ToString : End If
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            TP_BNKGIRIS = "0"
            topbnkcikis = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        TP_BNKBAK = TP_BNKGIRIS * 1 - topbnkcikis * 1
    End Sub
    ''' <summary>
    ''' Totals the cheques of type 'Verilen Yeni' up to the date. The sum is not tested for NULL
    ''' here. Instead, the rakamkontrol check after the Try replaces the text with "0" when that
    ''' check yields 0.
    ''' </summary>
    Sub ceklertara_VER()
        mysql = "SELECT sum(tutar) as topcek From tbl_ycekmst where cek_tur ='Verilen Yeni' and cek_crt <= convert(datetime,@tarih,103) "
        Try
            cmd2S = New SqlClient.SqlCommand(mysql, conS)
            cmd2S.Parameters.AddWithValue("@tarih", CStr(dt1.Value))
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            topverilencek = dread2S!topcek.ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            topverilencek = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        mm = rakamkontrol(topverilencek, False)
        If mm = 0 Then topverilencek = "0"
    End Sub
    ''' <summary>
    ''' Totals received cheques that are still held, meaning those in portfolio ('Portföy') or in
    ''' clearing ('Takasta'), up to the date. The result is cleaned by the same rakamkontrol check
    ''' as the issued-cheque total.
    ''' </summary>
    Sub ceklertara_AL()
        mysql = "SELECT sum(tutar) as topcek From tbl_ycekmst where (cek_tur ='Portföy' or cek_tur ='Takasta') and cek_crt <= convert(datetime,@tarih,103) "

        Try
            cmd2S = New SqlClient.SqlCommand(mysql, conS)
            cmd2S.Parameters.AddWithValue("@tarih", CStr(dt1.Value))
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()

            topalinancek = dread2S!topcek.ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            topalinancek = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        mm = rakamkontrol(topalinancek, False)
        If mm = 0 Then topalinancek = "0"
    End Sub

    ''' <summary>
    ''' Reuses lvch as a scratch grid with three columns: code, quantity and value. Every
    ''' merchandise stock code is loaded first. Each code is then priced by ver_emtftrh_alfiyat and
    ''' its quantity taken from ver_emttrhbakiye. This clears whatever caribakiyeler left in lvch.
    ''' </summary>
    Sub emtstokdegeri()
        lvch.Items.Clear()
        ingCount = 0
        Try

            cmd2S = New SqlClient.SqlCommand("Select stk_kod From tbl_emtstk order by stk_kod", conS)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                lvch.Items.Add(dread2S!stk_kod.ToString)
                lvch.Items(ingCount).SubItems.Add("0")
                lvch.Items(ingCount).SubItems.Add("0")
                ingCount += 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        ' The loop sets Value from 0 to Count - 1, which stays within Maximum. The final
        ' assignment after the loop fills the bar.
        pbar.Maximum = lvch.Items.Count
        TP_ESTKDEGER = "0"
        ' With no stock codes the loop is skipped and the total stays "0".
        If lvch.Items.Count > 0 Then
            For i As Integer = 0 To lvch.Items.Count - 1
                pbar.Value = i
                GLN_BAKIYE = ver_emttrhbakiye(lvch.Items(i).Text)
                gelenfiyat = ver_emtftrh_alfiyat(lvch.Items(i).Text)
                mm = rakamkontrol(GLN_BAKIYE, False)
                If mm = 0 Then GLN_BAKIYE = "0"
                lvch.Items(i).SubItems(1).Text = GLN_BAKIYE
                lvch.Items(i).SubItems(2).Text = gelenfiyat * GLN_BAKIYE
                ' Value is price times quantity, accumulated into the running total. For example,
                ' a quantity of 12 at a price of 2.5 adds 30.
                TP_ESTKDEGER = TP_ESTKDEGER * 1 + gelenfiyat * GLN_BAKIYE
            Next
        End If
        pbar.Value = pbar.Maximum
    End Sub
    ''' <summary>
    ''' Same valuation as emtstokdegeri, but for the tbl_akrstk codes. LVAK has four columns: code,
    ''' quantity, unit price (four decimals) and formatted value. No progress bar is updated here.
    ''' </summary>
    Sub akrstokdegeri()
        LVAK.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlClient.SqlCommand("Select stk_kod From tbl_akrstk order by stk_kod", conS)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                LVAK.Items.Add(dread2S!stk_kod.ToString)
                LVAK.Items(ingCount).SubItems.Add("0")
                LVAK.Items(ingCount).SubItems.Add("0")
                LVAK.Items(ingCount).SubItems.Add("0")
                ingCount += 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        TP_AKSTKDEGER = "0"
        If LVAK.Items.Count > 0 Then
            For i As Integer = 0 To LVAK.Items.Count - 1
                GLN_BAKIYE = ver_akrtrhbakiye(LVAK.Items(i).Text)
                gelenfiyat = ver_akrtrh_alfiyat(LVAK.Items(i).Text)
                LVAK.Items(i).SubItems(1).Text = paraformat(GLN_BAKIYE, "2", False)
                LVAK.Items(i).SubItems(2).Text = paraformat(gelenfiyat, "4", False)
                LVAK.Items(i).SubItems(3).Text = paraformat(gelenfiyat * GLN_BAKIYE, "2", True)
                ' For example, a quantity of 40 at an unit price of 1.2500 adds 50 to
                ' TP_AKSTKDEGER.
                TP_AKSTKDEGER = TP_AKSTKDEGER * 1 + gelenfiyat * GLN_BAKIYE * 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns the net quantity of one merchandise code up to the selected date, computed as total
    ''' giren minus total cikan. The function has no declared type, so the result is late-bound. The
    ''' date is sent as short date text and parsed with style 103.
    ''' </summary>
    Function ver_emttrhbakiye(ByVal stkkod_ As String)
        Try
            cmd4S = New SqlClient.SqlCommand("SELECT sum(giren) as girisler, sum(cikan) as cikislar , avg(guncelalis) as ortalis  From tbl_emthrk where stk_kod =@stkkod and tarih <= convert(datetime,@tarih,103) ", conS)
            cmd4S.Parameters.AddWithValue("@stkkod", stkkod_)
            cmd4S.Parameters.AddWithValue("@tarih", dt1.Value.ToShortDateString)
            dread4S = cmd4S.ExecuteReader
            dread4S.Read()
            If IsDBNull(dread4S!girisler) = True Then : TP_STKGIRIS = "0" : Else : TP_STKGIRIS = dread4S!girisler.ToString : End If
            If IsDBNull(dread4S!cikislar) = True Then : TP_STKCIKIS = "0" : Else : TP_STKCIKIS = dread4S!cikislar.ToString : End If
            dread4S.Close()
            cmd4S.Dispose()
        Catch ex As Exception
            ' On failure both sums become "0", so the code contributes a quantity of 0.
            TP_STKGIRIS = "0" : TP_STKCIKIS = "0"
            dread4S.Close()
            cmd4S.Dispose()
        End Try
        ' Each side is checked separately, so a non-numeric value on one side does not zero the
        ' other. For example, 30 in and 12 out return 18.
        mm = rakamkontrol(TP_STKCIKIS, False)
        If mm = 0 Then TP_STKCIKIS = "0"
        mm = rakamkontrol(TP_STKGIRIS, False)
        If mm = 0 Then TP_STKGIRIS = "0"
        Return (TP_STKGIRIS * 1 - TP_STKCIKIS * 1)
    End Function
    ''' <summary>
    ''' Returns the unit price from the most recent movement on or before the date. It uses
    ''' guncelalis, and falls back to guncelsatis when the purchase price is zero or fails the
    ''' numeric check. Assigning to the function name sets the return value.
    ''' </summary>
    Function ver_emtftrh_alfiyat(ByVal stkkod_ As String)
        Try
            cmd4t = New SqlClient.SqlCommand("SELECT top 1 guncelalis,guncelsatis From tbl_emthrk where stk_kod =@stkkod and tarih <= convert(datetime,@tarih,103) order by tarih desc", conR)
            cmd4t.Parameters.AddWithValue("@stkkod", stkkod_)
            cmd4t.Parameters.AddWithValue("@tarih", dt1.Value.ToShortDateString)
            dread4t = cmd4t.ExecuteReader
            ' If no movement matches, Read returns False. Reading a column then throws, which
            ' sends control to the Catch and yields "0".
            dread4t.Read()
            If IsDBNull(dread4t!guncelalis) = True Then : fiyatilk = "0" : Else : fiyatilk = dread4t!guncelalis.ToString : End If
            mm = rakamkontrol(fiyatilk, False)
            If mm = 0 Then fiyatilk = "0"
            ' For example, a NULL guncelalis becomes "0", so a guncelsatis of 7.5 is returned. A
            ' guncelalis of 6 is returned as is.
            If fiyatilk * 1 = 0 Then
                If IsDBNull(dread4t!guncelsatis) = True Then : fiyatiki = "0" : Else : fiyatiki = dread4t!guncelsatis.ToString : End If
                ver_emtftrh_alfiyat = fiyatiki
            Else
                ver_emtftrh_alfiyat = fiyatilk
            End If
            dread4t.Close()
            cmd4t.Dispose()
        Catch ex As Exception
            dread4t.Close()
            cmd4t.Dispose()
            ver_emtftrh_alfiyat = "0"
        End Try
        ' Runs after both paths, so a non-numeric fallback price also ends up as "0" before it is
        ' multiplied in emtstokdegeri.
        mm = rakamkontrol(ver_emtftrh_alfiyat, False)
        If mm = 0 Then ver_emtftrh_alfiyat = "0"
    End Function
    ''' <summary>
    ''' Price is the islemfiyati of the latest incoming movement (giren &gt; 0) on or before the
    ''' date. Outgoing movements never set the value. NULL, no row or failure all yield "0".
    ''' </summary>
    Function ver_akrtrh_alfiyat(ByVal stkkod_ As String)
        BBSCR = "SELECT top 1 islemfiyati From tbl_akrhrk where giren> 0 and stk_kod =@stkkod and tarih <= convert(datetime,@tarih,103) order by tarih desc"
        Try
            cmd4t = New SqlClient.SqlCommand(BBSCR, conR)
            cmd4t.Parameters.AddWithValue("@stkkod", stkkod_)
            cmd4t.Parameters.AddWithValue("@tarih", dt1.Value.ToShortDateString)
            dread4t = cmd4t.ExecuteReader
            dread4t.Read()
            If IsDBNull(dread4t!islemfiyati) = True Then : ver_akrtrh_alfiyat = "0" : Else : ver_akrtrh_alfiyat = dread4t!islemfiyati.ToString : End If
            dread4t.Close()
            cmd4t.Dispose()
        Catch ex As Exception
            dread4t.Close()
            cmd4t.Dispose()
            ver_akrtrh_alfiyat = "0"
        End Try
        mm = rakamkontrol(ver_akrtrh_alfiyat, False)
        If mm = 0 Then ver_akrtrh_alfiyat = "0"
    End Function
    ''' <summary>
    ''' Net quantity of one tbl_akrhrk code up to the date, computed as sum giren minus sum cikan.
    ''' It follows the same NULL and failure handling as ver_emttrhbakiye.
    ''' </summary>
    Function ver_akrtrhbakiye(ByVal stkkod_ As String)
        AASCR = "SELECT sum(giren) as girisler, sum(cikan) as cikislar , avg(guncelalis) as ortalis  From tbl_akrhrk where stk_kod =@stkkod and tarih <= convert(datetime,@tarih,103) "
        Try
            cmd4S = New SqlClient.SqlCommand(AASCR, conS)
            cmd4S.Parameters.AddWithValue("@stkkod", stkkod_)
            cmd4S.Parameters.AddWithValue("@tarih", dt1.Value.ToShortDateString)
            dread4S = cmd4S.ExecuteReader
            dread4S.Read()
            If IsDBNull(dread4S!girisler) = True Then : TP_STKGIRIS = "0" : Else : TP_STKGIRIS = dread4S!girisler.ToString : End If
            If IsDBNull(dread4S!cikislar) = True Then : TP_STKCIKIS = "0" : Else : TP_STKCIKIS = dread4S!cikislar.ToString : End If
            dread4S.Close()
            cmd4S.Dispose()
        Catch ex As Exception
            TP_STKGIRIS = "0" : TP_STKCIKIS = "0"
            dread4S.Close()
            cmd4S.Dispose()
        End Try
        mm = rakamkontrol(TP_STKCIKIS, False)
        If mm = 0 Then TP_STKCIKIS = "0"
        mm = rakamkontrol(TP_STKGIRIS, False)
        If mm = 0 Then TP_STKGIRIS = "0"
        Return (TP_STKGIRIS * 1 - TP_STKCIKIS * 1)
    End Function

    ''' <summary>
    ''' Loads every current-account code into lvch and asks ver_chk_tarihbakiye for each balance at
    ''' the selected date. Positive balances are added to TP_CHKBORC. Negative balances are added to
    ''' TP_CHKALCK as absolute values. For example, balances 300, -120 and 0 give 300 and 120, and
    ''' the 0 is skipped.
    ''' </summary>
    Sub caribakiyeler()
        lvch.Items.Clear()
        tlmesaj1.Text = "C/H Bakiye Bilgisi Okunuyor."
        ingCount = 0
        TP_CHKBORC = "0"
        TP_CHKALCK = "0"

        Try
            cmd2S = New SqlClient.SqlCommand("Select ch_kod From tbl_chmst order by ch_kod", conS)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                lvch.Items.Add(dread2S!ch_kod.ToString)
                lvch.Items(ingCount).SubItems.Add("0")
                ingCount += 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        ' With no accounts the sub leaves before writing its lv1 row, so the report has no
        ' current-account line while both totals remain "0".
        If lvch.Items.Count = 0 Then Exit Sub
        pbar.Maximum = lvch.Items.Count
        For i As Integer = 0 To lvch.Items.Count - 1
            pbar.Value = i
            GLN_BAKIYE = ver_chk_tarihbakiye(lvch.Items(i).Text, dt1.Value.ToString)
            lvch.Items(i).SubItems(1).Text = GLN_BAKIYE
            If GLN_BAKIYE * 1 > 0 Then : TP_CHKBORC = TP_CHKBORC * 1 + GLN_BAKIYE * 1
            ElseIf GLN_BAKIYE * 1 < 0 Then : TP_CHKALCK = TP_CHKALCK * 1 + GLN_BAKIYE * -1
            End If
        Next
        pbar.Value = pbar.Maximum
        lvekle("d", "Cari Alacaklar", paraformat(TP_CHKBORC, "2", True), "d", "Cari Borçlar", paraformat(TP_CHKALCK * 1, "2", True), False)

    End Sub

    ''' <summary>
    ''' Appends one lv1 row with seven cells: type, description, amount, a blank spacer, type,
    ''' description, amount. tur1_ becomes the item text, and renklimi_ paints the row light yellow.
    ''' </summary>
    Sub lvekle(ByVal tur1_ As String, ByVal aciklama1_ As String, ByVal tutar1_ As String, ByVal tur2_ As String, ByVal aciklama2_ As String, ByVal tutar2_ As String, ByVal renklimi_ As Boolean)
        lv1.Items.Add(tur1_)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(aciklama1_)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(tutar1_)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(" ")
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(tur2_)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(aciklama2_)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(tutar2_)
        If renklimi_ = True Then : lv1.Items(lv1.Items.Count - 1).BackColor = Color.LightYellow : End If
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Text, "Kapatıldı", False)
        Close()
    End Sub

    Private Sub btnyazdir_Click(sender As Object, e As EventArgs) Handles btnyazdir.Click
        aktarxls(lv1)
    End Sub
    ''' <summary>
    ''' Exports a list view through late-bound Excel automation, so Excel must be installable by
    ''' CreateObject. Row 1 holds a title and the form caption, and row 2 holds the column headers.
    ''' Data rows start at row 3.
    ''' </summary>
    Sub aktarxls(ByVal listview As ListView)
        Dim lastRow As Long
        Dim header As String = "Demo Petworks 6"
        lastRow = listview.Items.Count
        Dim lastColumn As Integer = listview.Columns.Count
        Dim vali As Integer
        Dim ProductsInExcel = CreateObject("Excel.Application")

        ProductsInExcel.Workbooks.Add()

        Dim workSheet1 = ProductsInExcel.ActiveWorkbook.Sheets(1)


        ProductsInExcel.Visible = True
        ' Start with the headers
        workSheet1.Cells(1, 1).Value = header

        workSheet1.Cells(1, 2).Value = Me.Text
        Dim currentColumn As Long
        Dim currentRow As Integer
        For vali = 1 To lastColumn
            workSheet1.Cells(2, vali).Value = listview.Columns(vali - 1).Text
        Next

        ' List item r goes to sheet row r + 2, and sheet column c takes SubItems(c - 1). For
        ' example, lv1's second item fills row 4, and its description lands in column 2.
        For vali = 1 To lastRow
            workSheet1.Cells(vali + 2, 1).Value = listview.Items(vali - 1).Text
            For currentColumn = 1 To lastColumn
                currentRow = currentColumn - 1
                workSheet1.Cells(vali + 2, currentColumn).Value = listview.Items(vali - 1).SubItems(currentRow).Text
            Next
        Next
        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub


End Class
