' Keeps current-account balances, payment tracking, delivery-note ownership and stock-count totals
' in step with the database. push_CHKkart drives the balance work: it calls three readers in a
' fixed order, and they hand back their sums through the module-level String fields rather than
' return values. bakiyeokunamadi is cleared only by the first reader and set by any failed read,
' so the UPDATE runs only when all three reads worked. odetakip_irdele spreads a payment over open
' debit rows, oldest first, and logs each touched row through odenektransferi. The other subs run
' single parameterized statements or replay delivery-note lines, and most catch blocks report to
' xmesaj instead of rethrowing.
Partial Module mod_hareket

    ''' <summary>
    ''' Shared by every UPDATE sub here; each call replaces it with a new command, so nothing
    ''' carries over between calls.
    ''' </summary>
    Dim cmdrx As SqlClient.SqlCommand
    Dim topgiren As String
    Dim topcikan As String
    Dim strSqlx As String
    ''' <summary>
    ''' Sum of stmik1 over all of the account's movement rows; push_CHKkart writes it to uet_bky.
    ''' </summary>
    Dim toplitrebak As String
    ''' <summary>
    ''' Net balance (total debit minus total credit), stored as culture-formatted text and read back
    ''' with CDbl before writing.
    ''' </summary>
    Dim topCHbakiye As String
    Dim tot_fisborc As String
    Dim tot_fisalacak As String
    Dim topCHFisbakiye As String
    ''' <summary>
    ''' Sum of the 'Portföy' and 'Takasta' cheque totals built by ver_chCEKbakiye.
    ''' </summary>
    Dim tot_cekbak As String
    Dim topa_miktar As String
    Dim topa_tutar As String
    Dim girbakiye As String
    Dim cikbakiye As String
    Dim strsql As String
    Dim tot_cekbak1 As String
    Dim tot_cekbak0 As String
    ''' <summary>
    ''' Cleared only in ver_chbakiyenormal, so that reader must run first in any chain whose result
    ''' is tested afterwards.
    ''' </summary>
    Dim bakiyeokunamadi As Boolean

    ''' <summary>
    ''' Applies a payment amount to the account's open, tracked debit rows in date order, closing or
    ''' reducing each row until the amount is used up.
    ''' </summary>
    Public Sub odetakip_irdele(ByVal chkodu_ As String,
                               altutar As String, gondrenbelgeid_ As String, ByVal subeid_ As Integer)
        '/odeme verirken ödetakip mantığına göre irsaliyeleri ödeme olarak gönderir.
        altutar = CDbl(altutar) * 1 'kullanılmayacak firmadan kapama geçici


        '/////////////////////////////////////////////////////////////

        mysql = "Select * from tbl_chhrk where ch_kod = @ch_kod and borc > 0 and odtkp = 1 and kalan > 0 order by tarih ASC"

        ' The reader on conS stays open for the whole loop, so the per-row writes must not need
        ' conS unless it allows multiple active result sets.
        Try
            cmd2S = New SqlClient.SqlCommand(mysql, conS)
            cmd2S.Parameters.AddWithValue("@ch_kod", If(chkodu_, ""))
            dread2S = cmd2S.ExecuteReader()

            ' Rows arrive oldest first, so the oldest open debts are settled before newer ones.
            Do While dread2S.Read = True
                If altutar * 1 = 0 Then Exit Do
                yeniislemtipi = ""
                ' Multiplying the text by 1 forces numeric conversion under the current culture; a
                ' non-numeric column value throws and ends the loop in the Catch.
                islemtutar = dread2S.Item("borc").ToString * 1
                islemkalan = dread2S.Item("kalan").ToString * 1
                islemodenen = dread2S.Item("odenen").ToString * 1
                islemtipi = dread2S.Item("islemtur").ToString
                islemidsi_ = dread2S.Item("belgeid").ToString
                faturaids_ = dread2S.Item("ftrno").ToString

                ' Example with altutar 150 and open rows of kalan 100 then 80: the first row takes
                ' the third branch (closed, altutar 50), and the second takes this branch (kalan
                ' 30, paid +50).
                If islemkalan * 1 > altutar * 1 Then ' ######################################## RESIM 4

                    ' Only "Borç Fişi" rows get new values; any other type leaves yeniislemtipi
                    ' empty and is skipped by the length check below.
                    If islemtipi = "Borç Fişi" Then
                        ' Partial payment: the row stays open (odtkp 1) with its paid and
                        ' remaining amounts moved by the whole payment.
                        yeniislemodenen = (islemodenen) * 1 + (altutar) * 1
                        yeniislemkalan = (islemkalan) * 1 - (altutar) * 1
                        yeniislemtipi = "Borç Fişi"
                        yeniodtkp = 1
                        ' Once altutar is 0, the loop stops before the next open row.
                        altutar = 0
                    End If

                ElseIf islemkalan * 1 = altutar * 1 Then '########################################## RESIM 3

                    If islemtipi = "Borç Fişi" Then
                        ' Exact payoff: paid is set to the original debit rather than summed, so
                        ' the row ends with paid equal to borc and nothing left.
                        yeniislemodenen = (islemtutar * 1)
                        yeniislemkalan = 0
                        yeniislemtipi = "E.Borç Fişi"
                        yeniodtkp = 0
                        altutar = 0
                    End If

                ElseIf islemkalan * 1 < altutar * 1 Then ' ###################################### RESIM 2


                    If islemtipi = "Borç Fişi" Then

                        ' The payment exceeds this row's remainder, so the row is closed in full
                        ' and the loop continues with what is left.
                        yeniislemodenen = (islemtutar * 1)
                        yeniislemkalan = 0
                        yeniislemtipi = "E.Borç Fişi"
                        yeniodtkp = 0
                        ' Carries the unused part of the payment on to the next, newer row.
                        altutar = altutar - islemkalan 'kullanılmayacak

                    End If

                End If

                ' yeniislemtipi is reset at the top of each pass, so only a row given new values
                ' in this pass is written and logged.
                If Len(yeniislemtipi) > 3 Then
                    '/tabloda güncelleme yapacak
                    push_chislemodenenkalan(chkodu_, islemidsi_, yeniislemodenen, yeniislemkalan, yeniislemtipi)
                    ' Lets the UI process messages between per-row writes during a long loop.
                    Application.DoEvents()

                    '/irsaliyeye geri ödemeyi kaydedecek
                    If islemtipi = "A.Alış Faturası" Then
                        odenektransferi(gondrenbelgeid_, islemidsi_, islemtipi, islemodenen, islemkalan, chkodu_, faturaids_, "AKAL", subeid_)
                    ElseIf islemtipi = "E.Alış Faturası" Then
                        odenektransferi(gondrenbelgeid_, islemidsi_, islemtipi, islemodenen, islemkalan, chkodu_, faturaids_, "EMAL", subeid_)
                    Else
                        ' Passes the row's paid and remaining amounts as they were before this
                        ' payment, with "0" for both invoice fields.
                        odenektransferi(gondrenbelgeid_, islemidsi_, islemtipi, islemodenen, islemkalan, chkodu_, "0", "0", subeid_)
                    End If
                End If


            Loop

            ' The reader must be closed before conS can run another command without multiple
            ' active result sets.
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            Call xmesaj("odetakip_irdele", chkodu_ & "/" & Err.Description, False)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        '/////////////////////////////////////////////////////////////


    End Sub
    ''' <summary>
    ''' Logs one payment application to TBL_CUSRECEIPT, keeping the paying document id, the debited
    ''' row id and that row's amounts before the payment.
    ''' </summary>
    Public Sub odenektransferi(ByVal gonderen_belgeid As String,
                            ByVal carideki_belgeid As String,
                            ByVal eskifistipi_ As String,
                            ByVal eskiodeneni_ As String,
                            ByVal eskikalani_ As String,
                            ByVal chkod_ As String, ByVal fatids_ As String,
                            ByVal fattip_ As String, ByVal subeid_ As Integer)

        ' The VALUES list is positional, so the table's column order must match: sender id, row
        ' id, type, old paid, old remaining, account, branch, invoice ids, invoice type. Numbers
        ' go in as text through Str, which always uses a period as the decimal separator, with
        ' Trim removing its leading space.
        strsql = "INSERT INTO TBL_CUSRECEIPT values (" & "@gonderen_belgeid," & "@carideki_belgeid," & "@eskifistipi, " & Trim(Str(eskiodeneni_)) & " , " & Trim(Str(eskikalani_)) & " ,@chkod, " & Trim(Str(subeid_)) & " ,@fatids,@fattip)"

        Try
            ' Runs on conV, not on conS, which still holds the open reader of odetakip_irdele.
            cmdR1 = New SqlClient.SqlCommand(strsql, conV)
            cmdR1.Parameters.AddWithValue("@gonderen_belgeid", If(gonderen_belgeid, ""))
            cmdR1.Parameters.AddWithValue("@carideki_belgeid", If(carideki_belgeid, ""))
            cmdR1.Parameters.AddWithValue("@eskifistipi", If(eskifistipi_, ""))
            cmdR1.Parameters.AddWithValue("@chkod", If(chkod_, ""))
            cmdR1.Parameters.AddWithValue("@fatids", If(fatids_, ""))
            cmdR1.Parameters.AddWithValue("@fattip", If(fattip_, ""))
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("INS TBL_CUSRECEIPT", carideki_belgeid & "/" & Err.Description, False)
        End Try
    End Sub
    ''' <summary>
    ''' Sums debit and credit over the account's "Borç Fişi" and "Alacak Fişi" rows into tot_fisborc
    ''' and tot_fisalacak.
    ''' </summary>
    Public Sub ver_chFisbakiye(ByVal chkod_ As String)
        tot_fisborc = "0"
        tot_fisalacak = "0"
        Try
            cmd3 = New SqlClient.SqlCommand("select SUM(borc) AS fisgirentop, SUM(alacak) AS fiscikantop from tbl_chhrk where ch_kod =@ch_kod and (islemtur='Borç Fişi' or islemtur='Alacak Fişi')", conS)
            cmd3.Parameters.AddWithValue("@ch_kod", If(chkod_, ""))
            dread3 = cmd3.ExecuteReader()
            ' An aggregate query always returns one row, so Read succeeds even with no matching
            ' rows; SUM over no rows is NULL, hence the IsDBNull checks.
            dread3.Read()

            ' A failed read also falls back to "0" and sets bakiyeokunamadi, so push_CHKkart
            ' stores no balance from it.
            If IsDBNull(dread3.Item("fisgirentop")) Then
                tot_fisborc = "0"
            Else
                tot_fisborc = dread3.Item("fisgirentop").ToString
            End If
            If IsDBNull(dread3.Item("fiscikantop")) Then
                tot_fisalacak = "0"
            Else
                tot_fisalacak = dread3.Item("fiscikantop").ToString
            End If
            dread3.Close()
            cmd3.Dispose()
        Catch ex As Exception
            bakiyeokunamadi = True
            tot_fisborc = "0"
            tot_fisalacak = "0"
            dread3.Close()
            cmd3.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Totals the account's cheques in two states with separate queries, so a failure in one still
    ''' leaves the other's sum.
    ''' </summary>
    Public Sub ver_chCEKbakiye(ByVal chkod_ As String)
        tot_cekbak0 = "0"
        Try
            cmd3 = New SqlClient.SqlCommand("SELECT SUM(tutar) AS cekgirentop From tbl_ycekmst WHERE ch_kod =@ch_kod and cek_tur ='Portföy'", conS)
            cmd3.Parameters.AddWithValue("@ch_kod", If(chkod_, ""))
            dread3 = cmd3.ExecuteReader()
            dread3.Read()

            If IsDBNull(dread3.Item("cekgirentop")) Then
                tot_cekbak0 = "0"
            Else
                tot_cekbak0 = dread3.Item("cekgirentop").ToString
            End If
            dread3.Close()
            cmd3.Dispose()
        Catch ex As Exception
            bakiyeokunamadi = True
            tot_cekbak0 = "0"
            dread3.Close()
            cmd3.Dispose()
        End Try

        ' Second independent sum; its Try starts over, so the first query's outcome does not
        ' affect it.
        tot_cekbak1 = "0"
        Try
            cmd3 = New SqlClient.SqlCommand("SELECT SUM(tutar) AS cekgirentop From tbl_ycekmst WHERE ch_kod =@ch_kod and cek_tur ='Takasta'", conS)
            cmd3.Parameters.AddWithValue("@ch_kod", If(chkod_, ""))
            dread3 = cmd3.ExecuteReader()
            dread3.Read()

            If IsDBNull(dread3.Item("cekgirentop")) Then
                tot_cekbak1 = "0"
            Else
                tot_cekbak1 = dread3.Item("cekgirentop").ToString
            End If
            dread3.Close()
            cmd3.Dispose()
        Catch ex As Exception
            bakiyeokunamadi = True
            tot_cekbak1 = "0"
            dread3.Close()
            cmd3.Dispose()
        End Try

        ' When rakamkontrol returns 0 the text is replaced by "0", so the CDbl below always gets a
        ' value it can convert.
        mm = rakamkontrol(tot_cekbak0, False)
        If mm = 0 Then
            tot_cekbak0 = "0"
        End If
        mm = rakamkontrol(tot_cekbak1, False)
        If mm = 0 Then
            tot_cekbak1 = "0"
        End If

        ' Example: 1200 in portfolio and 300 in clearing give tot_cekbak 1500.
        tot_cekbak = CDbl(tot_cekbak0) * 1 + CDbl(tot_cekbak1) * 1

    End Sub
    ''' <summary>
    ''' Reads the account's total debit, total credit and stmik1 sum, and starts a fresh read cycle
    ''' by clearing bakiyeokunamadi.
    ''' </summary>
    Public Sub ver_chbakiyenormal(ByVal chkod_ As String)

        topgiren = "0"
        topcikan = "0"
        toplitrebak = "0"
        bakiyeokunamadi = False
        Try
            ' No date or type filter: these are lifetime totals over every movement row of the
            ' account.
            cmd3 = New SqlClient.SqlCommand("select SUM(borc) AS chgirentop, SUM(alacak) AS chcikantop, sum(stmik1) as uetbak from tbl_chhrk where ch_kod =@ch_kod", conS)
            cmd3.Parameters.AddWithValue("@ch_kod", If(chkod_, ""))
            dread3 = cmd3.ExecuteReader()
            dread3.Read()

            If IsDBNull(dread3.Item("chgirentop")) Then
                topgiren = "0"
            Else
                topgiren = dread3.Item("chgirentop").ToString
            End If
            If IsDBNull(dread3.Item("chcikantop")) Then
                topcikan = "0"
            Else
                topcikan = dread3.Item("chcikantop").ToString
            End If
            If IsDBNull(dread3.Item("uetbak")) Then
                toplitrebak = "0"
            Else
                toplitrebak = dread3.Item("uetbak").ToString
            End If
            dread3.Close()
            cmd3.Dispose()
        Catch ex As Exception
            bakiyeokunamadi = True
            Call xmesaj("SEL tbl_chhrk BAKIYE", chkod_ & "/" & Err.Description, False)
            topgiren = "0"
            topcikan = "0"
            toplitrebak = "0"
            dread3.Close()
            cmd3.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Recomputes every stored balance on the account card from the movement and cheque tables.
    ''' tarih_ "*" leaves the last-transaction date unchanged.
    ''' </summary>
    Public Sub push_CHKkart(ByVal kod_ As String, ByVal tarih_ As String)
        ver_chbakiyenormal(kod_)
        ' Example: borc total 5000 and alacak total 3200 give bakiyech 1800, bky_brc 5000 and
        ' bky_alc 3200.
        topCHbakiye = CDbl(topgiren) * 1 - CDbl(topcikan) * 1
        girbakiye = CDbl(topgiren) * 1
        cikbakiye = CDbl(topcikan) * 1
        Application.DoEvents()

        '/-------------------Bakiyeler/ş̧ĞŞsi -----------------------------
        ver_chFisbakiye(kod_)
        ' Same debit-minus-credit rule, limited to the debit and credit slip rows.
        topCHFisbakiye = CDbl(tot_fisborc) * 1 - CDbl(tot_fisalacak) * 1

        Application.DoEvents()
        '/-------------------Bakiyeler/ş̧ĞŞsi -----------------------------
        ver_chCEKbakiye(kod_)
        ' Checked after all three reads, so one failed read keeps the stored balances instead of
        ' overwriting them with the zero fallbacks.
        If bakiyeokunamadi Then Exit Sub
        Try

            ' "*" builds the statement without son_islemtar, so callers can refresh balances
            ' without touching the date.
            If tarih_ = "*" Then
                strSqlx = " UPDATE tbl_chmst SET bky_alc =" & Trim(Str(CDbl(cikbakiye) * 1)) &
                ",bky_brc =" & Trim(Str(CDbl(girbakiye) * 1)) &
                ", bakiyeceksenet =" & Trim(Str(CDbl(tot_cekbak) * 1)) &
                ", bakiyevrsfis =" & Trim(Str(CDbl(topCHFisbakiye) * 1)) &
                ", bakiyech =  " & Trim(Str(CDbl(topCHbakiye) * 1)) & ",uet_bky = " & Trim(Str(CDbl(toplitrebak) * 1)) & " WHERE ch_kod =@ch_kod"
            Else
                ' SQL Server style 103 reads @tarih as dd/mm/yyyy, so tarih_ must be in that
                ' day-first form.
                strSqlx = " UPDATE tbl_chmst SET bky_alc =" & Trim(Str(CDbl(cikbakiye) * 1)) &
                ",bky_brc =" & Trim(Str(CDbl(girbakiye) * 1)) &
                ", bakiyeceksenet =" & Trim(Str(CDbl(tot_cekbak) * 1)) &
                ",son_islemtar = convert(datetime,@tarih,103), bakiyevrsfis =" & Trim(Str(CDbl(topCHFisbakiye) * 1)) &
                ", bakiyech =  " & Trim(Str(CDbl(topCHbakiye) * 1)) & ",uet_bky = " & Trim(Str(CDbl(toplitrebak) * 1)) & " WHERE ch_kod =@ch_kod"
            End If
            ' The card update runs on conR, while the three balance reads above used conS.
            cmdrx = New SqlClient.SqlCommand(strSqlx, conR)
            cmdrx.Parameters.AddWithValue("@ch_kod", If(kod_, ""))
            ' @tarih is added only in the branch whose SQL refers to it.
            If tarih_ <> "*" Then
                cmdrx.Parameters.AddWithValue("@tarih", If(tarih_, ""))
            End If
            cmdrx.ExecuteNonQuery()

        Catch ex As Exception
            Call xmesaj("UPT tbl_chmst PUSH", Err.Description, False)
        End Try

    End Sub
    ''' <summary>
    ''' Marks a goods delivery note as belonging to an invoice by setting irs_sahip to "FTR" plus
    ''' the invoice number, e.g. fatno_ "125" gives "FTR125".
    ''' </summary>
    Public Sub push_EMirsaliye_fatno(ByVal irsno_ As String, ByVal fatno_ As String)
        '/irsaliyelerin faturalanma alanlarını düzeltmek için

        Try
            strSqlx = " UPDATE tbl_irsemtalm SET irs_sahip =@irs_sahip WHERE irs_ids =@irs_ids"
            cmdrx = New SqlClient.SqlCommand(strSqlx, conS)
            cmdrx.Parameters.AddWithValue("@irs_sahip", "FTR" & fatno_)
            cmdrx.Parameters.AddWithValue("@irs_ids", If(irsno_, ""))
            cmdrx.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT tbl_irsemtalm PUSH", irsno_ & "/" & Err.Description, False)
        End Try
    End Sub
    ''' <summary>
    ''' Same ownership update as push_EMirsaliye_fatno, applied to the fuel delivery-note table
    ''' tbl_irsakralm.
    ''' </summary>
    Public Sub push_AKirsaliye_fatno(ByVal irsno_ As String, ByVal fatno_ As String)
        '/irsaliyelerin faturalanma alanlarını düzeltmek için

        Try
            strSqlx = " UPDATE tbl_irsakralm SET irs_sahip =@irs_sahip WHERE irs_ids =@irs_ids"
            cmdrx = New SqlClient.SqlCommand(strSqlx, conS)
            cmdrx.Parameters.AddWithValue("@irs_sahip", "FTR" & fatno_)
            cmdrx.Parameters.AddWithValue("@irs_ids", If(irsno_, ""))
            cmdrx.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT tbl_irsakralm PUSH", irsno_ & "/" & Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Replays each line of a goods delivery note into xemthrk, passing its stock code, date,
    ''' number, quantity and purchase price with fixed type values.
    ''' </summary>
    Public Sub irs_detaylariekleEMT(ByVal irsno_ As String)
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_irsemtald where irs_ids =@irs_ids", conV)
            cmd2S.Parameters.AddWithValue("@irs_ids", If(irsno_, ""))
            dread2S = cmd2S.ExecuteReader()
            Do While dread2S.Read = True
                ' sidolustur is called once per line, so each replayed line gets its own value;
                ' the branch comes from the text of MDI1.lb_sube.
                xemthrk(dread2S.Item("stokkod").ToString, dread2S.Item("irs_tarih").ToString, dread2S.Item("irs_no").ToString, "İrsaliye", dread2S.Item("miktar").ToString, "0", "Emtia İrsaliyesi", dread2S.Item("guncelalis").ToString, "0", "0", "0", "0", "0", "EIR", irsno_, sidolustur(), "0", "0", 0, CInt(MDI1.lb_sube.Text * 1), True)
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            Call xmesaj("irs_detaylariekleEMT", irsno_ & "/" & Err.Description, False)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Fuel counterpart of irs_detaylariekleEMT: it reads tbl_irsakrald on conR, takes the quantity
    ''' from miktarlt and passes conS to xakarhrk.
    ''' </summary>
    Public Sub irs_detaylariekleAKR(ByVal irsno_ As String)
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_irsakrald where irs_ids =@irs_ids", conR)
            cmd2S.Parameters.AddWithValue("@irs_ids", If(irsno_, ""))
            dread2S = cmd2S.ExecuteReader()
            Do While dread2S.Read = True
                xakarhrk(dread2S.Item("stokkod").ToString, dread2S.Item("irs_tarih").ToString, dread2S.Item("irs_no").ToString, "İrsaliye", dread2S.Item("miktarlt").ToString, "0", "Akaryakıt İrsaliyesi", dread2S.Item("guncelalis").ToString, "0", "0", "0", "0", "0", "AIR", irsno_, sidolustur(), "0", 0, True, conS)
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            Call xmesaj("irs_detaylariekleAKR", irsno_ & "/" & Err.Description, False)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Sets irs_sahip back to 'Ati' on a fuel delivery note, then replays its lines.
    ''' </summary>
    Public Sub push_AKirsaliye_NORMAL(ByVal irsno_ As String)
        '/irsaliyelerin faturalanma alanlarını düzeltmek için

        Try
            strSqlx = " UPDATE tbl_irsakralm SET irs_sahip ='Ati' WHERE irs_ids =@irs_ids"
            cmdrx = New SqlClient.SqlCommand(strSqlx, conS)
            cmdrx.Parameters.AddWithValue("@irs_ids", If(irsno_, ""))
            cmdrx.ExecuteNonQuery()
            ' Inside the same Try, so lines are replayed only when the UPDATE succeeded.
            irs_detaylariekleAKR(irsno_)
        Catch ex As Exception
            Call xmesaj("UPT tbl_irsakralm PUSH_NRML", irsno_ & "/" & Err.Description, False)
        End Try
    End Sub
    ''' <summary>
    ''' Goods counterpart of push_AKirsaliye_NORMAL: it resets irs_sahip, then replays lines through
    ''' irs_detaylariekleEMT.
    ''' </summary>
    Public Sub push_EMirsaliye_NORMAL(ByVal irsno_ As String)
        '/irsaliyelerin faturalanma alanlarını düzeltmek için

        Try
            strSqlx = " UPDATE tbl_irsemtalm SET irs_sahip ='Ati' WHERE irs_ids =@irs_ids"
            cmdrx = New SqlClient.SqlCommand(strSqlx, conS)
            cmdrx.Parameters.AddWithValue("@irs_ids", If(irsno_, ""))
            cmdrx.ExecuteNonQuery()
            irs_detaylariekleEMT(irsno_)
        Catch ex As Exception
            Call xmesaj("UPT tbl_irsemtalm PUSH_NRML", irsno_ & "/" & Err.Description, False)
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites the counted quantity, difference and total of one count-detail row, found by
    ''' count number, group name and code together.
    ''' </summary>
    Public Sub push_emt_sayimdetay(ByVal sayimno_ As String,
                      ByVal grup_ As String,
                      ByVal kod_ As String, ByVal vsayim_ As String, ByVal fark_ As String, ByVal toplamtut_ As String)
        '/emt sayimdetay kayıtlarını düzeltmek için

        Try
            ' The three amounts are written as period-decimal literals through Str, while the key
            ' columns are parameters.
            strSqlx = " UPDATE tbl_emtsymdet SET vsayim =" & Trim(Str(CDbl(vsayim_) * 1)) & ", fark =" & Trim(Str(CDbl(fark_) * 1)) & ",toplam =" & Trim(Str(CDbl(toplamtut_) * 1)) & "  WHERE sayimno =@sayimno and grupad =@grupad and kod=@kod"
            cmdrx = New SqlClient.SqlCommand(strSqlx, conS)
            cmdrx.Parameters.AddWithValue("@sayimno", If(sayimno_, ""))
            cmdrx.Parameters.AddWithValue("@grupad", If(grup_, ""))
            cmdrx.Parameters.AddWithValue("@kod", If(kod_, ""))
            cmdrx.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT tbl_emtsymdet PUSH", kod_ & "/" & Err.Description, False)
        End Try
    End Sub
    ''' <summary>
    ''' Totals quantity and value differences over the count's group rows, shows them on
    ''' frm_emtsayimyeni if it is open, and stores them on the count master row.
    ''' </summary>
    Public Sub sayimust_tara_guncelle(ByVal sayimno_ As String)
        '/sayım üstü toplamları grup tablosundan alıp update eder
        topa_miktar = "0"
        topa_tutar = "0"
        Try
            ' With no group rows, both SUMs are NULL and the IsDBNull checks turn them into "0".
            cmd3 = New SqlClient.SqlCommand("select SUM(adetfark) AS topadetfark, SUM(ytlfark) AS toptlfark from tbl_emtsymgrp where sayimno =@sayimno", conS)
            cmd3.Parameters.AddWithValue("@sayimno", If(sayimno_, ""))
            dread3 = cmd3.ExecuteReader()

            dread3.Read()

            If IsDBNull(dread3.Item("topadetfark")) Then
                topa_miktar = "0"
            Else
                topa_miktar = dread3.Item("topadetfark").ToString
            End If
            If IsDBNull(dread3.Item("toptlfark")) Then
                topa_tutar = "0"
            Else
                topa_tutar = dread3.Item("toptlfark").ToString
            End If

            dread3.Close()
            cmd3.Dispose()
        Catch ex As Exception
            ' A failed read leaves both totals at "0", and the label and master updates below
            ' still run with those zeros.
            topa_miktar = "0"
            topa_tutar = "0"
            dread3.Close()
            cmd3.Dispose()
        End Try

        ' Labels are refreshed only while the form is visible; the database update runs either
        ' way.
        If frm_emtsayimyeni.Visible = True Then
            frm_emtsayimyeni.lblacik_miktar.Text = paraformat(CDbl(topa_miktar) * 1, "2", False)
            frm_emtsayimyeni.lblacik_tutar.Text = paraformat(CDbl(topa_tutar) * 1, "2", True)
        End If

        Try
            ' Written on conR after the read on conS has been closed.
            strSqlx = " UPDATE tbl_emtsymmst SET sayimacikmk =" & Trim(Str(CDbl(topa_miktar) * 1)) & ", sayimaciktl =" & Trim(Str(CDbl(topa_tutar) * 1)) & " WHERE sayimno =@sayimno"
            cmdrx = New SqlClient.SqlCommand(strSqlx, conR)
            cmdrx.Parameters.AddWithValue("@sayimno", If(sayimno_, ""))
            cmdrx.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT tbl_emtsymmst PUSH", sayimno_ & "/" & Err.Description, False)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the status and open-type fields of one stock-count master row, keyed by count number.
    ''' </summary>
    Public Sub push_emt_sayim_AK(ByVal durum_ As String,
                      ByVal aciktur_ As String, ByVal sayimno_ As String)
        '/emt sayimdetay kayıtlarını düzeltmek için

        Try
            strSqlx = " UPDATE tbl_emtsymmst SET durum =@durum, acktur =@acktur WHERE sayimno =@sayimno"
            cmdrx = New SqlClient.SqlCommand(strSqlx, conR)
            cmdrx.Parameters.AddWithValue("@durum", If(durum_, ""))
            cmdrx.Parameters.AddWithValue("@acktur", If(aciktur_, ""))
            cmdrx.Parameters.AddWithValue("@sayimno", If(sayimno_, ""))
            cmdrx.ExecuteNonQuery()
        Catch ex As Exception
            Call xmesaj("UPT tbl_emtsymmst PUSH AK", sayimno_ & "/" & Err.Description, False)
        End Try
    End Sub

End Module
