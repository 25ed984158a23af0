' Reconciles one shift's records against the current-account tables and repairs the gaps, working
' through three lists. lv1 holds the shift's C/H slips from tbl_pvrdvrsmst. btntara marks each
' slip by whether tbl_chhdt has its detail and tbl_chhrk its movement. Button2 then deletes stale
' detail, posts missing movements under new ids, copies detail lines and renames the slip ids.
' lvtah holds cash payments and collections from tbl_pvrdtah: Button3 marks those without a
' nonzero movement and Button1 posts them, while lv4 holds automation slips whose account code
' starts with OTO, and Button5 looks up a code by account name that Button4 or Button6 writes to
' the checked rows.
Imports System.Data.SqlClient
Public Class frm_povardkontrol
    ''' <summary>
    ''' Row index used while adding sub-items; vrsydoldur, odetahdoldur and OTMvrsydoldur each reset
    ''' it to 0 and address Items(ingCount), which is the new row only when the list started empty.
    ''' </summary>
    Dim ingCount As Integer
    Dim ageislemtur, okunanchkod, okunanurunkod, gegekod, gegebelgeno, gegefisid As String
    Dim b2sql As String
    Dim gelstokkod, gelstokmik, gelstokbrf, okunantutar As String
    Dim gelen_islemtur, gelenkod1 As String
    ''' <summary>
    ''' Commands and readers are form fields shared between methods: cmd4S and dread4S by the three
    ''' get_ lookups, cmd2a and dread2a by vrd_chfisdetkaydet, cmdMR3 by the UPDATE helpers, so a
    ''' call must not reuse one while another still holds its reader open.
    ''' </summary>
    Dim cmd4S As SqlCommand
    Dim cmd2a As SqlCommand
    Dim cmdMR3 As SqlCommand
    Dim dread4S As SqlDataReader
    Dim dread2a As SqlDataReader

    ''' <summary>
    ''' The size is set in code to 896 by 429 on every load, overriding the designer size.
    ''' </summary>
    Private Sub frm_povardkontrol_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 896
        Me.Height = 429
    End Sub
    ''' <summary>
    ''' Called from outside to choose the shift: vrdid_ goes to lblvrdid, which every shift query
    ''' uses as its filter, and the date and name are joined with two spaces for display only.
    ''' </summary>
    Public Sub belirle(ByVal vrdid_ As String, ByVal ada_ As String, ByVal tarh_ As String)
        lblvrdid.Text = vrdid_
        lbladabilgi.Text = tarh_ + "  " + ada_
    End Sub

    Private Sub btntara_Click(sender As Object, e As EventArgs) Handles btntara.Click
        ' "0", "00" and an empty label all count as no shift chosen; Button3 and Button1 use the
        ' same test.
        If lblvrdid.Text = "0" Or lblvrdid.Text = "" Or lblvrdid.Text = "00" Then
            MsgBox("Vardiya Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Loading resets columns 12 to 14 to "0", so the check must follow each load; an empty
        ' list stops here before the progress bar maximum is set.
        Call vrsydoldur()
        If lv1.Items.Count = 0 Then Exit Sub
        prbar1.Maximum = lv1.Items.Count
        Call chdenfiskontrol()
    End Sub
    ''' <summary>
    ''' Copies one slip's detail lines from tbl_pvrdvrsdty, found by the old slip id, branch and
    ''' shift, into the account detail under YENIfis_id_ through xcari_hdetay. olmayan_fisleriekle
    ''' calls it with a new id, olmayanfisdetaylari_ekle with the same id twice.
    ''' </summary>
    Public Sub vrd_chfisdetkaydet(ByVal YENIfis_id_ As String, ByVal eskifisid_ As String, ByVal chkod_ As String)
        ' The branch label is converted outside the Try, so a non-numeric label raises to the
        ' caller instead of reaching the message below.
        sqlex = "SELECT *  From tbl_pvrdvrsdty where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvradaid =@pvradaid and fisid =@fisid"
        Try
            cmd2a = New SqlCommand(sqlex, conV)
            cmd2a.Parameters.AddWithValue("@pvradaid", lblvrdid.Text)
            cmd2a.Parameters.AddWithValue("@fisid", eskifisid_)
            ' dread2a stays open on conV while xcari_hdetay runs for each line, so that helper
            ' must use another connection unless conV allows multiple active result sets.
            dread2a = cmd2a.ExecuteReader
            Do While dread2a.Read
                ' Numeric columns are converted with * 1, a NULL one read as 0 through tutarvey.
                ' An error stops copying the remaining lines of this slip and is shown.
                Call xcari_hdetay(YENIfis_id_, dread2a("stkkod").ToString, dread2a("stkad").ToString, tutarvey(dread2a("miktar")) * 1, tutarvey(dread2a("bfiyat")) * 1, tutarvey(dread2a("tutar")) * 1, tutarvey(dread2a("guncelal")) * 1, tutarvey(dread2a("guncelsat")) * 1, tutarvey(dread2a("indirimtutar")) * 1, chkod_, dread2a("satir").ToString, tutarvey(dread2a("bfiyat")) * 1, lblvrdid.Text)
            Loop
            dread2a.Close()
            cmd2a.Dispose()
        Catch ex As Exception
            dread2a.Close()
            cmd2a.Dispose()
            MsgBox("Fiş Detayı Eksik Kaydedildi !" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Moves a slip from its old id to the new one in the master table, also matched on account
    ''' code, and in the detail table of this shift. Each UPDATE fails on its own: an error is
    ''' logged through xmesaj and the second update still runs.
    ''' </summary>
    Public Sub push_vrdfisbilgisi(ByVal eskifisid_ As String, ByVal yenifisid_ As String, ByVal chkod_ As String)
        b2sql = "UPDATE tbl_pvrdvrsmst SET fisid =@yenifisid where fisid =@eskifisid and chkod =@chkod and pvradaid =@pvradaid"
        Try
            cmdMR3 = New SqlCommand(b2sql, conS)
            cmdMR3.Parameters.AddWithValue("@yenifisid", yenifisid_)
            cmdMR3.Parameters.AddWithValue("@eskifisid", eskifisid_)
            cmdMR3.Parameters.AddWithValue("@chkod", chkod_)
            cmdMR3.Parameters.AddWithValue("@pvradaid", lblvrdid.Text)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("UPT tbl_pvrdvrsmst Kontrol", Err.Description, False)
        End Try
        ' Lets the form repaint between the two updates.
        Application.DoEvents()
        b2sql = "UPDATE tbl_pvrdvrsdty SET fisid =@yenifisid where fisid =@eskifisid and pvradaid =@pvradaid"
        Try
            cmdMR3 = New SqlCommand(b2sql, conS)
            cmdMR3.Parameters.AddWithValue("@yenifisid", yenifisid_)
            cmdMR3.Parameters.AddWithValue("@eskifisid", eskifisid_)
            cmdMR3.Parameters.AddWithValue("@pvradaid", lblvrdid.Text)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("UPT tbl_pvrdvrsdty Kontrol", Err.Description, False)
        End Try
    End Sub
    ''' <summary>
    ''' Posts a movement through xcarihrk for each row whose column 12 is "0", meaning no tbl_chhrk
    ''' movement was found. It uses the new id that olmayanfisdetayisilme left in column 14, so that
    ''' method must run first; otherwise the id passed is "0".
    ''' </summary>
    Public Sub olmayan_fisleriekle()
        For i As Integer = 0 To lv1.Items.Count - 1
            If lv1.Items(i).SubItems(12).Text = "0" Then
                gegekod = lv1.Items(i).SubItems(1).Text
                gegebelgeno = lv1.Items(i).Text
                gegefisid = lv1.Items(i).SubItems(14).Text
                ' Columns as vrsydoldur fills them: 0 document number, 1 account code, 3 plate, 4
                ' formatted amount, 5 description, 8 slip date, 9 due date, 10 discount, and 15 to
                ' 23 three stock code, quantity and price triples.
                Call xcarihrk(gegekod, lv1.Items(i).SubItems(8).Text, gegebelgeno, lv1.Items(i).SubItems(5).Text, lv1.Items(i).SubItems(4).Text, "0", "Borç Fişi", lv1.Items(i).SubItems(3).Text, "Vardiya", lblvrdid.Text, gegefisid, lblvrdid.Text, "0", lv1.Items(i).SubItems(9).Text, "0", lv1.Items(i).SubItems(10).Text, "P.Vardiyası", "0", "0", "0", 1, 1, 0, 0, lv1.Items(i).SubItems(15).Text, lv1.Items(i).SubItems(16).Text, lv1.Items(i).SubItems(17).Text, lv1.Items(i).SubItems(18).Text, lv1.Items(i).SubItems(19).Text, lv1.Items(i).SubItems(20).Text, lv1.Items(i).SubItems(21).Text, lv1.Items(i).SubItems(22).Text, lv1.Items(i).SubItems(23).Text, "P.Vardiyası")
                Application.DoEvents()
                ' The copy still finds the lines under the old id in column 11, and
                ' push_vrdfisbilgisi renames them afterwards; in the opposite order the copy would
                ' find nothing.
                Call vrd_chfisdetkaydet(gegefisid, lv1.Items(i).SubItems(11).Text, gegekod)
                Call push_vrdfisbilgisi(lv1.Items(i).SubItems(11).Text, gegefisid, gegekod)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Deletes every tbl_chhdt line of one slip and account on conR; an error is swallowed, so a
    ''' failed delete goes unreported and the caller carries on.
    ''' </summary>
    Public Sub delete_chfisdetay(ByVal fisid_ As String, ByVal chkod_ As String)
        Try
            cmdDELa = New SqlCommand("delete from tbl_chhdt where belgeid =@belgeid and chkod=@chkod", conR)
            cmdDELa.Parameters.AddWithValue("@belgeid", fisid_)
            cmdDELa.Parameters.AddWithValue("@chkod", chkod_)
            cmdDELa.ExecuteNonQuery()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' For each row without a movement (column 12 "0"), removes its old detail lines, so they don't
    ''' remain beside the copies olmayan_fisleriekle makes under the new id, and gives the row a new
    ''' slip id in column 14.
    ''' </summary>
    Public Sub olmayanfisdetayisilme()
        For i As Integer = 0 To lv1.Items.Count - 1
            If lv1.Items(i).SubItems(12).Text = "0" Then
                ' Column 13 goes to "0" because the row's detail lines are deleted just below.
                lv1.Items(i).SubItems(13).Text = "0"
                Call delete_chfisdetay(lv1.Items(i).SubItems(11).Text, lv1.Items(i).SubItems(1).Text)
                Application.DoEvents()
                ' The row index suffix keeps ids in one pass apart even for the same sidolustur()
                ' result: a result S gives S0 for row 0 and S3 for row 3.
                lv1.Items(i).SubItems(14).Text = sidolustur() & Trim(Str(i))
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns borc minus alacak of the first tbl_chhrk row matching account, shift and document
    ''' number, as text. With no matching row, Read returns False and reading the column throws, so
    ''' the Catch returns "0", the same value as a movement whose sides cancel.
    ''' </summary>
    Public Function get_ODEkon_tutar(ByVal chkod_ As String, ByVal belgeno_ As String, ByVal islemtur_ As String)
        Try
            cmd4S = New SqlCommand("SELECT (borc-alacak) as istutar FROM tbl_chhrk where ch_kod =@chkod and vardiyano =@vardiyano and belgeno =@belgeno", conS)
            cmd4S.Parameters.AddWithValue("@chkod", chkod_)
            cmd4S.Parameters.AddWithValue("@vardiyano", lblvrdid.Text)
            cmd4S.Parameters.AddWithValue("@belgeno", belgeno_)
            dread4S = cmd4S.ExecuteReader
            dread4S.Read()
            ' A NULL side gives DBNull, whose ToString is an empty string, and chodetahkontrol
            ' handles that text.
            get_ODEkon_tutar = dread4S("istutar").ToString
            dread4S.Close()
            cmd4S.Dispose()
        Catch ex As Exception
            get_ODEkon_tutar = "0"
            dread4S.Close()
            cmd4S.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Returns the account code of the first tbl_chhrk movement with this shift and slip id, or "0"
    ''' when none exists or the query fails; chdenfiskontrol compares it with the row's own code.
    ''' </summary>
    Public Function get_vkon_chkod(ByVal fisid_ As String) As String
        Try
            cmd4S = New SqlCommand("SELECT ch_kod FROM tbl_chhrk where vardiyano =@vardiyano and belgeid =@belgeid", conS)
            cmd4S.Parameters.AddWithValue("@vardiyano", lblvrdid.Text)
            cmd4S.Parameters.AddWithValue("@belgeid", fisid_)
            dread4S = cmd4S.ExecuteReader
            dread4S.Read()
            get_vkon_chkod = dread4S("ch_kod").ToString
            dread4S.Close()
            cmd4S.Dispose()
        Catch ex As Exception
            get_vkon_chkod = "0"
            dread4S.Close()
            cmd4S.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Same lookup against tbl_chhdt, keyed by vrdno and belgeid, returning the chkod of the first
    ''' line found or "0".
    ''' </summary>
    Public Function get_vkon_chfisdetay(ByVal fisid_ As String) As String
        Try
            cmd4S = New SqlCommand("SELECT chkod FROM tbl_chhdt where vrdno =@vrdno and belgeid =@belgeid", conS)
            cmd4S.Parameters.AddWithValue("@vrdno", lblvrdid.Text)
            cmd4S.Parameters.AddWithValue("@belgeid", fisid_)
            dread4S = cmd4S.ExecuteReader
            dread4S.Read()
            get_vkon_chfisdetay = dread4S("chkod").ToString
            dread4S.Close()
            cmd4S.Dispose()
        Catch ex As Exception
            get_vkon_chfisdetay = "0"
            dread4S.Close()
            cmd4S.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Sets two flags per lv1 row: column 13 is "1" when tbl_chhdt has a line for the slip under
    ''' the row's account code, and column 12 the same for a tbl_chhrk movement. Missing detail
    ''' paints the row light blue, and a missing movement then overrides that with light pink.
    ''' Button2 reposts pink rows in full and only copies detail for blue ones.
    ''' </summary>
    Public Sub chdenfiskontrol()
        Dim Colp As Integer = lv1.Items.Count - 1
        For k As Integer = 0 To Colp
            prbar1.Value = k
            okunanurunkod = get_vkon_chfisdetay(lv1.Items(k).SubItems(11).Text)
            ' Only the first line the query returns is compared with the account code in column 1.
            If okunanurunkod = lv1.Items(k).SubItems(1).Text Then
                lv1.Items(k).SubItems(13).Text = "1"
                lv1.Items(k).BackColor = Color.White
            Else
                lv1.Items(k).SubItems(13).Text = "0"
                lv1.Items(k).BackColor = Color.LightBlue
            End If
        Next
        Application.DoEvents()
        For k As Integer = 0 To lv1.Items.Count - 1
            prbar1.Value = k
            okunanchkod = get_vkon_chkod(lv1.Items(k).SubItems(11).Text)
            If okunanchkod = lv1.Items(k).SubItems(1).Text Then
                lv1.Items(k).SubItems(12).Text = "1"
            Else
                lv1.Items(k).SubItems(12).Text = "0"
                lv1.Items(k).BackColor = Color.LightPink
            End If
        Next
        ' Fills the bar after the loops, which stop one short of the maximum.
        prbar1.Value = prbar1.Maximum
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        ' The close is recorded through xmesaj under the form's caption before the form closes.
        Call xmesaj(Me.Text, "Kapatıldı !", False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Lists the branch's 'C/H' slips of this shift in slip-date order into lv1, building 24
    ''' columns per row that other methods read by index; columns 12, 13 and 14 start as "0".
    ''' </summary>
    Public Sub vrsydoldur()
        lv1.Items.Clear()
        ingCount = 0
        ' Only the branch number goes into the text, converted to an integer first; the shift id
        ' is passed as a parameter.
        sqlex = "SELECT *  From tbl_pvrdvrsmst where tur='C/H' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvradaid =@pvradaid order by fistarih"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@pvradaid", lblvrdid.Text)
            dread2 = cmd2.ExecuteReader

            Do While dread2.Read
                ageislemtur = dread2("tur").ToString

                lv1.Items.Add(dread2("belgeno").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2("chkod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("chad").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("plaka").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("tutar").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                ' Column 6 holds the current time, not a stored value, cut to 16 characters of its
                ' local string form.
                lv1.Items(ingCount).SubItems.Add(Now.ToString.Substring(0, 16))
                lv1.Items(ingCount).SubItems.Add(dread2("kartno").ToString)
                ' A NULL date becomes an empty string, so Substring throws and the Catch ends the
                ' load, leaving the rows added so far and the last one with fewer columns.
                lv1.Items(ingCount).SubItems.Add(dread2("fistarih").ToString.Substring(0, 16))
                lv1.Items(ingCount).SubItems.Add(dread2("vadetarih").ToString.Substring(0, 10))
                lv1.Items(ingCount).SubItems.Add(dread2("iskontotutar").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("fisid").ToString)

                lv1.Items(ingCount).SubItems.Add("0")
                lv1.Items(ingCount).SubItems.Add("0")
                lv1.Items(ingCount).SubItems.Add("0")

                lv1.Items(ingCount).SubItems.Add(dread2("stkod1").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stmik1").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stbrf1").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stkod2").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stmik2").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stbrf2").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stkod3").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stmik3").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stbrf3").ToString)

                ingCount = ingCount + 1
            Loop

            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            dread2.Close()
            cmd2.Dispose()
        End Try
        tlmesaj.Text = lv1.Items.Count & " Fiş Listelendi."
    End Sub
    ''' <summary>
    ''' Runs the repair in the required order: stale detail is removed and new ids assigned, missing
    ''' movements are posted with detail copied and slips renamed, and missing detail is copied for
    ''' rows that already have a movement. The list is then reloaded. The steps rely on flags from
    ''' the last btntara; right after a plain load every row reads "0" and is treated as missing,
    ''' and the closing reload resets the flags again.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button2.Enabled = False
        btntara.Enabled = False
        Application.DoEvents()
        Call olmayanfisdetayisilme()
        Application.DoEvents()
        Call olmayan_fisleriekle()
        Call olmayanfisdetaylari_ekle()
        Application.DoEvents()
        Call vrsydoldur()
        MsgBox("İşlem Başarılı !")
        Button2.Enabled = True
        btntara.Enabled = True
    End Sub
    ''' <summary>
    ''' Copies detail for rows that have a movement but no detail (12 is "1", 13 is "0"), keeping
    ''' the slip id; rows handled by olmayan_fisleriekle have 12 at "0" and are skipped.
    ''' </summary>
    Public Sub olmayanfisdetaylari_ekle()
        For i As Integer = 0 To lv1.Items.Count - 1
            If lv1.Items(i).SubItems(12).Text = "1" And lv1.Items(i).SubItems(13).Text = "0" Then
                gegekod = lv1.Items(i).SubItems(1).Text
                gegebelgeno = lv1.Items(i).Text
                Call vrd_chfisdetkaydet(lv1.Items(i).SubItems(11).Text, lv1.Items(i).SubItems(11).Text, gegekod)
            End If
        Next
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If lblvrdid.Text = "0" Or lblvrdid.Text = "" Or lblvrdid.Text = "00" Then
            MsgBox("Vardiya Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Loading resets column 10 of every row to "0", so the check has to follow.
        Call odetahdoldur()
        If lvtah.Items.Count = 0 Then Exit Sub
        prbar1.Maximum = lvtah.Items.Count
        Call chodetahkontrol()
    End Sub
    ''' <summary>
    ''' Marks each lvtah row in column 10: "1" when tbl_chhrk has a nonzero borc minus alacak for
    ''' its account and document number in this shift, otherwise "0" with a pink background. For
    ''' example, borc 0 and alacak 250 give -250, which counts as found; equal sides give 0, so the
    ''' row is treated as missing.
    ''' </summary>
    Public Sub chodetahkontrol()
        Dim Colp As Integer = lvtah.Items.Count - 1
        For k As Integer = 0 To Colp
            prbar1.Value = k
            okunantutar = get_ODEkon_tutar(lvtah.Items(k).Text, lvtah.Items(k).SubItems(3).Text, lvtah.Items(k).SubItems(5).Text)
            okunantutar = Trim(okunantutar)
            ' When rakamkontrol_NEg_olabilir returns 0, the text becomes "0" before the * 1
            ' conversion, which throws on non-numeric text such as the empty string from a NULL
            ' side.
            mm = rakamkontrol_NEg_olabilir(okunantutar, False)
            If mm = 0 Then okunantutar = "0"
            If okunantutar * 1 <> 0 Then
                lvtah.Items(k).SubItems(10).Text = "1"
            Else
                lvtah.Items(k).SubItems(10).Text = "0"
                lvtah.Items(k).BackColor = Color.LightPink
            End If
        Next
    End Sub
    ''' <summary>
    ''' Loads this branch's and shift's tbl_pvrdtah rows, ordered by guncelgun, keeping only "C/H
    ''' Nakit Ödeme" and "C/H Nakit Tahsilat". Both branches build the same 12 columns, which
    ''' Button1 reads by index.
    ''' </summary>
    Public Sub odetahdoldur()
        lvtah.Items.Clear()
        ingCount = 0
        sqlex = "SELECT *  From tbl_pvrdtah where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvradaid =@pvradaid order by guncelgun"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@pvradaid", lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                ageislemtur = dread2("islemtur").ToString
                If ageislemtur = "C/H Nakit Ödeme" Then
                    lvtah.Items.Add(dread2("chkod").ToString, 0)
                    lvtah.Items(ingCount).SubItems.Add(dread2("chad").ToString)
                    lvtah.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                    lvtah.Items(ingCount).SubItems.Add(dread2("belgeno").ToString)
                    lvtah.Items(ingCount).SubItems.Add(paraformat(dread2("tutar").ToString, "2", True))
                    lvtah.Items(ingCount).SubItems.Add(dread2("islemtur").ToString)
                    lvtah.Items(ingCount).SubItems.Add(dread2("guncelgun").ToString)
                    ' Column 7 falls back to "Nakit" when hvlhesap is shorter than two characters,
                    ' such as empty or a single "-".
                    gelstokkod = dread2("hvlhesap").ToString
                    If Len(gelstokkod) < 2 Then gelstokkod = "Nakit"
                    ' When rakamkontrol returns 0, column 8 defaults to "1" and column 9 to the
                    ' row's tutar; a row with neither value then carries 1 and its full amount.
                    gelstokbrf = dread2("cekksdyr").ToString
                    mm = rakamkontrol(gelstokbrf, False)
                    If mm = 0 Then gelstokbrf = "1"
                    gelstokmik = dread2("cekshb").ToString
                    mm = rakamkontrol(gelstokmik, False)
                    If mm = 0 Then gelstokmik = dread2("tutar").ToString
                    lvtah.Items(ingCount).SubItems.Add(gelstokkod)
                    lvtah.Items(ingCount).SubItems.Add(paraformat(gelstokbrf, "2", True))
                    lvtah.Items(ingCount).SubItems.Add(paraformat(gelstokmik, "2", False))
                    ' Column 10 is the check flag, "0" until chodetahkontrol sets it; column 11
                    ' holds posvade.
                    lvtah.Items(ingCount).SubItems.Add("0")
                    lvtah.Items(ingCount).SubItems.Add(dread2("posvade").ToString)
                    ingCount = ingCount + 1
                ElseIf ageislemtur = "C/H Nakit Tahsilat" Then
                    lvtah.Items.Add(dread2("chkod").ToString, 0)
                    lvtah.Items(ingCount).SubItems.Add(dread2("chad").ToString)
                    lvtah.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                    lvtah.Items(ingCount).SubItems.Add(dread2("belgeno").ToString)
                    lvtah.Items(ingCount).SubItems.Add(paraformat(dread2("tutar").ToString, "2", True))
                    lvtah.Items(ingCount).SubItems.Add(dread2("islemtur").ToString)
                    lvtah.Items(ingCount).SubItems.Add(dread2("guncelgun").ToString)
                    gelstokkod = dread2("hvlhesap").ToString
                    If Len(gelstokkod) < 2 Then gelstokkod = "Nakit"
                    gelstokbrf = dread2("cekksdyr").ToString
                    mm = rakamkontrol(gelstokbrf, False)
                    If mm = 0 Then gelstokbrf = "1"
                    gelstokmik = dread2("cekshb").ToString
                    mm = rakamkontrol(gelstokmik, False)
                    If mm = 0 Then gelstokmik = dread2("tutar").ToString
                    lvtah.Items(ingCount).SubItems.Add(gelstokkod)
                    lvtah.Items(ingCount).SubItems.Add(paraformat(gelstokbrf, "2", True))
                    lvtah.Items(ingCount).SubItems.Add(paraformat(gelstokmik, "2", False))
                    lvtah.Items(ingCount).SubItems.Add("0")
                    lvtah.Items(ingCount).SubItems.Add(dread2("posvade").ToString)
                    ingCount = ingCount + 1
                End If
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            dread2.Close()
            cmd2.Dispose()
        End Try
        tlmesaj.Text = lvtah.Items.Count & " İşlem Listelendi."
    End Sub


    ''' <summary>
    ''' Posts a movement through xcarihrk for each lvtah row whose column 10 is "0", using a new id
    ''' made from sidolustur() and the row index. Odetahdoldur resets every flag to "0", so
    ''' Button3's check must come first; after the reload at the end, a second press without it
    ''' would post every listed row.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If lblvrdid.Text = "0" Or lblvrdid.Text = "" Or lblvrdid.Text = "00" Then
            MsgBox("Vardiya Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lvtah.Items.Count = 0 Then Exit Sub
        prbar1.Maximum = lvtah.Items.Count
        Button1.Enabled = False
        For i As Integer = 0 To lvtah.Items.Count - 1
            prbar1.Value = i
            If lvtah.Items(i).SubItems(10).Text = "0" Then
                ' The shared values read here feed only the xcarihrk call below for this row.
                islemtarih = lvtah.Items(i).SubItems(6).Text
                gelen_islemtur = lvtah.Items(i).SubItems(5).Text
                yanstok = lvtah.Items(i).SubItems(7).Text
                yanmiktar = lvtah.Items(i).SubItems(9).Text
                yanbfiyat = lvtah.Items(i).SubItems(8).Text
                'ödeme ise 

                If gelen_islemtur = "C/H Nakit Ödeme" Then
                    ' For a payment the amount goes in the fifth argument with "0" in the sixth.
                    Call xcarihrk(lvtah.Items(i).Text, islemtarih, lvtah.Items(i).SubItems(3).Text, lvtah.Items(i).SubItems(2).Text, lvtah.Items(i).SubItems(4).Text, "0", "Nakit Ödeme", "Plakasız", "Vardiya", lblvrdid.Text, sidolustur() & Trim(Str(i)), lblvrdid.Text, "0", lvtah.Items(i).SubItems(11).Text, "0", "0", "Vardiyadan Ödeme", "0", "0", "0", 0, 0, 0, 0, yanstok, yanmiktar, yanbfiyat, "-", "0", "1", "-", "0", "1", "P.Vardiya")
                    'tahsilat ıse
                ElseIf gelen_islemtur = "C/H Nakit Tahsilat" Then
                    'miktarlar çevrilecek
                    Call xcarihrk(lvtah.Items(i).Text, islemtarih, lvtah.Items(i).SubItems(3).Text, lvtah.Items(i).SubItems(2).Text, "0", lvtah.Items(i).SubItems(4).Text, "Nakit Tahsilat", "Plakasız", "Vardiya", lblvrdid.Text, sidolustur() & Trim(Str(i)), lblvrdid.Text, "0", lvtah.Items(i).SubItems(11).Text, "0", "0", "Vardiyadan Tahsilat", "0", "0", "0", 0, 0, 0, 0, yanstok, yanmiktar * -1, yanbfiyat, "-", "0", "1", "-", "0", "1", "P.Vardiya")
                End If
            End If
        Next
        prbar1.Value = prbar1.Maximum
        MsgBox("Düzeltme Başarılı !", MsgBoxStyle.Exclamation)
        Call odetahdoldur()
        Button1.Enabled = True
    End Sub

    ''' <summary>
    ''' Clears lv4 itself, because OTMvrsydoldur adds by index without clearing, and re-enables
    ''' Button4, which Button4 and Button6 leave disabled after a run.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        lv4.Items.Clear()
        Call OTMvrsydoldur()
        Button4.Enabled = True
        If lv4.Items.Count = 0 Then Exit Sub
        prbar1.Maximum = lv4.Items.Count
        Call OTOchdenfiskontrol()
    End Sub
    ''' <summary>
    ''' Looks up an account code by the name in column 2 through get_chkod_addan and stores it in
    ''' column 9; a result longer than one character counts as found and paints the row light pink,
    ''' otherwise white. Button4 and Button6 write only codes that were found.
    ''' </summary>
    Public Sub OTOchdenfiskontrol()
        Dim Colp As Integer = lv4.Items.Count - 1
        For i As Integer = 0 To Colp
            gelenkod1 = get_chkod_addan(lv4.Items(i).SubItems(2).Text)
            lv4.Items(i).SubItems(9).Text = gelenkod1
            If Len(gelenkod1) > 1 Then
                lv4.Items(i).BackColor = Color.LightPink
            Else
                lv4.Items(i).BackColor = Color.White
            End If
            prbar1.Value = i
        Next
    End Sub
    ''' <summary>
    ''' Reads every slip with prskod 'OTM' whose account code begins with 'OTO', with no branch or
    ''' shift filter, ordered by account name, into 10 columns: 7 slip id, 8 otomasyonkd, and 9 the
    ''' looked-up code, which stays "0" until OTOchdenfiskontrol sets it.
    ''' </summary>
    Public Sub OTMvrsydoldur()
        ingCount = 0
        sqlex = "SELECT * FROM tbl_pvrdvrsmst WHERE (prskod = 'OTM') AND (LEFT(chkod, 3) = 'OTO') ORDER BY chad"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                lv4.Items.Add(dread2("belgeno").ToString, 0)
                lv4.Items(ingCount).SubItems.Add(dread2("chkod").ToString)
                lv4.Items(ingCount).SubItems.Add(dread2("chad").ToString)
                lv4.Items(ingCount).SubItems.Add(dread2("plaka").ToString)
                lv4.Items(ingCount).SubItems.Add(paraformat(dread2("tutar").ToString, "2", True))
                lv4.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                lv4.Items(ingCount).SubItems.Add(dread2("fistarih").ToString.Substring(0, 16))
                lv4.Items(ingCount).SubItems.Add(dread2("fisid").ToString)
                lv4.Items(ingCount).SubItems.Add(dread2("otomasyonkd").ToString)
                lv4.Items(ingCount).SubItems.Add("0")
                ingCount = ingCount + 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            dread2.Close()
            cmd2.Dispose()
        End Try
        tlmesaj.Text = lv4.Items.Count & " Fiş Listelendi."
    End Sub

    ''' <summary>
    ''' Writes the found code of each checked row to its slip; unchecked rows and rows with a code
    ''' of one character or less are left alone.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If lv4.Items.Count = 0 Then Exit Sub
        prbar1.Maximum = lv4.Items.Count
        Button4.Enabled = False
        For i As Integer = 0 To lv4.Items.Count - 1
            prbar1.Value = i
            Application.DoEvents()
            If lv4.Items(i).Checked = True Then
                If Len(lv4.Items(i).SubItems(9).Text) > 1 Then
                    Call push_otm_vrdkod(lv4.Items(i).SubItems(9).Text, lv4.Items(i).SubItems(8).Text, lv4.Items(i).SubItems(7).Text)
                End If
            End If
        Next
        MsgBox("Tamamlandı.")
    End Sub
    ''' <summary>
    ''' Replaces the account code on the tbl_pvrdvrsmst rows of one slip id only while the code
    ''' still begins with 'OTO', so a slip already given another code is not changed again. An error
    ''' is shown and logged, and the caller's loop goes on to the next row.
    ''' </summary>
    Public Sub push_otm_vrdkod(ByVal yenichkod_ As String, ByVal otm_kod_ As String, ByVal belgeid_ As String)
        b2sql = "UPDATE tbl_pvrdvrsmst SET chkod =@yenichkod where fisid =@fisid and LEFT(chkod, 3) = 'OTO'"
        Try
            cmdMR3 = New SqlCommand(b2sql, conS)
            cmdMR3.Parameters.AddWithValue("@yenichkod", yenichkod_)
            cmdMR3.Parameters.AddWithValue("@fisid", belgeid_)
            cmdMR3.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(Err.Description)
            xmesaj("UPT tbl_pvrdvrsmst Kontrol-4x", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Checking every row selects all lv4 slips for Button4 or Button6.
    ''' </summary>
    Private Sub cmmtumsec_Click(sender As Object, e As EventArgs) Handles cmmtumsec.Click
        If lv4.Items.Count = 0 Then Exit Sub
        For i As Integer = 0 To lv4.Items.Count - 1
            lv4.Items(i).Checked = True
        Next
    End Sub

    Private Sub cmmtumkaldir_Click(sender As Object, e As EventArgs) Handles cmmtumkaldir.Click
        If lv4.Items.Count = 0 Then Exit Sub
        For i As Integer = 0 To lv4.Items.Count - 1
            lv4.Items(i).Checked = False
        Next
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If lv4.Items.Count = 0 Then Exit Sub
        prbar1.Maximum = lv4.Items.Count
        ' Disables Button4, not this button, so Button4 waits for a reload through Button5 while
        ' this one stays usable.
        Button4.Enabled = False
        For i As Integer = 0 To lv4.Items.Count - 1
            prbar1.Value = i
            Application.DoEvents()
            ' As in Button4, a checked row is written only with a found code, so the "0" left by a
            ' failed lookup never replaces the slip's account code.
            If lv4.Items(i).Checked = True AndAlso Len(lv4.Items(i).SubItems(9).Text) > 1 Then
                Call push_otm_vrdkod(lv4.Items(i).SubItems(9).Text, lv4.Items(i).SubItems(8).Text, lv4.Items(i).SubItems(7).Text)
            End If
        Next
        MsgBox("Tamamlandı.")
    End Sub
End Class
