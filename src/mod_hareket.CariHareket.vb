' Writes account ledger rows to SQL Server by building INSERT statements as text: item detail
' lines go to tbl_chhdt and movement rows go to tbl_chhrk. Each table has variants that differ in
' where the connection and the branch id come from. The terminal variants use the caller's open
' connection and read the branch from MDI1.lb_sube. The DVR variants take the branch explicitly,
' and xcari_hdetay uses conS. Text is escaped with sqlTirnak, and numeric strings pass through "*
' 1", Str and Trim. Database errors go to xmesaj rather than the caller, so movement inserts
' report their outcome through int_chhrkkayit1.
Partial Module mod_hareket
    ''' <summary>
    ''' Holds the absolute difference between debit and credit, which is written to the kalan
    ''' column. It is overwritten by every movement insert.
    ''' </summary>
    Private kalanodm As String
    ''' <summary>
    ''' Holds the unit price written to uet_brmf. It restarts at "1" on each movement insert and
    ''' changes only when the account's own stock code is found.
    ''' </summary>
    Private yeuetsfiyat As String
    ''' <summary>
    ''' Holds the stock code returned by get_chuet for the account. It is only set when the first
    ''' stock code is a payment placeholder.
    ''' </summary>
    Private yeuetstk As String
    ''' <summary>
    ''' Set to 1 after a movement row is inserted and to 0 when the insert fails. Callers read it
    ''' right after calling trmnal_xcarihrk or xcarihrkDVR. Detail inserts leave it unchanged.
    ''' </summary>
    Public int_chhrkkayit1 As Integer
    ''' <summary>
    ''' Used only by xcarihrkDVR, which gives it a new connection string on each call and opens and
    ''' closes it around a single insert.
    ''' </summary>
    Private DBINC1 As SqlClient.SqlConnection
    ''' <summary>
    ''' Command paired with DBINC1; its text is replaced with each movement insert.
    ''' </summary>
    Private cmdINC1 As SqlClient.SqlCommand

    Public Sub trmnal_xcari_hdetay(ByVal belgeid_ As String, ByVal stk_kod_ As String, ByVal sad_ As String,
                            ByVal miktar_ As String, ByVal birimfiyat_ As String, ByVal tutar_ As String,
                            ByVal guncelalis_ As String, ByVal guncelsatis_ As String, ByVal iskontotutar_ As String,
                            ByVal chkod_ As String, ByVal satirtur_ As String, ByVal isklibrmfyt_ As String, ByVal vrdno_ As String, ByVal connct_ As SqlClient.SqlConnection)


        ' Trims the description to 100 characters. A Nothing value has Len 0 and is left as is.
        If Len(sad_) > 100 Then sad_ = sad_.Substring(0, 100)

        h1sql = "INSERT INTO [tbl_chhdt] ([belgeid],[stk_kod],[sad],[miktar]," & _
                "[birimfiyat],[tutar],[guncelalis],[guncelsatis],[iskontotutar]," & _
                "[chkod],[satirtur],[isklibrmfyt],[vrdno],[sbid]) VALUES "

        ' Numeric strings are converted with "* 1", which parses in the current culture, and then
        ' Str writes them with a period and a leading space that Trim removes. For example, "2,5"
        ' under a comma-decimal culture becomes 2.5 and then "2.5". A non-numeric value throws
        ' here, outside the Try, so the error reaches the caller.
        h2sql = "('" & sqlTirnak(belgeid_) & "','" & sqlTirnak(stk_kod_) & "','" & sqlTirnak(sad_) & "'," & Trim(Str(miktar_ * 1)) & "," & _
                Trim(Str(birimfiyat_ * 1)) & "," & Trim(Str(tutar_ * 1)) & "," & _
                Trim(Str(guncelalis_ * 1)) & "," & Trim(Str(guncelsatis_ * 1)) & "," & Trim(Str(iskontotutar_ * 1)) & ",'" & sqlTirnak(chkod_) & "','" & _
                sqlTirnak(satirtur_) & "'," & Trim(Str(isklibrmfyt_ * 1)) & ",'" & sqlTirnak(vrdno_) & "'," & _
                Trim(Str(MDI1.lb_sube.Text * 1)) & ")"


        ' Only execution errors are caught; they are shown through xmesaj and the row is silently
        ' missing.
        Try
            cmdR1 = New SqlClient.SqlCommand(h1sql & h2sql, connct_)
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("INS TRMNL tbl_chhdt", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Same insert as trmnal_xcari_hdetay, except that sbid comes from sbidd_ instead of the branch
    ''' label, and a different message tag is used on failure.
    ''' </summary>
    Public Sub xcari_hdetayDVR(ByVal belgeid_ As String, ByVal stk_kod_ As String, ByVal sad_ As String,
                            ByVal miktar_ As String, ByVal birimfiyat_ As String, ByVal tutar_ As String,
                            ByVal guncelalis_ As String, ByVal guncelsatis_ As String, ByVal iskontotutar_ As String,
                            ByVal chkod_ As String, ByVal satirtur_ As String, ByVal isklibrmfyt_ As String, ByVal vrdno_ As String, ByVal sbidd_ As String, ByVal konnekt_ As SqlClient.SqlConnection)


        If Len(sad_) > 100 Then sad_ = sad_.Substring(0, 100)

        h1sql = "INSERT INTO [tbl_chhdt] ([belgeid],[stk_kod],[sad],[miktar]," & _
                "[birimfiyat],[tutar],[guncelalis],[guncelsatis],[iskontotutar]," & _
                "[chkod],[satirtur],[isklibrmfyt],[vrdno],[sbid]) VALUES "

        h2sql = "('" & sqlTirnak(belgeid_) & "','" & sqlTirnak(stk_kod_) & "','" & sqlTirnak(sad_) & "'," & Trim(Str(miktar_ * 1)) & "," & _
            Trim(Str(birimfiyat_ * 1)) & "," & Trim(Str(tutar_ * 1)) & "," & _
            Trim(Str(guncelalis_ * 1)) & "," & Trim(Str(guncelsatis_ * 1)) & "," & Trim(Str(iskontotutar_ * 1)) & ",'" & sqlTirnak(chkod_) & "','" & _
            sqlTirnak(satirtur_) & "'," & Trim(Str(isklibrmfyt_ * 1)) & ",'" & sqlTirnak(vrdno_) & "'," & _
            Trim(Str(sbidd_ * 1)) & ")"

        Try
            cmdR1 = New SqlClient.SqlCommand(h1sql & h2sql, konnekt_)
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("INS tbl_chhdt", Err.Description, False)
        End Try
    End Sub


    ''' <summary>
    ''' Same insert, run on the shared conS connection, with the branch taken from MDI1.lb_sube.
    ''' </summary>
    Public Sub xcari_hdetay(ByVal belgeid_ As String, ByVal stk_kod_ As String, ByVal sad_ As String,
                            ByVal miktar_ As String, ByVal birimfiyat_ As String, ByVal tutar_ As String,
                            ByVal guncelalis_ As String, ByVal guncelsatis_ As String, ByVal iskontotutar_ As String,
                            ByVal chkod_ As String, ByVal satirtur_ As String, ByVal isklibrmfyt_ As String, ByVal vrdno_ As String)


        If Len(sad_) > 100 Then sad_ = sad_.Substring(0, 100)

        h1sql = "INSERT INTO [tbl_chhdt] ([belgeid],[stk_kod],[sad],[miktar]," & _
                "[birimfiyat],[tutar],[guncelalis],[guncelsatis],[iskontotutar]," & _
                "[chkod],[satirtur],[isklibrmfyt],[vrdno],[sbid]) VALUES "

        h2sql = "('" & sqlTirnak(belgeid_) & "','" & sqlTirnak(stk_kod_) & "','" & sqlTirnak(sad_) & "'," & Trim(Str(miktar_ * 1)) & "," & _
            Trim(Str(birimfiyat_ * 1)) & "," & Trim(Str(tutar_ * 1)) & "," & _
            Trim(Str(guncelalis_ * 1)) & "," & Trim(Str(guncelsatis_ * 1)) & "," & Trim(Str(iskontotutar_ * 1)) & ",'" & sqlTirnak(chkod_) & "','" & _
            sqlTirnak(satirtur_) & "'," & Trim(Str(isklibrmfyt_ * 1)) & ",'" & sqlTirnak(vrdno_) & "'," & _
            Trim(Str(MDI1.lb_sube.Text * 1)) & ")"


        Try
            cmdR1 = New SqlClient.SqlCommand(h1sql & h2sql, conS)
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("INS tbl_chhdt", Err.Description, False)
        End Try
    End Sub

    '******************************* CARI HREKET ************************************
    Public Sub trmnal_xcarihrk(ByVal ch_kod_ As String, ByVal tarih_ As String,
                                ByVal belgeno_ As String, ByVal aciklama_ As String,
                                ByVal borc_ As String, ByVal alacak_ As String,
                                ByVal islemtur_ As String, ByVal ch_plaka_ As String,
                                ByVal karsitur_ As String, ByVal karsikod_ As String,
                                ByVal belgeid_ As String, ByVal vardiyano_ As String,
                                ByVal ftrno_ As String, ByVal vadetarih_ As String,
                                ByVal yazarkasano_ As String, ByVal iskontotutar_ As String,
                               ByVal islemfiyatsecim_ As String, ByVal kkskod_ As String,
                               ByVal iskkkod_ As String, ByVal crocekid_ As String, ByVal Iodtkp_ As Integer,
                               ByVal Ivdetkp_ As Integer, ByVal Igrpint_ As Integer, ByVal Isnfint_ As Integer,
                                ByVal stkod1_ As String, ByVal stmik1_ As String, ByVal stbrf1_ As String,
                                ByVal stkod2_ As String, ByVal stmik2_ As String, ByVal stbrf2_ As String,
                                 ByVal stkod3_ As String, ByVal stmik3_ As String, ByVal stbrf3_ As String,
                                  ByVal karsiad_ As String, ByVal connct_ As SqlClient.SqlConnection)
        ' Gives the three stock quantities the sign of the movement: a credit makes them negative
        ' and a debit makes them positive. If both debit and credit are above zero, the debit
        ' block runs last, so the quantities end up positive. For example, alacak 50 with stmik1
        ' "3" gives -3.
        If alacak_ * 1 > 0 Then
            If stmik1_ * 1 > 0 Then stmik1_ = stmik1_ * (-1)
            If stmik2_ * 1 > 0 Then stmik2_ = stmik2_ * (-1)
            If stmik3_ * 1 > 0 Then stmik3_ = stmik3_ * (-1)
        End If
        If borc_ * 1 > 0 Then
            If stmik1_ * 1 < 0 Then stmik1_ = stmik1_ * (-1)
            If stmik2_ * 1 < 0 Then stmik2_ = stmik2_ * (-1)
            If stmik3_ * 1 < 0 Then stmik3_ = stmik3_ * (-1)
        End If
        ' Example: borc 100 and alacak 30 give 70, while borc 0 and alacak 40 give -40, which is
        ' flipped to 40.
        kalanodm = borc_ * 1 - alacak_ * 1
        If kalanodm * 1 < 0 Then kalanodm = kalanodm * (-1)

        ' Defaults the price so that uet_brmf is 1 when no account stock applies.
        yeuetsfiyat = "1"
        ' When the first line holds a payment placeholder (cash, bank/card, cheque or "-"), it is
        ' replaced by the account's own stock, provided get_chuet returns something other than
        ' "-".
        If stkod1_ = "Nakit" Or stkod1_ = "Banka/KKT" Or stkod1_ = "Çek" Or
            stkod1_ = "-" Then
            yeuetstk = get_chuet(ch_kod_)
            If yeuetstk <> "-" Then
                yeuetsfiyat = get_akrstok_fiyat1(yeuetstk)
                stkod1_ = yeuetstk
                ' The quantity is derived from the net amount and replaces the sign set above. For
                ' example, borc 0, alacak 120 and a price of 40 give -3.
                stmik1_ = (borc_ * 1 - alacak_ * 1) / yeuetsfiyat * 1
                stbrf1_ = yeuetsfiyat * 1
            End If
        End If


        ' When rakamkontrol reports the price as unusable, only uet_brmf falls back to 1. stmik1
        ' and stbrf1 keep the values computed from the earlier price.
        mm = rakamkontrol(yeuetsfiyat, False)
        If mm = 0 Then yeuetsfiyat = "1"

        ' The date text is parsed in the current culture only to obtain the month. If parsing
        ' fails, today's month is used instead. The SQL still receives tarih_ as text read with
        ' style 103 (dd/mm/yyyy).
        Try
            hartar = tarih_
        Catch ex As Exception
            hartar = Date.Today
        End Try

        ' Pads the month to two digits for the donem column, so 3 becomes "03".
        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then har_ay = "0" & har_ay

        ' Truncations keep the text within the lengths the code allows for these columns: 120, 20,
        ' 30 and 50 characters.
        If Len(aciklama_) > 120 Then aciklama_ = aciklama_.Substring(0, 120)
        If Len(islemfiyatsecim_) > 20 Then islemfiyatsecim_ = islemfiyatsecim_.Substring(0, 20)
        ' A cheque id shorter than 3 characters, including Nothing, is replaced by the
        ' counterparty name, which is then also limited to 30 characters.
        If Len(crocekid_) < 3 Then crocekid_ = karsiad_
        If Len(crocekid_) > 30 Then crocekid_ = crocekid_.Substring(0, 30)
        'ıslemfiyatsecim & kkskod & iskkkod
        If Len(ch_plaka_) > 50 Then ch_plaka_ = ch_plaka_.Substring(0, 50)
        ' The VALUES list in h2sql is positional and must follow this column order exactly.
        h1sql = "INSERT INTO [tbl_chhrk] ([ch_kod],[tarih],[belgeno],[aciklama],[borc]," & _
                "[alacak],[islemtur],[ch_plaka],[karsitur],[karsikod],[belgeid],[vardiyano]," & _
                 "[ftrno],[vadetarih],[yazarkasano],[odenen],[kalan],[ci_crt],[sahip],[litrebak],[iskontotutar]," & _
                 "[islemfiyatsecim],[kkskod],[iskkkod],[crocekid],[uet_brmf],[uet_ltre],[donem],[odtkp],[vdetkp],[sbid],[grpint],[snfint]," & _
                 "[stkod1],[stmik1],[stbrf1],[stkod2],[stmik2],[stbrf2],[stkod3],[stmik3],[stbrf3]) VALUES "


        ' odenen and litrebak are fixed at 0, and kalan gets kalanodm. ci_crt is today's short
        ' date string read back with style 103, so it depends on the current culture's date
        ' format. sahip is the user label text, and uet_ltre repeats stmik1. sbid is the branch
        ' label converted with CInt.
        h2sql = "('" & sqlTirnak(ch_kod_) & "',convert(datetime,'" & sqlTirnak(tarih_) & "',103), '" & sqlTirnak(belgeno_) & "','" & sqlTirnak(aciklama_) & "'," & Trim(Str(borc_ * 1)) & "," & _
                 Trim(Str(alacak_ * 1)) & ",'" & sqlTirnak(islemtur_) & "','" & sqlTirnak(ch_plaka_) & "','" & sqlTirnak(karsitur_) & "','" & sqlTirnak(karsikod_) & "','" & _
                 sqlTirnak(belgeid_) & "','" & sqlTirnak(vardiyano_) & "','" & sqlTirnak(ftrno_) & "',convert(datetime,'" & sqlTirnak(vadetarih_) & "',103), '" & sqlTirnak(yazarkasano_) & "',0," & _
                 Trim(Str(kalanodm * 1)) & ",convert(datetime,'" & Date.Today.ToShortDateString & "',103),'" & sqlTirnak(MDI1.lb_kullanici.Text) & "',0," & _
                 Trim(Str(iskontotutar_ * 1)) & ",'" & sqlTirnak(islemfiyatsecim_) & "','" & sqlTirnak(kkskod_) & "','" & sqlTirnak(iskkkod_) & "','" & sqlTirnak(crocekid_) & "'," & _
                 Trim(Str(yeuetsfiyat * 1)) & "," & Trim(Str(stmik1_ * 1)) & ",'" & har_ay & "'," & Iodtkp_ & "," & Ivdetkp_ & "," & CInt(MDI1.lb_sube.Text * 1) & "," & Igrpint_ & "," & Isnfint_ & ",'" & _
                 sqlTirnak(stkod1_) & "'," & Trim(Str(stmik1_ * 1)) & "," & Trim(Str(stbrf1_ * 1)) & ",'" & _
                sqlTirnak(stkod2_) & "'," & Trim(Str(stmik2_ * 1)) & "," & Trim(Str(stbrf2_ * 1)) & ",'" & _
                sqlTirnak(stkod3_) & "'," & Trim(Str(stmik3_ * 1)) & "," & Trim(Str(stbrf3_ * 1)) & ")"

        ' The flag is set only after ExecuteNonQuery returns, so a failed statement leaves it at
        ' 0.
        Try
            cmdR1 = New SqlClient.SqlCommand(h1sql & h2sql, connct_)
            cmdR1.ExecuteNonQuery()
            ' Callers check this value immediately after the call.
            int_chhrkkayit1 = 1
        Catch ex As Exception
            xmesaj("INS TRMNL tbl_chhrk", Err.Description, False)
            int_chhrkkayit1 = 0
        End Try

    End Sub

    Public Sub xcarihrkDVR(ByVal ch_kod_ As String, ByVal tarih_ As String,
                                ByVal belgeno_ As String, ByVal aciklama_ As String,
                                ByVal borc_ As String, ByVal alacak_ As String,
                                ByVal islemtur_ As String, ByVal ch_plaka_ As String,
                                ByVal karsitur_ As String, ByVal karsikod_ As String,
                                ByVal belgeid_ As String, ByVal vardiyano_ As String,
                                ByVal ftrno_ As String, ByVal vadetarih_ As String,
                                ByVal yazarkasano_ As String, ByVal iskontotutar_ As String,
                               ByVal islemfiyatsecim_ As String, ByVal kkskod_ As String,
                               ByVal iskkkod_ As String, ByVal crocekid_ As String, ByVal Iodtkp_ As Integer,
                               ByVal Ivdetkp_ As Integer, ByVal Igrpint_ As Integer, ByVal Isnfint_ As Integer,
                                ByVal stkod1_ As String, ByVal stmik1_ As String, ByVal stbrf1_ As String,
                                ByVal stkod2_ As String, ByVal stmik2_ As String, ByVal stbrf2_ As String,
                                 ByVal stkod3_ As String, ByVal stmik3_ As String, ByVal stbrf3_ As String,
                                  ByVal karsiad_ As String, ByVal sbidd_ As String, ByVal CONNSTR_ As String)

        ' Unlike the terminal variant, this one does not normalize the signs of the stock
        ' quantities or truncate the plate. The branch comes from sbidd_, and it opens its own
        ' connection from CONNSTR_.
        kalanodm = borc_ * 1 - alacak_ * 1
        If kalanodm * 1 < 0 Then kalanodm = kalanodm * (-1)
        yeuetsfiyat = "1"
        If stkod1_ = "Nakit" Or stkod1_ = "Banka/KKT" Or stkod1_ = "Çek" Or
            stkod1_ = "-" Then
            yeuetstk = get_chuet(ch_kod_)
            If yeuetstk <> "-" Then
                yeuetsfiyat = get_akrstok_fiyat1(yeuetstk)
                stkod1_ = yeuetstk
                ' Example: borc 200, alacak 0 and a price of 50 give a quantity of 4.
                stmik1_ = (borc_ * 1 - alacak_ * 1) / yeuetsfiyat * 1
                stbrf1_ = yeuetsfiyat * 1
            End If
        End If


        ' As in the terminal variant, only uet_brmf falls back to 1 here.
        mm = rakamkontrol(yeuetsfiyat, False)
        If mm = 0 Then yeuetsfiyat = "1"

        ' The parsed date is used only to set the month in donem.
        Try
            hartar = tarih_
        Catch ex As Exception
            hartar = Date.Today
        End Try

        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then har_ay = "0" & har_ay

        ' Same length limits as the terminal variant.
        If Len(aciklama_) > 120 Then aciklama_ = aciklama_.Substring(0, 120)
        If Len(islemfiyatsecim_) > 20 Then islemfiyatsecim_ = islemfiyatsecim_.Substring(0, 20)
        If Len(crocekid_) < 3 Then crocekid_ = karsiad_
        If Len(crocekid_) > 30 Then crocekid_ = crocekid_.Substring(0, 30)

        'ıslemfiyatsecim & kkskod & iskkkod

        h1sql = "INSERT INTO [tbl_chhrk] ([ch_kod],[tarih],[belgeno],[aciklama],[borc]," & _
                    "[alacak],[islemtur],[ch_plaka],[karsitur],[karsikod],[belgeid],[vardiyano]," & _
                     "[ftrno],[vadetarih],[yazarkasano],[odenen],[kalan],[ci_crt],[sahip],[litrebak],[iskontotutar]," & _
                     "[islemfiyatsecim],[kkskod],[iskkkod],[crocekid],[uet_brmf],[uet_ltre],[donem],[odtkp],[vdetkp],[sbid],[grpint],[snfint]," & _
                     "[stkod1],[stmik1],[stbrf1],[stkod2],[stmik2],[stbrf2],[stkod3],[stmik3],[stbrf3]) VALUES "


        ' Same positional values as the terminal variant, except that sbid is taken from CInt of
        ' sbidd_.
        h2sql = "('" & sqlTirnak(ch_kod_) & "', convert(datetime,'" & sqlTirnak(tarih_) & "',103), '" & sqlTirnak(belgeno_) & "','" & sqlTirnak(aciklama_) & "'," & Trim(Str(borc_ * 1)) & "," & _
                     Trim(Str(alacak_ * 1)) & ",'" & sqlTirnak(islemtur_) & "','" & sqlTirnak(ch_plaka_) & "','" & sqlTirnak(karsitur_) & "','" & sqlTirnak(karsikod_) & "','" & _
                     sqlTirnak(belgeid_) & "','" & sqlTirnak(vardiyano_) & "','" & sqlTirnak(ftrno_) & "', convert(datetime,'" & sqlTirnak(vadetarih_) & "',103),'" & sqlTirnak(yazarkasano_) & "',0," & _
                     Trim(Str(kalanodm * 1)) & ",convert(datetime,'" & Date.Today.ToShortDateString & "',103), '" & sqlTirnak(MDI1.lb_kullanici.Text) & "',0," & _
                     Trim(Str(iskontotutar_ * 1)) & ",'" & sqlTirnak(islemfiyatsecim_) & "','" & sqlTirnak(kkskod_) & "','" & sqlTirnak(iskkkod_) & "','" & sqlTirnak(crocekid_) & "'," & _
                     Trim(Str(yeuetsfiyat * 1)) & "," & Trim(Str(stmik1_ * 1)) & ",'" & har_ay & "'," & Iodtkp_ & "," & Ivdetkp_ & "," & CInt(sbidd_ * 1) & "," & Igrpint_ & "," & Isnfint_ & ",'" & _
                     sqlTirnak(stkod1_) & "'," & Trim(Str(stmik1_ * 1)) & "," & Trim(Str(stbrf1_ * 1)) & ",'" & _
                     sqlTirnak(stkod2_) & "'," & Trim(Str(stmik2_ * 1)) & "," & Trim(Str(stbrf2_ * 1)) & ",'" & _
                     sqlTirnak(stkod3_) & "'," & Trim(Str(stmik3_ * 1)) & "," & Trim(Str(stbrf3_ * 1)) & ")"

        ' SqlConnection accepts a new ConnectionString only while closed, so the connection is
        ' closed on both success and failure, leaving DBINC1 ready for the next call.
        Try
            DBINC1.ConnectionString = CONNSTR_
            cmdINC1.Connection = DBINC1
            DBINC1.Open()
            cmdINC1.CommandText = h1sql & h2sql
            cmdINC1.ExecuteNonQuery()
            ' The connection is closed before the flag is set, so a failure to close would reset
            ' the flag to 0.
            DBINC1.Close()
            int_chhrkkayit1 = 1
        Catch ex As Exception
            xmesaj("INS tbl_chhrk", Err.Description, False)
            int_chhrkkayit1 = 0
            ' SqlConnection.Close on an already closed connection does nothing, so this is
            ' harmless when Open itself failed.
            DBINC1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value stays inside its SQL string literal; for example,
    ''' d'or becomes d''or.
    ''' </summary>
    Private Function sqlTirnak(ByVal deger As String) As String
        Return Replace(deger, "'", "''")
    End Function

End Module
