' Records a current-account movement in tbl_chhrk, then settles open items against it. xcarihrk
' sets the signs of the quantities and may swap the first stock line for the account's default
' item, priced per unit. It inserts the row with its whole amount still open, refreshes the
' account card and hands the amount to a matching routine: a credit goes to odetakip_irdele and a
' debit to odetakipalair. odetakipalair walks the account's open credit rows oldest first and
' spends the debit on them. It writes each result back through push_chislemodenenkalan and, for
' purchase invoices, through push_fatodeme as well.
Imports System.Data.SqlClient
Partial Module mod_hareket
    ''' <summary>
    ''' Module-level working values shared by odetakipalair and its helpers; each loop pass
    ''' overwrites them, so after a call they hold only the last row processed.
    ''' </summary>
    Dim yeniislemkalan As String
    Dim yeniislemtipi As String
    Dim ce1sql, mysql, islemtutar, islemkalan, islemodenen, islemtipi, islemidsi_, faturaids_, yeniislemodenen As String
    Dim yeniodtkp As Integer
    ''' <summary>
    ''' Command object reused by push_chislemodenenkalan and replaced with a new SqlCommand on every
    ''' call.
    ''' </summary>
    Private cmdaR2 As SqlCommand
    Private DBINC2 As SqlConnection
    ''' <summary>
    ''' Inserts one movement and triggers settlement. Amounts arrive as strings and become numbers
    ''' by multiplying by 1, so they must parse under the current culture. Iodtkp_ and Ivdetkp_ go
    ''' straight into odtkp and vdetkp; odetakipalair later considers only credit rows whose odtkp
    ''' is 1.
    ''' </summary>
    Public Sub xcarihrk(ch_kod_ As String, tarih_ As String, belgeno_ As String, aciklama_ As String, borc_ As String, alacak_ As String, islemtur_ As String, ch_plaka_ As String, karsitur_ As String, karsikod_ As String, belgeid_ As String, vardiyano_ As String, ftrno_ As String, vadetarih_ As String, yazarkasano_ As String, iskontotutar_ As String, islemfiyatsecim_ As String, kkskod_ As String, iskkkod_ As String, crocekid_ As String, Iodtkp_ As Integer, Ivdetkp_ As Integer, Igrpint_ As Integer, Isnfint_ As Integer, stkod1_ As String, stmik1_ As String, stbrf1_ As String, stkod2_ As String, stmik2_ As String, stbrf2_ As String, stkod3_ As String, stmik3_ As String, stbrf3_ As String, karsiad_ As String)
        ' Quantities follow the side of the movement: negative for a credit, positive for a debit.
        ' When borc and alacak are both zero, the signs stay as passed.
        If alacak_ * 1 > 0 Then
            If stmik1_ * 1 > 0 Then stmik1_ = stmik1_ * -1
            If stmik2_ * 1 > 0 Then stmik2_ = stmik2_ * -1
            If stmik3_ * 1 > 0 Then stmik3_ = stmik3_ * -1
        End If
        If borc_ * 1 > 0 Then
            If stmik1_ * 1 < 0 Then stmik1_ = stmik1_ * -1
            If stmik2_ * 1 < 0 Then stmik2_ = stmik2_ * -1
            If stmik3_ * 1 < 0 Then stmik3_ = stmik3_ * -1
        End If
        ' The open amount is the absolute difference, so borc 0 and alacak 250 gives kalanodm 250.
        ' It is stored as kalan, with odenen set to 0.
        kalanodm = borc_ * 1 - alacak_ * 1
        If kalanodm * 1 < 0 Then kalanodm = kalanodm * -1
        yeuetsfiyat = "1"
        ' When the first line holds only a payment method or a dash, it is replaced by the
        ' account's default item from get_chuet, unless that returns "-". Quantity then becomes
        ' the signed amount divided by the unit price: borc 300 at price 15 gives stmik1 20, and
        ' alacak 300 gives -20.
        If stkod1_ = "Nakit" Or stkod1_ = "Banka/KKT" Or stkod1_ = "Çek" Or stkod1_ = "-" Then
            yeuetstk = get_chuet(ch_kod_)
            If yeuetstk <> "-" Then
                yeuetsfiyat = get_akrstok_fiyat1(yeuetstk)
                ' A price that rakamkontrol reports as 0 falls back to 1, which keeps the division
                ' below from being by zero.
                If rakamkontrol(yeuetsfiyat, False) = 0 Then yeuetsfiyat = "1"
                stkod1_ = yeuetstk
                stmik1_ = (borc_ * 1 - alacak_ * 1) / yeuetsfiyat * 1
                stbrf1_ = yeuetsfiyat * 1
            End If
        End If
        mm = rakamkontrol(yeuetsfiyat, False)
        If mm = 0 Then yeuetsfiyat = "1"
        ' An unparsable tarih_ falls back to today for the period only; the raw tarih_ string is
        ' still what goes into the tarih column.
        Try
            hartar = CDate(tarih_)
        Catch ex As Exception
            hartar = DateTime.Today
        End Try
        ' donem is stored as a two-digit month, so March gives "03".
        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then har_ay = "0" & har_ay
        ' Text values are cut to fit their columns: 120 characters for aciklama, 20 for
        ' islemfiyatsecim and 30 for crocekid. A crocekid shorter than 3 characters is first
        ' replaced by the counterparty name, so that name is cut too.
        If Len(aciklama_) > 120 Then aciklama_ = aciklama_.Substring(0, 120)
        If Len(islemfiyatsecim_) > 20 Then islemfiyatsecim_ = islemfiyatsecim_.Substring(0, 20)
        If Len(crocekid_) < 3 Then crocekid_ = karsiad_
        If Len(crocekid_) > 30 Then crocekid_ = crocekid_.Substring(0, 30)

        h1sql = "INSERT INTO [tbl_chhrk] ([ch_kod],[tarih],[belgeno],[aciklama],[borc],[alacak],[islemtur],[ch_plaka],[karsitur],[karsikod],[belgeid],[vardiyano],[ftrno],[vadetarih],[yazarkasano],[odenen],[kalan],[ci_crt],[sahip],[litrebak],[iskontotutar],[islemfiyatsecim],[kkskod],[iskkkod],[crocekid],[uet_brmf],[uet_ltre],[donem],[odtkp],[vdetkp],[sbid],[grpint],[snfint],[stkod1],[stmik1],[stbrf1],[stkod2],[stmik2],[stbrf2],[stkod3],[stmik3],[stbrf3]) VALUES "
        ' Text values go in as parameters, while numbers are spliced in with Str. Str always
        ' writes a period as the decimal separator and adds a leading space to positive values,
        ' hence the Trim: 12.5 becomes "12.5". Dates use SQL Server style 103, so tarih_ and
        ' vadetarih_ must be in day/month/year form. uet_ltre repeats stmik1, and sbid comes from
        ' the branch label.
        h2sql = "(@ch_kod,convert(datetime,@tarih,103),@belgeno,@aciklama," & Trim(Str(borc_ * 1)) & "," & Trim(Str(alacak_ * 1)) & ",@islemtur,@ch_plaka,@karsitur,@karsikod,@belgeid,@vardiyano,@ftrno,convert(datetime,@vadetarih,103), @yazarkasano,0," & Trim(Str(kalanodm * 1)) & ",convert(datetime,'" & DateTime.Today.ToShortDateString() & "',103),@sahip,0," & Trim(Str(iskontotutar_ * 1)) & ",@islemfiyatsecim,@kkskod,@iskkkod,@crocekid," & Trim(Str(yeuetsfiyat * 1)) & "," & Trim(Str(stmik1_ * 1)) & ",'" & har_ay & "'," & Iodtkp_ & "," & Ivdetkp_ & "," & CInt(MDI1.lb_sube.Text * 1) & "," & Igrpint_ & "," & Isnfint_ & ",@stkod1," & Trim(Str(stmik1_ * 1)) & "," & Trim(Str(stbrf1_ * 1)) & ",@stkod2," & Trim(Str(stmik2_ * 1)) & "," & Trim(Str(stbrf2_ * 1)) & ",@stkod3," & Trim(Str(stmik3_ * 1)) & "," & Trim(Str(stbrf3_ * 1)) & ")"
        ' When a marker file exists, the complete SQL text is shown in a form field.
        If System.IO.File.Exists("C:\Ati\IXVOZA\ATI\SET\test.txt") = True Then MDI1.txtjannot.Text = h1sql & h2sql

        Try
            ' The connection string is read from the main form on every call, and the connection
            ' is closed right after the insert, before the follow-up calls run.
            DBINC2.ConnectionString = MDI1.lblstrCN.Text
            cmdINC1.Connection = DBINC2
            DBINC2.Open()
            cmdINC1.CommandText = h1sql & h2sql
            cmdINC1.Parameters.Clear()
            cmdINC1.Parameters.AddWithValue("@ch_kod", ch_kod_ & "")
            cmdINC1.Parameters.AddWithValue("@tarih", tarih_ & "")
            cmdINC1.Parameters.AddWithValue("@belgeno", belgeno_ & "")
            cmdINC1.Parameters.AddWithValue("@aciklama", aciklama_ & "")
            cmdINC1.Parameters.AddWithValue("@islemtur", islemtur_ & "")
            cmdINC1.Parameters.AddWithValue("@ch_plaka", ch_plaka_ & "")
            cmdINC1.Parameters.AddWithValue("@karsitur", karsitur_ & "")
            cmdINC1.Parameters.AddWithValue("@karsikod", karsikod_ & "")
            cmdINC1.Parameters.AddWithValue("@belgeid", belgeid_ & "")
            cmdINC1.Parameters.AddWithValue("@vardiyano", vardiyano_ & "")
            cmdINC1.Parameters.AddWithValue("@ftrno", ftrno_ & "")
            cmdINC1.Parameters.AddWithValue("@vadetarih", vadetarih_ & "")
            cmdINC1.Parameters.AddWithValue("@yazarkasano", yazarkasano_ & "")
            cmdINC1.Parameters.AddWithValue("@sahip", MDI1.lb_kullanici.Text & "")
            cmdINC1.Parameters.AddWithValue("@islemfiyatsecim", islemfiyatsecim_ & "")
            cmdINC1.Parameters.AddWithValue("@kkskod", kkskod_ & "")
            cmdINC1.Parameters.AddWithValue("@iskkkod", iskkkod_ & "")
            cmdINC1.Parameters.AddWithValue("@crocekid", crocekid_ & "")
            cmdINC1.Parameters.AddWithValue("@stkod1", stkod1_ & "")
            cmdINC1.Parameters.AddWithValue("@stkod2", stkod2_ & "")
            cmdINC1.Parameters.AddWithValue("@stkod3", stkod3_ & "")
            cmdINC1.ExecuteNonQuery()
            DBINC2.Close()
            ' int_chhrkkayit1 reports the outcome. An exception from push_CHKkart or from the
            ' settlement calls also lands in the handler below and sets it to 0, even though the
            ' row was already inserted.
            int_chhrkkayit1 = 1
            push_CHKkart(ch_kod_, tarih_)
            ' Only one side is settled: a credit goes to odetakip_irdele and a debit to
            ' odetakipalair. A row with both amounts zero is not matched at all.
            If alacak_ * 1 > 0 Then
                odetakip_irdele(ch_kod_, alacak_, belgeid_, MDI1.lb_sube.Text * 1)
            ElseIf borc_ * 1 > 0 Then
                odetakipalair(ch_kod_, borc_, belgeid_, MDI1.lb_sube.Text * 1)
            End If
        Catch ex As Exception
            xmesaj("INS tbl_chhrk", Err.Description, False)
            int_chhrkkayit1 = 0
            DBINC2.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Spends a debit amount on the account's open credit rows, oldest tarih first. Only rows with
    ''' alacak &gt; 0, odtkp = 1 and kalan &gt; 0 take part. Any amount left over after the last
    ''' open row is not recorded anywhere by this method.
    ''' </summary>
    Public Sub odetakipalair(ByVal chkodu_ As String, ByVal bortutar As String, ByVal asilislemid_ As String, ByVal subeid_ As Integer)
        ce1sql = "Select * from tbl_chhrk where ch_kod = @ch_kod and alacak > 0 and odtkp = 1 and kalan > 0 order by tarih ASC"
        Try
            ' The reader runs on conS, which must already be open. The updates inside the loop use
            ' conV and conV2, because a connection with an open reader cannot run another command.
            cmd2S = New SqlCommand(ce1sql, conS)
            cmd2S.Parameters.AddWithValue("@ch_kod", chkodu_ & "")
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                If bortutar * 1 = 0 Then Exit Do
                ' Clearing the new type lets a row of any other islemtur pass through untouched.
                ' The branches below set nothing for it, the length check at the end skips the
                ' update, and the payment amount stays the same.
                yeniislemtipi = ""
                islemtutar = dread2S("alacak").ToString
                islemkalan = dread2S("kalan").ToString
                islemodenen = dread2S("odenen").ToString
                islemtipi = dread2S("islemtur").ToString
                islemidsi_ = dread2S("belgeid").ToString
                faturaids_ = dread2S("ftrno").ToString
                ' The payment is applied in three cases. If the remaining amount is larger, the
                ' entry is part paid: kalan 500 with a payment of 200 leaves kalan 300. If it is
                ' equal, the entry is closed. If it is smaller, the entry is closed and the rest
                ' carries on: 700 against 500 leaves 200. Once the payment reaches 0, the loop
                ' stops before the next open row.
                If islemkalan * 1 > bortutar * 1 Then
                    ' A part payment keeps the original type while odenen grows and kalan shrinks
                    ' by the same amount: odenen 0 and kalan 500 with a payment of 200 become 200
                    ' and 300.
                    If islemtipi = "Alacak Fişi" Then
                        yeniislemodenen = islemodenen * 1 + bortutar * 1
                        yeniislemkalan = islemkalan * 1 - bortutar * 1
                        yeniislemtipi = "Alacak Fişi"
                        yeniodtkp = 1
                        bortutar = 0
                    ElseIf islemtipi = "A.Alış Faturası" Then
                        yeniislemodenen = islemodenen * 1 + bortutar * 1
                        yeniislemkalan = islemkalan * 1 - bortutar * 1
                        yeniislemtipi = "A.Alış Faturası"
                        yeniodtkp = 1
                        bortutar = 0
                    ElseIf islemtipi = "E.Alış Faturası" Then
                        yeniislemodenen = islemodenen * 1 + bortutar * 1
                        yeniislemkalan = islemkalan * 1 - bortutar * 1
                        yeniislemtipi = "E.Alış Faturası"
                        yeniodtkp = 1
                        bortutar = 0
                    End If
                ElseIf islemkalan * 1 = bortutar * 1 Then
                    If islemtipi = "Alacak Fişi" Then
                        yeniislemodenen = islemtutar * 1
                        yeniislemkalan = 0
                        ' A receipt that has been fully paid is renamed "E.Alacak Fişi". Invoices
                        ' keep their type; kalan 0 takes both out of payment tracking, and odtkp
                        ' stays as inserted.
                        yeniislemtipi = "E.Alacak Fişi"
                        yeniodtkp = 0
                        bortutar = 0
                    ElseIf islemtipi = "A.Alış Faturası" Then
                        yeniislemodenen = islemtutar * 1
                        yeniislemkalan = 0
                        yeniislemtipi = "A.Alış Faturası"
                        yeniodtkp = 0
                        bortutar = 0
                    ElseIf islemtipi = "E.Alış Faturası" Then
                        yeniislemodenen = islemtutar * 1
                        yeniislemkalan = 0
                        yeniislemtipi = "E.Alış Faturası"
                        yeniodtkp = 0
                        bortutar = 0
                    End If
                ElseIf islemkalan * 1 < bortutar * 1 Then
                    If islemtipi = "Alacak Fişi" Then
                        yeniislemodenen = islemtutar * 1
                        yeniislemkalan = 0
                        yeniislemtipi = "E.Alacak Fişi"
                        yeniodtkp = 0
                        ' The leftover carries on to the next row: a row with kalan 200 against a
                        ' payment of 700 is closed, and 500 remains.
                        bortutar = bortutar * 1 - islemkalan * 1
                    ElseIf islemtipi = "A.Alış Faturası" Then
                        yeniislemodenen = islemtutar * 1
                        yeniislemkalan = 0
                        yeniislemtipi = "A.Alış Faturası"
                        yeniodtkp = 0
                        bortutar = bortutar - islemkalan
                    ElseIf islemtipi = "E.Alış Faturası" Then
                        yeniislemodenen = islemtutar * 1
                        yeniislemkalan = 0
                        yeniislemtipi = "E.Alış Faturası"
                        yeniodtkp = 0
                        bortutar = bortutar * 1 - islemkalan * 1
                    End If
                End If
                ' For purchase invoices, the allocation is also passed to odenektransferi with the
                ' row's odenen and kalan from before this payment. The invoice's own totals are
                ' then set through push_fatodeme, where AKAL or EMAL picks the table.
                If islemtipi = "A.Alış Faturası" Then
                    odenektransferi(asilislemid_, asilislemid_, islemtipi, islemodenen, islemkalan, chkodu_, faturaids_, "AKAL", subeid_)
                    System.Windows.Forms.Application.DoEvents()
                    push_fatodeme("AKAL", faturaids_, yeniislemodenen, yeniislemkalan, subeid_)
                ElseIf islemtipi = "E.Alış Faturası" Then
                    odenektransferi(asilislemid_, asilislemid_, islemtipi, islemodenen, islemkalan, chkodu_, faturaids_, "EMAL", subeid_)
                    push_fatodeme("EMAL", faturaids_, yeniislemodenen, yeniislemkalan, subeid_)
                End If
                ' The length check shows that one of the three known types matched in this pass.
                If Len(yeniislemtipi) > 3 Then push_chislemodenenkalan(chkodu_, islemidsi_, yeniislemodenen, yeniislemkalan, yeniislemtipi)
            Loop
            ' The reader is closed on both paths. An error inside the loop ends it with a logged
            ' message.
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            Call xmesaj("odetakipalair", chkodu_ & "/" & Err.Description, False)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites the paid and remaining totals of the invoice identified by ftr_ids: tbl_ftrakralm
    ''' for AKAL, tbl_ftremalm for EMAL. The values are absolute, not increments, and the command
    ''' uses conV as it stands. Errors are shown and not rethrown.
    ''' </summary>
    Public Sub push_fatodeme(ByVal fattip_ As String, ByVal fatisd_ As String, ByVal odenen_ As String, kalan_ As String, subeid_ As Integer)
        If fattip_ = "AKAL" Then
            ce1sql = "UPDATE tbl_ftrakralm SET odenentutar =" & Trim(Str(odenen_ * 1)) & ", kalantutar =" & Trim(Str(kalan_ * 1)) & "  where ftr_ids =@ftr_ids"
        ElseIf fattip_ = "EMAL" Then
            ce1sql = "UPDATE tbl_ftremalm SET odenentutar =" & Trim(Str(odenen_ * 1)) & ", kalantutar =" & Trim(Str(kalan_ * 1)) & "  where ftr_ids =@ftr_ids"
        End If
        Try
            cmdR1 = New SqlCommand(ce1sql, conV)
            cmdR1.Parameters.AddWithValue("@ftr_ids", fatisd_ & "")
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("UPT tbl_ftrakralm/tbl_ftremalm PUSH fatodenenkalan", Err.Description, False)
        End Try
    End Sub
    Public Sub push_chislemodenenkalan(ByVal chkodu_ As String, ByVal belgeid_ As String, ByVal odenen_ As String, kalan_ As String, ByVal yeniislemturu_ As String)
        ' Writes the new type and the absolute odenen and kalan to every tbl_chhrk row with this
        ' account code and belgeid, so rows sharing a belgeid change together. Errors go to xmesaj
        ' and are not rethrown, so odetakipalair moves on to the next row.
        ce1sql = "UPDATE tbl_chhrk SET islemtur =@islemtur, odenen =" & Trim(Str(odenen_ * 1)) & ", kalan =" & Trim(Str(kalan_ * 1)) & "  where ch_kod =@ch_kod and belgeid =@belgeid"
        Try
            cmdaR2 = New SqlCommand(ce1sql, conV2)
            cmdaR2.Parameters.AddWithValue("@islemtur", yeniislemturu_ & "")
            cmdaR2.Parameters.AddWithValue("@ch_kod", chkodu_ & "")
            cmdaR2.Parameters.AddWithValue("@belgeid", belgeid_ & "")
            cmdaR2.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("UPT tbl_chhrk PUSH chislemodenenkalan", Err.Description, False)
        End Try
    End Sub

End Module
