''' <summary>
''' Builds a monthly purchases, sales and profit report for the group picked in cmbgrp and the month
''' picked in cmbdonem, and shows it as rows in lv1, which can then be sent to Excel. The prepare
''' button first sets the period through aydegerlen, then calls a chain of methods that each query
''' tbl_akrhrk over the shared connection and write their results into form-level fields, which the
''' handler combines into subtotals, averages and profit rows. Every figure is kept in a String
''' field and turned into a number by multiplying by 1, so the arithmetic relies on implicit
''' conversion under the current culture.
''' </summary>
Public Class frm_akrkaranal

    Dim grpinteger As String
    ''' <summary>
    ''' Numeric values kept as text; each is reset by the method that fills it before it is used.
    ''' </summary>
    Dim adonemi, oncekiay, grpmikgitoplam, grptutgirtop, devirbfiyat, devirlitre, mysql As String
    Dim aralitre, aratoplam, alorta, fazlamal, vrdsatislt, vrdststutar As String
    Dim digerlitre, digertutar, satlitre, sattutar, satorta As String

    Private Sub frm_akrkaranal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Width = 788
        Height = 550
        cmbgrp.Items.Clear()
        Call cmb_yukleakrgrp(cmbgrp)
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
        ' Month number minus one gives the list index, e.g. in March "3" * 1 - 1 = 2 selects
        ' "Mart".
        cmbdonem.SelectedIndex = System.DateTime.Today.Month.ToString * 1 - 1
    End Sub

    Sub start()
        Try
            cmbgrp.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnhazirla_Click(sender As Object, e As EventArgs) Handles btnhazirla.Click

        ' Inputs stay locked while the report is built, and the Finally block unlocks them even
        ' when a step throws.
        btnhazirla.Enabled = False
        cmbgrp.Enabled = False
        cmbdonem.Enabled = False
        Try
        lv1.Items.Clear()
        grpinteger = get_akrgrp_int_addan(cmbgrp.Text)

        ' Must run first: every query below reads adonemi or dt1, which only aydegerlen sets.
        aydegerlen()

        lvyeekle("s", "Fatura Tarihi", cmbgrp.Text, "Fat.Tutarı", "Alış Fiyatı", True)
        alislaryukle()
        Application.DoEvents()

        ' Runs after alislaryukle because the subtotal below adds these carryover litres to the
        ' invoice totals it filled.
        devirleryukle()
        lvyeekle("d", oncekiay + " Devir", paraformat(devirlitre, "2", True), paraformat(devirbfiyat * devirlitre, "2", True), paraformat(devirbfiyat, "3"), False)

        aralitre = grpmikgitoplam * 1 + devirlitre * 1
        ' The carryover stock is valued at its average purchase price, e.g. 1000 L costing 30000
        ' plus 200 L at 28 gives 1200 L and 35600.
        aratoplam = grptutgirtop * 1 + devirlitre * devirbfiyat * 1
        ' Stays 0 when there are no litres, so the unit profit below then equals the average sales
        ' price.
        alorta = 0
        mm = rakamkontrol(aralitre)
        If mm = 0 Then aralitre = "0"
        If aralitre * 1 <> 0 Then
            lvyeekle("t", "Ara Toplam", paraformat(aralitre, "2", True), paraformat(aratoplam, "2", True), paraformat(aratoplam * 1 / aralitre * 1, "3"), False)
            alorta = aratoplam * 1 / aralitre * 1
        End If

        malfazlasibul()
        ' Surplus stock adds litres but no cost, which lowers the average: with 50 L surplus,
        ' 35600 / 1250 = 28.48.
        lvyeekle("t", "Mal Fazlası", paraformat(fazlamal, "2", True), "0", "0", False)
        If aralitre * 1 <> 0 Then
            lvyeekle("t", "Alışlar Toplam", paraformat(aralitre * 1 + fazlamal * 1, "2", True), paraformat(aratoplam * 1, "2", True), paraformat(aratoplam * 1 / (aralitre * 1 + fazlamal * 1), "3"), False)
            alorta = aratoplam * 1 / (aralitre * 1 + fazlamal * 1)
        End If

        lvyeekle("b", " ", " ", " ", " ", False)

        lvyeekle("s", "Satışlar", "Litre", "Tutar", "Ort.Satış Fiyatı", True)
        vrdsatlver()
        If vrdsatislt * 1 <> 0 Then
            lvyeekle("t", "Vardiya Satışları", paraformat(vrdsatislt * 1, "2", True), paraformat(vrdststutar * 1, "2", True), paraformat(vrdststutar * 1 / vrdsatislt * 1, "3"), False)
        End If

        digerstsver()
        If digerlitre * 1 <> 0 Then
            lvyeekle("t", "Diğer Çıkışlar", paraformat(digerlitre * 1, "2", True), paraformat(digertutar * 1, "2", True), paraformat(digertutar * 1 / digerlitre * 1, "3"), False)
        End If

        satlitre = "0"
        sattutar = "0"
        ' Sales total is shift sales plus other outgoing movements; both methods have already
        ' replaced missing values with "0".
        satlitre = vrdsatislt * 1 + digerlitre * 1
        sattutar = vrdststutar * 1 + digertutar * 1
        satorta = "0"
        If satlitre * 1 <> 0 Then
            lvyeekle("t", "Satışlar Toplam", paraformat(satlitre * 1, "2", True), paraformat(sattutar * 1, "2", True), paraformat(sattutar * 1 / satlitre * 1, "3"), False)
            satorta = sattutar * 1 / satlitre * 1
        End If

        lvyeekle("b", " ", " ", " ", " ", False)

        lvyeekle("s", "Kar/Zarar", "Litre", "Birim Kar", "Kar", True)
        If satlitre * 1 <> 0 Then
            ' Unit profit is average sales price minus average purchase price, e.g. 34100 / 1100 =
            ' 31, so 31 - 28.48 = 2.52 per litre and 1100 * 2.52 = 2772 in total.
            lvyeekle("t", "Satışlar", paraformat(satlitre * 1, "2", True), paraformat(satorta * 1 - alorta * 1, "3"), paraformat(satlitre * (satorta * 1 - alorta * 1), "2", True), False)
        End If

        Finally
            btnhazirla.Enabled = True
            cmbgrp.Enabled = True
            cmbdonem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Sums outgoing litres and sales value in the period for every movement type except shift
    ''' sales and stock transfers.
    ''' </summary>
    Sub digerstsver()
        digerlitre = "0"
        digertutar = "0"
        mysql = "SELECT SUM(cikan) AS topcikan, sum(selval) as sattutar From tbl_akrhrk " & _
                "WHERE cikan > 0 and grpint = @grpint and donem ='" & adonemi & "' " & _
                "and islemtur <>'Vardiya' and islemtur <>'Stok Transferi'"
        Try
            cmd2S = New SqlClient.SqlCommand(mysql, conS)
            cmd2S.Parameters.AddWithValue("@grpint", grpinteger)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                ' A single aggregate row comes back; when nothing matches, SUM gives NULL, its
                ' empty text fails to convert and the Catch sets both values to "0".
                digerlitre = dread2S("topcikan").ToString * 1
                digertutar = dread2S("sattutar").ToString * 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            digerlitre = "0"
            digertutar = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        ' When rakamkontrol returns 0 for a value, that value is replaced by "0" so later
        ' arithmetic receives a number.
        mm = rakamkontrol(digerlitre)
        If mm = 0 Then digerlitre = "0"
        mm = rakamkontrol(digertutar)
        If mm = 0 Then digertutar = "0"
    End Sub

    ''' <summary>
    ''' Same aggregate as digerstsver but limited to rows whose type is 'Vardiya', giving shift
    ''' sales litres and value.
    ''' </summary>
    Sub vrdsatlver()
        vrdsatislt = "0"
        vrdststutar = "0"
        mysql = "SELECT SUM(cikan) AS topcikan, sum(selval) as sattutar From tbl_akrhrk " & _
                "WHERE cikan > 0 and grpint = @grpint and donem ='" & adonemi & "' and islemtur ='Vardiya'"

        Try
            cmd2S = New SqlClient.SqlCommand(mysql, conS)
            cmd2S.Parameters.AddWithValue("@grpint", grpinteger)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                vrdsatislt = dread2S("topcikan").ToString * 1
                vrdststutar = dread2S("sattutar").ToString * 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            vrdsatislt = "0"
            vrdststutar = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        mm = rakamkontrol(vrdsatislt)
        If mm = 0 Then vrdsatislt = "0"
        mm = rakamkontrol(vrdststutar)
        If mm = 0 Then vrdststutar = "0"
    End Sub

    ''' <summary>
    ''' Sums incoming litres recorded as 'Stok Girişi' in the period; the handler adds them to
    ''' litres with no cost.
    ''' </summary>
    Sub malfazlasibul()
        fazlamal = "0"
        mysql = "SELECT SUM(giren) AS topfa From tbl_akrhrk " & _
        "WHERE grpint = @grpint and islemtur ='Stok Girişi' and donem ='" & adonemi & "'"
        Try
            cmd2S = New SqlClient.SqlCommand(mysql, conS)
            cmd2S.Parameters.AddWithValue("@grpint", grpinteger)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                fazlamal = dread2S("topfa").ToString * 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            fazlamal = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        mm = rakamkontrol(fazlamal)
        If mm = 0 Then fazlamal = "0"
    End Sub

    'devirleri bulalım
    Sub devirleryukle()
        devirbfiyat = 0
        devirlitre = 0
        ' Covers every movement of the group dated before the first day of the chosen month, with
        ' no period filter, so it carries over all earlier stock.
        mysql = "SELECT SUM(giren) AS topgiren, SUM(cikan) AS topcikan, avg(guncelalis) as ortalis From tbl_akrhrk " & _
                "WHERE grpint = @grpint and tarih < convert(datetime,'" & dt1.Value.ToString & "',103) "

        Try
            cmd2S = New SqlClient.SqlCommand(mysql, conS)
            cmd2S.Parameters.AddWithValue("@grpint", grpinteger)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                ' Carryover litres are total in minus total out; the price is a plain average of
                ' guncelalis over those rows, not weighted by quantity.
                devirlitre = dread2S("topgiren").ToString * 1 - dread2S("topcikan").ToString * 1
                devirbfiyat = dread2S("ortalis").ToString * 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            devirlitre = "0"
            devirbfiyat = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        mm = rakamkontrol(devirlitre)
        If mm = 0 Then devirlitre = "0"
        mm = rakamkontrol(devirbfiyat)
        If mm = 0 Then devirbfiyat = "0"

    End Sub

    'alışları
    Sub alislaryukle()
        grpmikgitoplam = 0
        grptutgirtop = 0
        Try
            ' Reads each fuel invoice of the group in the chosen period, ordered by date, so
            ' invoice rows appear in date order.
            cmd2S = New SqlClient.SqlCommand("SELECT * FROM tbl_akrhrk where grpint =" + Trim(Str(grpinteger * 1)) + " and islemtur ='Akaryakıt Faturası' and  donem ='" + adonemi + "' ORDER BY tarih ASC", conS)
            dread2S = cmd2S.ExecuteReader

            While dread2S.Read
                grpmikgitoplam = grpmikgitoplam * 1 + dread2S("giren").ToString * 1
                ' Invoice value is litres times purchase price, added to the running total row by
                ' row.
                grptutgirtop = grptutgirtop * 1 + dread2S("giren").ToString * dread2S("guncelalis").ToString
                ' Only the first ten characters of the date text are shown.
                lvyeekle("fat", dread2S("tarih").ToString.Substring(0, 10), paraformat(dread2S("giren").ToString, "2", True), paraformat(dread2S("giren").ToString * dread2S("guncelalis").ToString, "2", True), paraformat(dread2S("guncelalis").ToString, "2", True), False)

            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
            ' On failure the rows and totals gathered so far are kept and the user is told the
            ' list is incomplete.
            xmesaj(Me.Text, "Alışlar Eksik Yüklendi ! " & ex.Message, True)
        End Try

        ' A tiny amount, read with a comma as the decimal separator, keeps the divisor of the
        ' average below above zero when no invoices were found.
        grpmikgitoplam += "0,0000001" * 1
        grptutgirtop += "0,0000001" * 1

        lvyeekle("t", "Toplam", paraformat(grpmikgitoplam, "2", True), paraformat(grptutgirtop, "2", True), paraformat(grptutgirtop * 1 / grpmikgitoplam * 1, "3"), False)
        Application.DoEvents()

        lvyeekle("b", " ", " ", " ", " ", False)

        lvyeekle("s", "Alışlar", "Miktar(Lt.)", "Tutar", "Ort.Alış", True)
        ' Repeats the invoice totals under the purchases heading, as the first row of the part
        ' that the handler continues.
        lvyeekle("t", cmbgrp.Text, paraformat(grpmikgitoplam, "2", True), paraformat(grptutgirtop, "2", True), paraformat(grptutgirtop * 1 / grpmikgitoplam * 1, "3"), False)

    End Sub

    ''' <summary>
    ''' Sets dt1 to the first and dt2 to the last day of the chosen month in the current year, with
    ''' the two-digit period code and the previous month's name for the carryover label.
    ''' </summary>
    Sub aydegerlen()
        If cmbdonem.Text = "Ocak" Then
            dt1.Value = "01.01." & System.DateTime.Today.Year.ToString
            ' One month ahead less one day gives the month's last day, e.g. 01.02 gives 28 or 29
            ' February.
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "01"
            ' January's carryover is labelled with December, which falls in the year before.
            oncekiay = "Aralık"
        ElseIf cmbdonem.Text = "Şubat" Then
            dt1.Value = "01.02." & System.DateTime.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "02"
            oncekiay = "Ocak"
        ElseIf cmbdonem.Text = "Mart" Then
            dt1.Value = "01.03." & System.DateTime.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "03"
            oncekiay = "Şubat"
        ElseIf cmbdonem.Text = "Nisan" Then
            dt1.Value = "01.04." & System.DateTime.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "04"
            oncekiay = "Mart"
        ElseIf cmbdonem.Text = "Mayıs" Then
            dt1.Value = "01.05." & System.DateTime.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "05"
            oncekiay = "Nisan"
        ElseIf cmbdonem.Text = "Haziran" Then
            dt1.Value = "01.06." & System.DateTime.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "06"
            oncekiay = "Mayıs"
        ElseIf cmbdonem.Text = "Temmuz" Then
            dt1.Value = "01.07." & System.DateTime.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "07"
            oncekiay = "Haziran"
        ElseIf cmbdonem.Text = "Ağustos" Then
            dt1.Value = "01.08." & System.DateTime.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "08"
            oncekiay = "Temmuz"
        ElseIf cmbdonem.Text = "Eylül" Then
            dt1.Value = "01.09." & System.DateTime.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "09"
            oncekiay = "Ağustos"
        ElseIf cmbdonem.Text = "Ekim" Then
            dt1.Value = "01.10." & System.DateTime.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "10"
            oncekiay = "Eylül"
        ElseIf cmbdonem.Text = "Kasım" Then
            dt1.Value = "01.11." & System.DateTime.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "11"
            oncekiay = "Ekim"
        ElseIf cmbdonem.Text = "Aralık" Then
            dt1.Value = "01.12." & System.DateTime.Today.Year.ToString
            dt2.Value = dt1.Value.AddMonths(1).AddDays(-1)
            adonemi = "12"
            oncekiay = "Kasım"
        End If
    End Sub

    ''' <summary>
    ''' Appends one report row: the type code goes in the first column (s heading, fat invoice, d
    ''' carryover, t total, b blank), then four text columns in the order they are added.
    ''' </summary>
    Sub lvyeekle(ByVal tur_ As String, ByVal aciklama_ As String, ByVal miktar_ As String, ByVal tutar_ As String, ByVal alfiyat_ As String, ByVal boldmu_ As Boolean)
        lv1.Items.Add(tur_, 0)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(aciklama_)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(miktar_)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(tutar_)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(alfiyat_)
        If boldmu_ = True Then
            ' Only rows flagged as headings get the light blue background.
            lv1.Items(lv1.Items.Count - 1).BackColor = Color.LightBlue
        End If
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        Call xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    Private Sub btnyazdir_Click(sender As Object, e As EventArgs) Handles btnyazdir.Click
        aktarxls(lv1)
    End Sub

    ''' <summary>
    ''' Opens Excel through late binding and writes the title in row 1, the column headers in row 2
    ''' and the list rows from row 3 on.
    ''' </summary>
    Sub aktarxls(ByVal listview As ListView)
        Dim k As Integer
        Dim n As Long
        Dim uyary = "Vela Petworks 6"
        Dim kaysay As Long = listview.Items.Count
        Dim kolONSAY = listview.Columns.Count
        Dim cont As Integer

        Dim oExcell As Object
        ''Starting a new Excel-Workbook
        oExcell = CreateObject("Excel.Application")
        oExcell.Workbooks.Add()
        Dim oSheet As Object = oExcell.ActiveWorkbook.Sheets(1)
        oExcell.Visible = True
        oSheet.Cells(1, 1).Value = uyary
        oSheet.Cells(1, 2).Value = Me.Text
        For k = 1 To kolONSAY
            oSheet.Cells(2, k).Value = listview.Columns(k - 1).Text
        Next
        For k = 1 To kaysay
            ' This first column is written again by the inner loop, since subitem 0 holds the
            ' item's own text.
            oSheet.Cells(k + 2, 1).Value = listview.Items(k - 1).Text
            For n = 1 To kolONSAY
                cont = CInt(n - 1)
                ' Each row has its text plus four subitems, so the index stays in range only while
                ' the list has at most five columns.
                oSheet.Cells(k + 2, n).Value = listview.Items(k - 1).SubItems(cont).Text
            Next
        Next
        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub

End Class
