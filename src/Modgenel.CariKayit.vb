Imports System.Data.SqlClient
Partial Module Modgenel
    ''' <summary>
    ''' Command reused by save_chmst, edit_chplaka and save_PCHmst. Each of those calls replaces it
    ''' with a new SqlCommand bound to conR, so it holds only the statement of the most recent such
    ''' call.
    ''' </summary>
    Public cmdR1 As SqlCommand
    ''' <summary>
    ''' Result flag of edit_PCHmst. It is set to 1 when the UPDATE runs without an exception and to
    ''' 0 when it throws; the Sub returns nothing, so callers read this flag right after the call.
    ''' </summary>
    Public int_pchkayit1 As Integer
    ''' <summary>
    ''' Result flag for save_chplaka and edit_chplaka, with the same 1/0 meaning. A statement that
    ''' matches no rows still gives 1, because ExecuteNonQuery does not throw in that case.
    ''' </summary>
    Public int_chkkayit2 As Integer
    ''' <summary>
    ''' Result flag for both save_PCHmstDVR and save_PCHmst: 1 after a successful INSERT, 0 after
    ''' any exception, such as a rejected key or an unreadable date.
    ''' </summary>
    Public int_prskayit1 As Integer


    ''' <summary>
    ''' Connections that take a caller-supplied connection string on each call: DBIE2 in
    ''' save_chmstDVR, DBIE3 in save_chplaka and DBIE4 in save_PCHmstDVR. SqlConnection accepts a
    ''' new ConnectionString only while closed, which is why every path through those methods closes
    ''' its connection again.
    ''' </summary>
    Private DBIE2 As SqlConnection
    Private DBIE3 As SqlConnection
    Private DBIE4 As SqlConnection

    ''' <summary>
    ''' Each command is paired with the connection of the same number. The methods set its
    ''' Connection and CommandText anew before executing, so nothing from an earlier call carries
    ''' over.
    ''' </summary>
    Private cmdIE2 As SqlCommand
    Private cmdIE3 As SqlCommand
    Private cmdIE4 As SqlCommand

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a T-SQL '...' literal: O'Brien becomes
    ''' O''Brien, which SQL Server stores as O'Brien. Every string value in these statements passes
    ''' through here; numbers and integer flags are written unquoted and skip it.
    ''' </summary>
    Private Function sql_str(ByVal deger As String) As String
        Return Replace(deger, "'", "''")
    End Function

    ''' <summary>
    ''' Inserts one movement row into rpr_akrhrk using the connection string shown in
    ''' MDI1.lblstrCN.Text. Quantities, balance and price arrive as strings and are written as
    ''' numeric literals, and the donem column gets the two-digit month of tarih_. Database errors
    ''' are shown through xmesaj and not rethrown, and no result flag is set.
    ''' </summary>
    Public Sub save_rprakrhrk(stk_kod_ As String, stk_ad_ As String, tarih_ As String, belgeno_ As String, aciklama_ As String, giren_ As String,
                              cikan_ As String, bakiye_ As String, islemtur_ As String, islemfiyati_ As String, vrdno_ As String, hfisno_ As String)


        ' Names and descriptions are cut to 100 characters before quoting, so the limit counts the
        ' real characters. The quotes that sql_str doubles collapse back in SQL Server and do not
        ' add to the stored length.
        If Len(stk_ad_) > 100 Then stk_ad_ = stk_ad_.Substring(0, 100)
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)
        ' Assigning the string to hartar converts it with the current culture. If it cannot be
        ' read as a date, today is used instead, so donem then comes from today while the tarih
        ' column still receives tarih_ as text.
        Try
            hartar = tarih_
        Catch ex As Exception
            hartar = Date.Today
        End Try
        ' Pads the month to two digits: March gives "3", which becomes "03"; December stays "12".
        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then har_ay = "0" & har_ay


        ' a1sql holds the column list and a2sql the matching values. They are joined only at
        ' execution, so a column added to one must be added at the same position in the other.
        a1sql = "INSERT INTO [rpr_akrhrk] ([stk_kod],[stk_ad],[tarih],[belgeno],[aciklama],[giren],[cikan],[bakiye],[islemtur],[islemfiyati],[vrdno],[hfisno],[donem]) VALUES "
        ' Each numeric string is multiplied by 1, forcing a late-bound conversion to Double with
        ' the current culture. Str then writes the number with a period as decimal separator and a
        ' leading space for non-negative values, which Trim removes: "40" becomes " 40", then
        ' "40", and "-3" stays "-3". A non-numeric string throws here, before the Try, so the
        ' caller gets the exception rather than an xmesaj message. The date text is read by SQL
        ' Server with style 103, day/month/year.
        a2sql = " ('" & sql_str(stk_kod_) & "','" & sql_str(stk_ad_) & "', convert(datetime,'" & sql_str(tarih_) & "',103), '" & sql_str(belgeno_) & "','" & sql_str(aciklama_) & "'," &
            Trim(Str(giren_ * 1)) & "," & Trim(Str(cikan_ * 1)) & "," & Trim(Str(bakiye_ * 1)) & ",'" & sql_str(islemtur_) & "'," &
            Trim(Str(islemfiyati_ * 1)) & ",'" & sql_str(vrdno_) & "','" & sql_str(hfisno_) & "','" & har_ay & "')"
        Try
            ' The connection string is applied again on every call; the connection is then opened,
            ' used for this one statement and closed.
            DBRPA3.ConnectionString = MDI1.lblstrCN.Text
            cmdRPA3.Connection = DBRPA3
            DBRPA3.Open()
            cmdRPA3.CommandText = a1sql & a2sql
            cmdRPA3.ExecuteNonQuery()
            DBRPA3.Close()
        Catch ex As Exception
            ' Closing in the Catch leaves DBRPA3 closed even when ExecuteNonQuery failed, so the
            ' next call can set its ConnectionString. Close on a connection that never opened does
            ' nothing.
            xmesaj("INS rprakrhrk", Err.Description, False)
            DBRPA3.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Inserts a current-account row into tbl_chmst on the database named by CONNSTR. Unlike
    ''' save_chmst, it writes the opening balance bakiye_ into bakiyech and takes the branch id from
    ''' sbidd_. Several columns get fixed values, such as zero balances and limits, 'Standart',
    ''' permission flags of 1 and '@' as contact mail, and the creator is the user shown in
    ''' MDI1.lb_kullanici. int_chkkayit1 reports 1 on success and 0 on failure.
    ''' </summary>
    Public Sub save_chmstDVR(ch_grp_ As String, ch_snf_ As String, ch_kod_ As String, ch_ttskod_ As String, ch_ad_ As String,
                             ozelkod1_ As String, ozelkod2_ As String, vfisvade_ As String, ftravade_ As String, vfisiskyuz_ As String, ftraiskyuz_ As String,
                             vfislimit_ As String, chlimit_ As String, uet_stk_ As String, tkvfslmt_ As String, tkchmlmt_ As String, uet_bft_ As String,
                             vadetur_ As String, vadegun_ As String, Isatici_ As Integer, Iveresiye_ As Integer, Isms_ As Integer, Iweb_ As Integer, Isahiplik_ As Integer,
                             grpint_ As Integer, snfint_ As Integer, adres_ As String, iletilce_ As String, iletil_ As String, tel1_ As String, tel2_ As String, fax_ As String,
                             web_ As String, mail_ As String, yetkili_ As String, gsm_ As String, vdaire_ As String, vno_ As String, tckimlik_ As String, chresim_ As String,
                             prjkod_ As String, sbidd_ As String, bakiye_ As String, ByVal CONNSTR As String)

        ' This column order must match the value list below one to one; the trailing comments
        ' there name the column each value fills.
        a1sql = "INSERT INTO [tbl_chmst] ([ch_grp],[ch_snf],[ch_kod],[ch_ttskod],[ch_ad],[aciklama],[ozelkod1],[ozelkod2],[vfisvade],[ftravade],[vfisiskyuz],[ftraiskyuz],[ceksenetlimit],[vfislimit],[chlimit],[hesaptakip],[bakiyeceksenet],[bakiyevrsfis],[bakiyech],[uet_stk],[ch_crt],[son_islemtar],[sahip],[tkvfslmt],[tkceksntlmt],[tkchmlmt],[uet_bft],[uet_bky],[vadetur],[vadegun],[iznalfat],[iznsatfat],[mrkvrs],[mrkths],[pvdvrs],[pvdths],[smsvrs],[smschb],[chvossms],[chthssms],[webary],[sahplk],[bky_alc],[bky_brc],[sbid],[grpint],[snfint],[iletadres],[iletilce],[iletil],[telefon1],[telefon2],[fax],[url],[firmamail],[yetkili],[yetkiligsm],[yetkilimail],[fat_baslik],[fat_adres],[fat_ilce],[fat_il],[vdaire],[vno],[tckimlik],[chresim],[prjkod],[prjtxt]) VALUES "
        ' aciklama receives today's date as plain text in the current culture's short format.
        ' ch_crt and son_islemtar get the same text through convert(...,103), which reads it as
        ' day/month/year, so the stored dates are right only when the short date format puts the
        ' day first. The invoice columns repeat ch_ad_ and the address values. All the *1
        ' conversions run while a2sql is built, outside the Try, so a non-numeric limit or term
        ' string throws to the caller.
        a2sql = "(" &
            "'" & sql_str(ch_grp_) & "'," &                                  'ch_grp
            "'" & sql_str(ch_snf_) & "'," &                                  'ch_snf
            "'" & sql_str(ch_kod_) & "'," &                                  'ch_kod
            "'" & sql_str(ch_ttskod_) & "'," &                               'ch_ttskod
            "'" & sql_str(ch_ad_) & "'," &                                   'ch_ad
            "'" & Date.Today.ToShortDateString & "'," &                      'aciklama
            "'" & sql_str(ozelkod1_) & "'," &                                'ozelkod1
            "'" & sql_str(ozelkod2_) & "'," &                                'ozelkod2
            Trim(Str(vfisvade_ * 1)) & "," &                                  'vfisvade
            Trim(Str(ftravade_ * 1)) & "," &                                  'ftravade
            Trim(Str(vfisiskyuz_ * 1)) & "," &                                'vfisiskyuz
            Trim(Str(ftraiskyuz_ * 1)) & "," &                                'ftraiskyuz
            "0," &                                                           'ceksenetLimit
            Trim(Str(vfislimit_ * 1)) & "," &                                 'vfislimit
            Trim(Str(chlimit_ * 1)) & "," &                                   'chlimit
            "'Standart'," &                                                  'hesaptakip
            "0,0," &                                                         'bakiyeceksenet,bakiyevrsfis
            Trim(Str(bakiye_ * 1)) & "," &                                    'bakiyech
            "'" & sql_str(uet_stk_) & "'," &                                 'uet_stk
            "convert(datetime,'" & Date.Today.ToShortDateString & "',103) ," &   'ch_crt
            "convert(datetime,'" & Date.Today.ToShortDateString & "',103) ," &   'son_islemtar
            "'" & sql_str(MDI1.lb_kullanici.Text) & "'," &          'sahip
            Trim(Str(tkvfslmt_ * 1)) & ",0," &                                'tkvfslmt ,tkceksntlmt
            Trim(Str(tkchmlmt_ * 1)) & "," &                                  'tkchmlmt
            Trim(Str(uet_bft_ * 1)) & ",0," &                                 'uet_bft ,uet_bky
            "'" & sql_str(vadetur_) & "'," &                                 'vadetur
            "'" & sql_str(vadegun_) & "'," &                                 'vadegun
            "" & Isatici_ & "," &                                            'iznAlFat
            "1," &                                                           'iznSatFat
            "" & Iveresiye_ & "," &                                          'mrkVrs
            "1," &                                                           'mrkTHS
            "" & Iveresiye_ & "," &                                          'pvdVrs
            "1," &                                                           'pvdTHS
            "" & Isms_ & "," &                                               'smsVrs
            "" & Isms_ & "," &                                               'smsChb
            "" & Isms_ & "," &                                               'chVosSms
            "0," &                                                           'chThsSms
            "" & Iweb_ & "," &                                               'webAry
            "" & Isahiplik_ & ",0,0," &                                      'sahipLk,bky_alc,bky_brc
            Trim(Str(sbidd_ * 1)) & "," &                                     'sbid
            "" & grpint_ & "," &                                              'grpint
            "" & snfint_ & "," &                                              'snfint
            "'" & sql_str(adres_) & "','" & sql_str(iletilce_) & "','" & sql_str(iletil_) & "','" & sql_str(tel1_) & "','" & sql_str(tel2_) & "','" & sql_str(fax_) & "','" & sql_str(web_) & "','" & sql_str(mail_) & "'," &
            "'" & sql_str(yetkili_) & "','" & sql_str(gsm_) & "','@'," &     'yetkili,yetkiliGsm,yetkiliMail
            "'" & sql_str(ch_ad_) & "','" & sql_str(adres_) & "','" & sql_str(iletilce_) & "','" & sql_str(iletil_) & "','" & sql_str(vdaire_) & "','" & sql_str(vno_) & "'," &
            "'" & sql_str(tckimlik_) & "','" & sql_str(chresim_) & "','" & sql_str(prjkod_) & "','0')"

        Try

            ' ConnectionString can be changed only while DBIE2 is closed, so the Close calls on
            ' both paths below keep later calls working.
            DBIE2.ConnectionString = CONNSTR

            cmdIE2.Connection = DBIE2
            DBIE2.Open()
            cmdIE2.CommandText = a1sql & a2sql
            cmdIE2.ExecuteNonQuery()
            DBIE2.Close()
            ' This is set only after ExecuteNonQuery returns, so 1 means the server accepted the
            ' row.
            int_chkkayit1 = 1
        Catch ex As Exception
            int_chkkayit1 = 0
            xmesaj("INS tbl_chmst", Err.Description, False)
            DBIE2.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Same INSERT as save_chmstDVR, but on the shared connection conR, which this method neither
    ''' opens nor closes, so conR must already be open. bakiyech is always 0 here, and sbid comes
    ''' from the branch label MDI1.lb_sube.
    ''' </summary>
    Public Sub save_chmst(ch_grp_ As String, ch_snf_ As String, ch_kod_ As String, ch_ttskod_ As String, ch_ad_ As String,
                              ozelkod1_ As String, ozelkod2_ As String, vfisvade_ As String, ftravade_ As String, vfisiskyuz_ As String, ftraiskyuz_ As String,
                              vfislimit_ As String, chlimit_ As String, uet_stk_ As String, tkvfslmt_ As String, tkchmlmt_ As String, uet_bft_ As String,
                              vadetur_ As String, vadegun_ As String, Isatici_ As Integer, Iveresiye_ As Integer, Isms_ As Integer, Iweb_ As Integer, Isahiplik_ As Integer,
                              grpint_ As Integer, snfint_ As Integer, adres_ As String, iletilce_ As String, iletil_ As String, tel1_ As String, tel2_ As String, fax_ As String,
                              web_ As String, mail_ As String, yetkili_ As String, gsm_ As String, vdaire_ As String, vno_ As String, tckimlik_ As String, chresim_ As String,
                              prjkod_ As String)
        a1sql = "INSERT INTO [tbl_chmst] ([ch_grp],[ch_snf],[ch_kod],[ch_ttskod],[ch_ad],[aciklama],[ozelkod1],[ozelkod2],[vfisvade],[ftravade],[vfisiskyuz],[ftraiskyuz],[ceksenetlimit],[vfislimit],[chlimit],[hesaptakip],[bakiyeceksenet],[bakiyevrsfis],[bakiyech],[uet_stk],[ch_crt],[son_islemtar],[sahip],[tkvfslmt],[tkceksntlmt],[tkchmlmt],[uet_bft],[uet_bky],[vadetur],[vadegun],[iznalfat],[iznsatfat],[mrkvrs],[mrkths],[pvdvrs],[pvdths],[smsvrs],[smschb],[chvossms],[chthssms],[webary],[sahplk],[bky_alc],[bky_brc],[sbid],[grpint],[snfint],[iletadres],[iletilce],[iletil],[telefon1],[telefon2],[fax],[url],[firmamail],[yetkili],[yetkiligsm],[yetkilimail],[fat_baslik],[fat_adres],[fat_ilce],[fat_il],[vdaire],[vno],[tckimlik],[chresim],[prjkod],[prjtxt]) VALUES "
        ' The branch label text goes through the same *1 / Str / Trim conversion as the other
        ' numbers, so a blank or non-numeric label throws while the statement is being built,
        ' outside the Try.
        a2sql = "(" &
            "'" & sql_str(ch_grp_) & "'," &                                  'ch_grp
            "'" & sql_str(ch_snf_) & "'," &                                  'ch_snf
            "'" & sql_str(ch_kod_) & "'," &                                  'ch_kod
            "'" & sql_str(ch_ttskod_) & "'," &                               'ch_ttskod
            "'" & sql_str(ch_ad_) & "'," &                                   'ch_ad
            "'" & Date.Today.ToShortDateString & "'," &                      'aciklama
            "'" & sql_str(ozelkod1_) & "'," &                                'ozelkod1
            "'" & sql_str(ozelkod2_) & "'," &                                'ozelkod2
            Trim(Str(vfisvade_ * 1)) & "," &                                  'vfisvade
            Trim(Str(ftravade_ * 1)) & "," &                                  'ftravade
            Trim(Str(vfisiskyuz_ * 1)) & "," &                                'vfisiskyuz
            Trim(Str(ftraiskyuz_ * 1)) & "," &                                'ftraiskyuz
            "0," &                                                           'ceksenetLimit
            Trim(Str(vfislimit_ * 1)) & "," &                                 'vfislimit
            Trim(Str(chlimit_ * 1)) & "," &                                   'chlimit
            "'Standart'," &                                                  'hesaptakip
            "0,0,0," &                                                       'bakiyeceksenet,bakiyevrsfis,bakiyech
            "'" & sql_str(uet_stk_) & "'," &                                 'uet_stk
            "convert(datetime,'" & Date.Today.ToShortDateString & "',103) ," &   'ch_crt
            "convert(datetime,'" & Date.Today.ToShortDateString & "',103) ," &   'son_islemtar
            "'" & sql_str(MDI1.lb_kullanici.Text) & "'," &          'sahip
            Trim(Str(tkvfslmt_ * 1)) & ",0," &                                'tkvfslmt ,tkceksntlmt
            Trim(Str(tkchmlmt_ * 1)) & "," &                                  'tkchmlmt
            Trim(Str(uet_bft_ * 1)) & ",0," &                                 'uet_bft ,uet_bky
            "'" & sql_str(vadetur_) & "'," &                                 'vadetur
            "'" & sql_str(vadegun_) & "'," &                                 'vadegun
            "" & Isatici_ & "," &                                            'iznAlFat
            "1," &                                                           'iznSatFat
            "" & Iveresiye_ & "," &                                          'mrkVrs
            "1," &                                                           'mrkTHS
            "" & Iveresiye_ & "," &                                          'pvdVrs
            "1," &                                                           'pvdTHS
            "" & Isms_ & "," &                                               'smsVrs
            "" & Isms_ & "," &                                               'smsChb
            "" & Isms_ & "," &                                               'chVosSms
            "0," &                                                           'chThsSms
            "" & Iweb_ & "," &                                               'webAry
            "" & Isahiplik_ & ",0,0," &                                      'sahipLk,bky_alc,bky_brc
            Trim(Str(MDI1.lb_sube.Text * 1)) & "," &                                     'sbid
            "" & grpint_ & "," &                                              'grpint
            "" & snfint_ & "," &                                              'snfint
            "'" & sql_str(adres_) & "','" & sql_str(iletilce_) & "','" & sql_str(iletil_) & "','" & sql_str(tel1_) & "','" & sql_str(tel2_) & "','" & sql_str(fax_) & "','" & sql_str(web_) & "','" & sql_str(mail_) & "'," &
            "'" & sql_str(yetkili_) & "','" & sql_str(gsm_) & "','@'," &     'yetkili,yetkiliGsm,yetkiliMail
            "'" & sql_str(ch_ad_) & "','" & sql_str(adres_) & "','" & sql_str(iletilce_) & "','" & sql_str(iletil_) & "','" & sql_str(vdaire_) & "','" & sql_str(vno_) & "'," &
            "'" & sql_str(tckimlik_) & "','" & sql_str(chresim_) & "','" & sql_str(prjkod_) & "','0')"

        Try
            ' A new SqlCommand is created per call and kept in cmdR1, and conR stays open
            ' afterward for later statements. A failure is reported through xmesaj and leaves conR
            ' as it was.
            cmdR1 = New SqlCommand(a1sql & a2sql, conR)
            cmdR1.ExecuteNonQuery()
            int_chkkayit1 = 1
        Catch ex As Exception
            int_chkkayit1 = 0
            xmesaj("INS tbl_chmst", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a plate and driver row into tbl_chplaka on the database named by CONNSTR. The row
    ''' gets today as creation date, the current user as owner, Ialtcari as an integer flag and
    ''' sbidd_ as the branch id. int_chkkayit2 reports the outcome.
    ''' </summary>
    Public Sub save_chplaka(ByVal plk_id_ As String, ByVal ch_kod_ As String, ByVal ch_ad_ As String, ByVal ch_plaka_ As String, ByVal surucuad_ As String, ByVal suadres_ As String,
                            ByVal suilce_ As String, ByVal suil_ As String, ByVal suvd_ As String, ByVal suvn_ As String, ByVal sutc_ As String, ByVal suaciklama_ As String,
                            Ialtcari As Integer, ByVal sbidd_ As String, ByVal CONNSTR As String)

        ' ch_ad is limited to 50 characters here, before quoting, so the doubled quotes do not
        ' count toward the limit.
        If Len(ch_ad_) > 50 Then ch_ad_ = ch_ad_.Substring(0, 50)


        a1sql = "INSERT INTO [tbl_chplaka] ([plk_id],[ch_kod],[ch_ad],[ch_plaka],[surucuad],[suadres],[suilce],[suil],[suvd],[suvn],[sutc],[suaciklama],[plk_crt],[sahip],[altcari],[sbid]) VALUES "
        ' sbidd_ goes through the same numeric conversion as the other methods, so an empty or
        ' non-numeric value throws before the Try is reached.
        a2sql = "('" & sql_str(plk_id_) & "','" & sql_str(ch_kod_) & "','" & sql_str(ch_ad_) & "','" & sql_str(ch_plaka_) & "','" & sql_str(surucuad_) & "','" & sql_str(suadres_) & "'," &
            "'" & sql_str(suilce_) & "','" & sql_str(suil_) & "','" & sql_str(suvd_) & "','" & sql_str(suvn_) & "','" & sql_str(sutc_) & "','" & sql_str(suaciklama_) & "'," &
            "convert(datetime,'" & Date.Today.ToShortDateString & "',103) ,'" & sql_str(MDI1.lb_kullanici.Text) & "'," & Ialtcari & "," & Trim(Str(sbidd_ * 1)) & ")"
        Try

            ' As in save_chmstDVR, DBIE3 is reconfigured, opened, used once and closed. It is
            ' closed in the Catch as well, so its ConnectionString can be set on the next call.
            DBIE3.ConnectionString = CONNSTR

            cmdIE3.Connection = DBIE3
            DBIE3.Open()
            cmdIE3.CommandText = a1sql & a2sql
            cmdIE3.ExecuteNonQuery()
            DBIE3.Close()
            int_chkkayit2 = 1
        Catch ex As Exception
            int_chkkayit2 = 0
            xmesaj("INS tbl_chplaka", Err.Description, False)
            DBIE3.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Updates the driver details of the tbl_chplaka row that matches both ch_kod_ and plk_id_,
    ''' over the shared connection conR, which must already be open. The suaciklama column is set to
    ''' today's date followed by " B.Düzeltme"; ch_kod and plk_id appear only in the WHERE clause
    ''' and are never changed.
    ''' </summary>
    Public Sub edit_chplaka(ByVal plk_id_ As String, ByVal ch_kod_ As String, ByVal ch_ad_ As String, ByVal ch_plaka_ As String, ByVal surucuad_ As String, ByVal suadres_ As String,
                            ByVal suilce_ As String, ByVal suil_ As String, ByVal suvd_ As String, ByVal suvn_ As String, ByVal sutc_ As String, ByVal suaciklama_ As String,
                            Ialtcari As Integer)

        ' If no row matches both keys, the UPDATE affects nothing and raises no error, so
        ' int_chkkayit2 still becomes 1.
        a1sql = "UPDATE tbl_chplaka SET surucuad ='" & sql_str(surucuad_) & "',suadres='" & sql_str(suadres_) & "',suilce='" & sql_str(suilce_) & "',suil='" & sql_str(suil_) &
            "',suvd='" & sql_str(suvd_) & "',suvn='" & sql_str(suvn_) & "',sutc='" & sql_str(sutc_) & "',altcari =" & Ialtcari &
            ", suaciklama ='" & Date.Today.ToShortDateString & " B.Düzeltme' where ch_kod ='" & sql_str(ch_kod_) & "' and plk_id ='" & sql_str(plk_id_) & "'"

        Try
            cmdR1 = New SqlCommand(a1sql, conR)
            cmdR1.ExecuteNonQuery()
            int_chkkayit2 = 1
        Catch ex As Exception
            int_chkkayit2 = 0
            xmesaj("UPT tbl_chplaka", Err.Description, False)
        End Try


    End Sub
    ''' <summary>
    ''' Rewrites the tbl_pchmst row whose pch_kod equals pch_kod_, over conR, which must already be
    ''' open. Every listed column is overwritten, so callers must pass the current values of fields
    ''' they do not mean to change. The key appears only in the WHERE clause and cannot be changed
    ''' through this method.
    ''' </summary>
    Public Sub edit_PCHmst(pch_grp_ As String, pch_kod_ As String, pch_ad_ As String, pcplaka_ As String, aciklama_ As String, ozelkod1_ As String, ozelkod2_ As String,
                     adres_ As String, ilce_ As String, il_ As String, pcvd_ As String, pcvn_ As String, pcevtel_ As String, pcistel_ As String, pcfax_ As String,
                     pcgsm_ As String, pcemail_ As String, pcdtarih_ As String, pcdogyer_ As String, pcmeslek_ As String, Igrpint_ As Integer, karttipi_ As String,
                     kartdurum_ As String, kartno_ As String, asilkart_ As String, Iextra_ As Integer, prjkod_ As String)

        ' pcdtarih_ must be day/month/year text for convert style 103. An unreadable date makes
        ' SQL Server reject the whole UPDATE, which the Catch reports, setting int_pchkayit1 to 0.
        a1sql = "Update tbl_pchmst SET " &
            "pch_grp = '" & sql_str(pch_grp_) & "'," &
            "pch_ad ='" & sql_str(pch_ad_) & "' ," &
            "pcplaka ='" & sql_str(pcplaka_) & "'," &
            "aciklama ='" & sql_str(aciklama_) & "'," &
            "ozelkod1 ='" & sql_str(ozelkod1_) & "'," &
            "ozelkod2 ='" & sql_str(ozelkod2_) & "' ," &
            "pcadres ='" & sql_str(adres_) & "'," &
            "pcilce ='" & sql_str(ilce_) & "'," &
            "pcil ='" & sql_str(il_) & "'," &
            "pcvd ='" & sql_str(pcvd_) & "'," &
            "pcvn ='" & sql_str(pcvn_) & "'," &
            "pcevtel ='" & sql_str(pcevtel_) & "'," &
            " pcistel='" & sql_str(pcistel_) & "'," &
            "pcfax ='" & sql_str(pcfax_) & "'," &
            "pcgsm='" & sql_str(pcgsm_) & "'," &
            "pcemail ='" & sql_str(pcemail_) & "'," &
            "pcdtarih = convert(datetime,'" & sql_str(pcdtarih_) & "',103) ," &
            "pcdogyer ='" & sql_str(pcdogyer_) & "'," &
            "pcmeslek='" & sql_str(pcmeslek_) & "'," &
            "grpint=" & Igrpint_ & "," &
            "karttipi='" & sql_str(karttipi_) & "'," &
            "kartdurum ='" & sql_str(kartdurum_) & "'," &
            "kartno ='" & sql_str(kartno_) & "'," &
            "asilkart='" & sql_str(asilkart_) & "'," &
            "proinc =" & Iextra_ & "," &
            "prjkod='" & sql_str(prjkod_) & "'  " &
            "WHERE pch_kod ='" & sql_str(pch_kod_) & "'"


        Try
            ' This uses cmdR2 rather than cmdR1, so cmdR1 keeps the command from the last
            ' save_chmst, edit_chplaka or save_PCHmst call.
            cmdR2 = New SqlCommand(a1sql, conR)
            cmdR2.ExecuteNonQuery()
            int_pchkayit1 = 1
        Catch ex As Exception
            int_pchkayit1 = 0
            xmesaj("UPT tbl_pchmst", Err.Description, False)
        End Try
    End Sub
    ''' <summary>
    ''' Inserts a person row into tbl_pchmst on the database named by CONNSTR, using DBIE4. Besides
    ''' the caller's values it writes fixed ones: '-' for pcmedeni, a fixed image path, today for
    ''' both pch_crt and sonprkfat, the current user as sahip and 0 for prjtxt. pcpubakiye comes
    ''' from puani_, converted like the other numbers. int_prskayit1 reports the outcome.
    ''' </summary>
    Public Sub save_PCHmstDVR(pcm_id_ As String, pch_grp_ As String, pch_kod_ As String, pch_ad_ As String, pcplaka_ As String, aciklama_ As String, ozelkod1_ As String,
                              ozelkod2_ As String, adres_ As String, ilce_ As String, il_ As String, pcvd_ As String, pcvn_ As String, pcevtel_ As String, pcistel_ As String,
                              pcfax_ As String, pcgsm_ As String, pcemail_ As String, pcdtarih_ As String, pcdogyer_ As String, pcmeslek_ As String, Igrpint_ As Integer,
                              karttipi_ As String, kartdurum_ As String, kartno_ As String, asilkart_ As String, Iextra_ As Integer, prjkod_ As String, puani_ As String,
                              ByVal CONNSTR As String)


        a1sql = "INSERT INTO [tbl_pchmst] ([pcm_id],[pch_grp],[pch_kod],[pch_ad],[pcplaka],[aciklama],[ozelkod1],[ozelkod2],[pcadres],[pcilce],[pcil],[pcvd],[pcvn],[pcevtel],[pcistel],[pcfax],[pcgsm],[pcemail],[pcdtarih],[pcdogyer],[pcmedeni],[pcmeslek],[pcresimyol],[pcpubakiye],[pch_crt],[sahip],[sonprkfat],[grpint],[karttipi],[kartdurum],[kartno],[asilkart],[proinc],[prjkod],[prjtxt]) VALUES "
        ' The values follow the column order of a1sql exactly. The '-' fills pcmedeni, the literal
        ' path fills pcresimyol and the converted puani_ fills pcpubakiye, so moving any of them
        ' shifts every later column.
        a2sql = "(" &
            "'" & sql_str(pcm_id_) & "'," &
            "'" & sql_str(pch_grp_) & "'," &
            "'" & sql_str(pch_kod_) & "'," &                                    'pch_kod
            "'" & sql_str(pch_ad_) & "'," &                                     'pch_ad
            "'" & sql_str(pcplaka_) & "'," &
            "'" & sql_str(aciklama_) & "'," &
            "'" & sql_str(ozelkod1_) & "'," &
            "'" & sql_str(ozelkod2_) & "'," &
            "'" & sql_str(adres_) & "'," &                                      'adres
            "'" & sql_str(ilce_) & "'," &
            "'" & sql_str(il_) & "'," &
            "'" & sql_str(pcvd_) & "'," &
            "'" & sql_str(pcvn_) & "'," &
            "'" & sql_str(pcevtel_) & "'," &
            "'" & sql_str(pcistel_) & "'," &
            "'" & sql_str(pcfax_) & "'," &
            "'" & sql_str(pcgsm_) & "'," &
            "'" & sql_str(pcemail_) & "'," &
            "convert(datetime,'" & sql_str(pcdtarih_) & "',103)," &            'pcdtarih
            "'" & sql_str(pcdogyer_) & "'," &
            "'-','" & sql_str(pcmeslek_) & "'," &
            "'C:\Priretia\PTW8\Ryok.jpg'," & Trim(Str(puani_ * 1)) & "," &
                "convert(datetime,'" & Date.Today.ToShortDateString & "',103) ," &
            "'" & sql_str(MDI1.lb_kullanici.Text) & "'," &
            "convert(datetime,'" & Date.Today.ToShortDateString & "',103) ," &    'sonProkFat
            "" & Igrpint_ & "," &
            "'" & sql_str(karttipi_) & "','" & sql_str(kartdurum_) & "','" & sql_str(kartno_) & "','" & sql_str(asilkart_) & "'," &
            "" & Iextra_ & "," &
            "'" & sql_str(prjkod_) & "',0)"

        Try
            ' DBIE4 is set up, opened and closed on each call, like DBIE2 and DBIE3. The Close in
            ' the Catch keeps it closed, so its ConnectionString can be set on the next call.
            DBIE4.ConnectionString = CONNSTR

            cmdIE4.Connection = DBIE4
            DBIE4.Open()
            cmdIE4.CommandText = a1sql & a2sql
            cmdIE4.ExecuteNonQuery()
            DBIE4.Close()
            int_prskayit1 = 1
        Catch ex As Exception
            int_prskayit1 = 0
            xmesaj("INS tbl_pchmst", Err.Description, False)
            DBIE4.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Same INSERT as save_PCHmstDVR, but on the already open shared connection conR, and
    ''' pcpubakiye is always 0 instead of a caller value.
    ''' </summary>
    Public Sub save_PCHmst(pcm_id_ As String, pch_grp_ As String, pch_kod_ As String, pch_ad_ As String, pcplaka_ As String, aciklama_ As String, ozelkod1_ As String,
                              ozelkod2_ As String, adres_ As String, ilce_ As String, il_ As String, pcvd_ As String, pcvn_ As String, pcevtel_ As String, pcistel_ As String,
                              pcfax_ As String, pcgsm_ As String, pcemail_ As String, pcdtarih_ As String, pcdogyer_ As String, pcmeslek_ As String, Igrpint_ As Integer,
                              karttipi_ As String, kartdurum_ As String, kartno_ As String, asilkart_ As String, Iextra_ As Integer, prjkod_ As String)
        a1sql = "INSERT INTO [tbl_pchmst] ([pcm_id],[pch_grp],[pch_kod],[pch_ad],[pcplaka],[aciklama],[ozelkod1],[ozelkod2],[pcadres],[pcilce],[pcil],[pcvd],[pcvn],[pcevtel],[pcistel],[pcfax],[pcgsm],[pcemail],[pcdtarih],[pcdogyer],[pcmedeni],[pcmeslek],[pcresimyol],[pcpubakiye],[pch_crt],[sahip],[sonprkfat],[grpint],[karttipi],[kartdurum],[kartno],[asilkart],[proinc],[prjkod],[prjtxt]) VALUES "
        ' The values must stay in the column order of a1sql. Here the 0 after the image path fills
        ' pcpubakiye, and the last 0 fills prjtxt.
        a2sql = "(" &
            "'" & sql_str(pcm_id_) & "'," &
            "'" & sql_str(pch_grp_) & "'," &
            "'" & sql_str(pch_kod_) & "'," &                                    'pch_kod
            "'" & sql_str(pch_ad_) & "'," &                                     'pch_ad
            "'" & sql_str(pcplaka_) & "'," &
            "'" & sql_str(aciklama_) & "'," &
            "'" & sql_str(ozelkod1_) & "'," &
            "'" & sql_str(ozelkod2_) & "'," &
            "'" & sql_str(adres_) & "'," &                                      'adres
            "'" & sql_str(ilce_) & "'," &
            "'" & sql_str(il_) & "'," &
            "'" & sql_str(pcvd_) & "'," &
            "'" & sql_str(pcvn_) & "'," &
            "'" & sql_str(pcevtel_) & "'," &
            "'" & sql_str(pcistel_) & "'," &
            "'" & sql_str(pcfax_) & "'," &
            "'" & sql_str(pcgsm_) & "'," &
            "'" & sql_str(pcemail_) & "'," &
            "convert(datetime,'" & sql_str(pcdtarih_) & "',103) , " &          'pcdtarih
            "'" & sql_str(pcdogyer_) & "'," &
            "'-','" & sql_str(pcmeslek_) & "'," &
            "'C:\Priretia\PTW8\Ryok.jpg',0," &
            "convert(datetime,'" & Date.Today.ToShortDateString & "',103), " &
            "'" & sql_str(MDI1.lb_kullanici.Text) & "'," &
            "convert(datetime,'" & Date.Today.ToShortDateString & "',103), " &    'sonProkFat
            "" & Igrpint_ & "," &
            "'" & sql_str(karttipi_) & "','" & sql_str(kartdurum_) & "','" & sql_str(kartno_) & "','" & sql_str(asilkart_) & "'," &
            "" & Iextra_ & "," &
            "'" & sql_str(prjkod_) & "',0)"

        Try
            ' There is no Open or Close here, so conR stays open for the following statements. A
            ' failure only sets int_prskayit1 to 0 and shows the message through xmesaj.
            cmdR1 = New SqlCommand(a1sql & a2sql, conR)
            cmdR1.ExecuteNonQuery()
            int_prskayit1 = 1
        Catch ex As Exception
            int_prskayit1 = 0
            xmesaj("INS tbl_pchmst", Err.Description, False)
        End Try
    End Sub

End Module
