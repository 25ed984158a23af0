' Writes personnel master, bank account, POS criteria and card rows to SQL Server as single INSERT
' or UPDATE statements. Text fields are bound as parameters through sqlprm_ekle, while numeric
' fields are turned into SQL text with CDbl and Str. The DBIE/cmdIE-based methods (the DVR
' variants, save_bnkposkriter and save_voskart) set their own module connection from a passed
' connection string, open it and close it again; the other methods build a new command on the
' shared conR. Every save and edit method sets a public flag (int_prskayit1, int_bnkkayit1,
' int_bnkkayit2 or int_voskayit1) to 1 after ExecuteNonQuery returns, and to 0 when its Try
' catches an exception, passing the table tag and error text to xmesaj.
Partial Module Modgenel
    ''' <summary>
    ''' Result flag of edit_voskart and save_voskart: 1 after a completed statement, 0 after a
    ''' caught failure.
    ''' </summary>
    Public int_voskayit1 As Integer
    ''' <summary>
    ''' Result flag shared by the tbl_bnkhsp writers: edit_bnkmst, save_bnkmstDVR and save_bnkmst.
    ''' </summary>
    Public int_bnkkayit1 As Integer
    ''' <summary>
    ''' Result flag of save_bnkposkriter only, so a POS criteria insert does not overwrite the bank
    ''' account flag.
    ''' </summary>
    Public int_bnkkayit2 As Integer
    ''' <summary>
    ''' Each connection belongs to one method: DBIE5 to save_prsmstDVR, DBIE6 to save_bnkposkriter,
    ''' DBIE7 to save_bnkmstDVR, DBIE8 to save_voskart; its connection string is reassigned on every
    ''' call.
    ''' </summary>
    Private DBIE5, DBIE6, DBIE7, DBIE8 As SqlClient.SqlConnection
    ''' <summary>
    ''' Paired with the connections above and reused across calls, which is why each owning method
    ''' clears Parameters before binding.
    ''' </summary>
    Private cmdIE5, cmdIE6, cmdIE7, cmdIE8 As SqlClient.SqlCommand

    ''' <summary>
    ''' Binds a text value by name; a Nothing value is bound as an empty string instead of DBNull,
    ''' so text columns receive "" when the caller passes Nothing. AddWithValue infers a string
    ''' parameter type from the String argument.
    ''' </summary>
    Private Sub sqlprm_ekle(ByVal cmd As SqlClient.SqlCommand, ByVal ad As String, ByVal deger As String)
        cmd.Parameters.AddWithValue(ad, If(deger, ""))
    End Sub

    ''' <summary>
    ''' Updates the tbl_prsmst row whose prs_kod matches; prs_kod itself is only used as the key.
    ''' All numeric conversion happens inside the Try, so a non-numeric maasgunu_, netmaas_ or agi_
    ''' ends as flag 0 rather than an exception to the caller.
    ''' </summary>
    Public Sub edit_prsmst(ByVal prs_grp_ As String, ByVal prs_kod_ As String, ByVal prs_otokod_ As String, ByVal prs_ad_ As String, ByVal aciklama_ As String, ByVal ozelkod1_ As String, ByVal ozelkod2_ As String, ByVal adres_ As String, ByVal ilce_ As String, ByVal il_ As String, ByVal telefon_ As String, ByVal gsm_ As String, ByVal email_ As String, ByVal ptakiphesap_ As String, ByVal maasgunu_ As String, ByVal netmaas_ As String, ByVal sigortano_ As String, ByVal tckimlik_ As String, ByVal trhisbasi_ As String, ByVal trhissonu_ As String, ByVal durum_ As String, ByVal Imrkvrd As Integer, ByVal Ipvdizn_ As Integer, ByVal Imrkvrs As Integer, ByVal Iwebary As Integer, ByVal Ishplk As Integer, ByVal Igrpint_ As Integer, ByVal prjkod_ As String, ByVal agi_ As String)
        Try
            ' CDbl parses with the current culture while Str always writes a period and a leading
            ' space that Trim removes; under a comma-decimal culture "1250,5" becomes 1250.5 in
            ' the SQL. brsaly is agi_ and brdisc is netmaas_ minus agi_: netmaas "10000" with agi
            ' "1500" writes 1500 and 8500. pvrsye receives the same Imrkvrs value as mrkvrs. Style
            ' 103 in convert expects day/month/year text in the date parameters.
            cmdR2 = New SqlClient.SqlCommand("Update tbl_prsmst SET prs_grp = @prs_grp,prs_otokod =@prs_otokod ,prs_ad =@prs_ad,aciklama =@aciklama,ozelkod1 =@ozelkod1,ozelkod2 =@ozelkod2 ,adres =@adres,ilce =@ilce,il =@il,telefon =@telefon,gsm =@gsm,email =@email, maasgunu=" & Trim(Str(CDbl(maasgunu_) * 1)) & ",netmaas =" & Trim(Str(CDbl(netmaas_) * 1)) & ",sigortano=@sigortano, tckimlik =@tckimlik,trhisbasi = convert(datetime,@trhisbasi,103) , trhissonu = convert(datetime,@trhissonu,103) , durum=@durum,mrkvrd=" & Imrkvrd & ",pvdizn=" & Ipvdizn_ & ",mrkvrs =" & Imrkvrs & ",pvrsye =" & Imrkvrs & ",webary=" & Iwebary & ",shplk =" & Ishplk & ",grpint =" & Igrpint_ & ", brsaly=" & Trim(Str(CDbl(agi_) * 1)) & ",brdisc=" & Trim(Str(CDbl(netmaas_) * 1 - CDbl(agi_) * 1)) & ",prjkod=@prjkod  WHERE prs_kod =@prs_kod", conR)
            sqlprm_ekle(cmdR2, "@prs_grp", prs_grp_)
            sqlprm_ekle(cmdR2, "@prs_otokod", prs_otokod_)
            sqlprm_ekle(cmdR2, "@prs_ad", prs_ad_)
            sqlprm_ekle(cmdR2, "@aciklama", aciklama_)
            sqlprm_ekle(cmdR2, "@ozelkod1", ozelkod1_)
            sqlprm_ekle(cmdR2, "@ozelkod2", ozelkod2_)
            sqlprm_ekle(cmdR2, "@adres", adres_)
            sqlprm_ekle(cmdR2, "@ilce", ilce_)
            sqlprm_ekle(cmdR2, "@il", il_)
            sqlprm_ekle(cmdR2, "@telefon", telefon_)
            sqlprm_ekle(cmdR2, "@gsm", gsm_)
            sqlprm_ekle(cmdR2, "@email", email_)
            sqlprm_ekle(cmdR2, "@sigortano", sigortano_)
            sqlprm_ekle(cmdR2, "@tckimlik", tckimlik_)
            sqlprm_ekle(cmdR2, "@trhisbasi", trhisbasi_)
            sqlprm_ekle(cmdR2, "@trhissonu", trhissonu_)
            sqlprm_ekle(cmdR2, "@durum", durum_)
            sqlprm_ekle(cmdR2, "@prjkod", prjkod_)
            sqlprm_ekle(cmdR2, "@prs_kod", prs_kod_)
            ' An UPDATE matching no prs_kod raises no exception, so the flag still becomes 1 when
            ' zero rows changed.
            cmdR2.ExecuteNonQuery()
            int_prskayit1 = 1
        Catch ex As Exception
            int_prskayit1 = 0
            xmesaj("UPT tbl_prsmst", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a personnel row on a separate database given by CONNSTR; unlike save_prsmst, the
    ''' opening balance (prsbakiye_) and branch id (sbidd_) come from arguments instead of zero and
    ''' the main form's branch label.
    ''' </summary>
    Public Sub save_prsmstDVR(ByVal prs_grp_ As String, ByVal prs_kod_ As String, ByVal prs_otokod_ As String, ByVal prs_ad_ As String, ByVal aciklama_ As String, ByVal ozelkod1_ As String, ByVal ozelkod2_ As String, ByVal adres_ As String, ByVal ilce_ As String, ByVal il_ As String, ByVal telefon_ As String, ByVal gsm_ As String, ByVal email_ As String, ByVal ptakiphesap_ As String, ByVal maasgunu_ As String, ByVal netmaas_ As String, ByVal sigortano_ As String, ByVal tckimlik_ As String, ByVal trhisbasi_ As String, ByVal trhissonu_ As String, ByVal durum_ As String, ByVal Imrkvrd As Integer, ByVal Ipvdizn_ As Integer, ByVal Imrkvrs As Integer, ByVal Iwebary As Integer, ByVal Ishplk As Integer, ByVal Igrpint_ As Integer, ByVal prjkod_ As String, ByVal agi_ As String, ByVal prsbakiye_ As String, ByVal sbidd_ As String, ByVal CONNSTR As String)
        ' Column list and the value list in a2sql are matched by position, so any column added or
        ' moved here must be mirrored in a2sql in the same slot.
        a1sql = "INSERT INTO [tbl_prsmst] ([prs_grp],[prs_kod],[prs_otokod],[prs_ad],[aciklama],[ozelkod1],[ozelkod2],[adres],[ilce],[il],[telefon],[gsm],[email],[ptakiphesap],[ptakippirim],[primyzd],[avnmaasyzd],[ekmesaiucret],[maasgunu],[netmaas],[sigortano],[tckimlik],[trhisbasi],[trhissonu],[clsmesbas],[clsmesbit],[prsbakiye],[sonislemtar],[prs_crt],[sahip],[kulsenk],[mestur],[durum],[musteritemsil],[mrkvrd],[pvdizn],[mrkvrs],[pvrsye],[opvosisl],[webary],[avmasy],[shplk],[grpint],[sbid],[brsaly],[brdisc],[prjkod],[prjtxt]) VALUES "
        ' Built before the Try: an unparseable maasgunu_, netmaas_, prsbakiye_, sbidd_ or agi_
        ' throws to the caller, leaving int_prskayit1 at its previous value and the connection
        ' untouched. Today's date goes in through ToShortDateString, so the current culture's
        ' short date must be in day/month/year order to satisfy style 103; sonislemtar and prs_crt
        ' both get today.
        a2sql = "(@prs_grp,@prs_kod,@prs_otokod,@prs_ad,@aciklama,@ozelkod1,@ozelkod2,@adres,@ilce,@il,@telefon,@gsm,@email,@ptakiphesap,'PRMY -Pirim Uygulaması Yok',0,0,0," & Trim(Str(CDbl(maasgunu_) * 1)) & "," & Trim(Str(CDbl(netmaas_) * 1)) & ",@sigortano,@tckimlik, convert(datetime,@trhisbasi,103) , convert(datetime,@trhissonu,103) , 0,0," & Trim(Str(CDbl(prsbakiye_) * 1)) & ", convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip,'-',0,@durum,1," & Imrkvrd & "," & Ipvdizn_ & "," & Imrkvrs & "," & Imrkvrs & ",1," & Iwebary & ",1," & Ishplk & "," & Igrpint_ & "," & Trim(Str(CDbl(sbidd_) * 1)) & "," & Trim(Str(CDbl(agi_) * 1)) & "," & Trim(Str(CDbl(netmaas_) * 1 - CDbl(agi_) * 1)) & ",@prjkod,'0')"
        ' The row owner is taken from the user label on MDI1, so MDI1 must be loaded when this
        ' runs.
        Dim sahip_ As String = MDI1.lb_kullanici.Text
        Try
            ' ConnectionString can only be changed while the connection is closed, which is why
            ' both the success and failure paths close DBIE5.
            DBIE5.ConnectionString = CONNSTR
            cmdIE5.Connection = DBIE5
            DBIE5.Open()
            cmdIE5.CommandText = a1sql & a2sql
            ' Removes parameters left from the previous call; re-adding the same names on the
            ' reused cmdIE5 would otherwise duplicate them.
            cmdIE5.Parameters.Clear()
            sqlprm_ekle(cmdIE5, "@prs_grp", prs_grp_)
            sqlprm_ekle(cmdIE5, "@prs_kod", prs_kod_)
            sqlprm_ekle(cmdIE5, "@prs_otokod", prs_otokod_)
            sqlprm_ekle(cmdIE5, "@prs_ad", prs_ad_)
            sqlprm_ekle(cmdIE5, "@aciklama", aciklama_)
            sqlprm_ekle(cmdIE5, "@ozelkod1", ozelkod1_)
            sqlprm_ekle(cmdIE5, "@ozelkod2", ozelkod2_)
            sqlprm_ekle(cmdIE5, "@adres", adres_)
            sqlprm_ekle(cmdIE5, "@ilce", ilce_)
            sqlprm_ekle(cmdIE5, "@il", il_)
            sqlprm_ekle(cmdIE5, "@telefon", telefon_)
            sqlprm_ekle(cmdIE5, "@gsm", gsm_)
            sqlprm_ekle(cmdIE5, "@email", email_)
            sqlprm_ekle(cmdIE5, "@ptakiphesap", ptakiphesap_)
            sqlprm_ekle(cmdIE5, "@sigortano", sigortano_)
            sqlprm_ekle(cmdIE5, "@tckimlik", tckimlik_)
            sqlprm_ekle(cmdIE5, "@trhisbasi", trhisbasi_)
            sqlprm_ekle(cmdIE5, "@trhissonu", trhissonu_)
            sqlprm_ekle(cmdIE5, "@sahip", sahip_)
            sqlprm_ekle(cmdIE5, "@durum", durum_)
            sqlprm_ekle(cmdIE5, "@prjkod", prjkod_)
            cmdIE5.ExecuteNonQuery()
            DBIE5.Close()
            int_prskayit1 = 1
        Catch ex As Exception
            int_prskayit1 = 0
            xmesaj("INS tbl_prsmst", Err.Description, False)
            ' Closing here lets the next call reassign ConnectionString; Close on a connection
            ' that never opened does nothing.
            DBIE5.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a personnel row through the shared conR, which must already be open for
    ''' ExecuteNonQuery to run; prsbakiye is fixed at 0 and sbid is read from MDI1's branch label.
    ''' </summary>
    Public Sub save_prsmst(ByVal prs_grp_ As String, ByVal prs_kod_ As String, ByVal prs_otokod_ As String, ByVal prs_ad_ As String, ByVal aciklama_ As String, ByVal ozelkod1_ As String, ByVal ozelkod2_ As String, ByVal adres_ As String, ByVal ilce_ As String, ByVal il_ As String, ByVal telefon_ As String, ByVal gsm_ As String, ByVal email_ As String, ByVal ptakiphesap_ As String, ByVal maasgunu_ As String, ByVal netmaas_ As String, ByVal sigortano_ As String, ByVal tckimlik_ As String, ByVal trhisbasi_ As String, ByVal trhissonu_ As String, ByVal durum_ As String, ByVal Imrkvrd As Integer, ByVal Ipvdizn_ As Integer, ByVal Imrkvrs As Integer, ByVal Iwebary As Integer, ByVal Ishplk As Integer, ByVal Igrpint_ As Integer, ByVal prjkod_ As String, ByVal agi_ As String)

        a1sql = "INSERT INTO [tbl_prsmst] ([prs_grp],[prs_kod],[prs_otokod],[prs_ad],[aciklama],[ozelkod1],[ozelkod2],[adres],[ilce],[il],[telefon],[gsm],[email],[ptakiphesap],[ptakippirim],[primyzd],[avnmaasyzd],[ekmesaiucret],[maasgunu],[netmaas],[sigortano],[tckimlik],[trhisbasi],[trhissonu],[clsmesbas],[clsmesbit],[prsbakiye],[sonislemtar],[prs_crt],[sahip],[kulsenk],[mestur],[durum],[musteritemsil],[mrkvrd],[pvdizn],[mrkvrs],[pvrsye],[opvosisl],[webary],[avmasy],[shplk],[grpint],[sbid],[brsaly],[brdisc],[prjkod],[prjtxt]) VALUES "
        ' The branch label text must parse as a number, otherwise CDbl throws here, before the
        ' Try, and the caller receives the exception.
        a2sql = "(@prs_grp,@prs_kod,@prs_otokod,@prs_ad,@aciklama,@ozelkod1,@ozelkod2,@adres,@ilce,@il,@telefon,@gsm,@email,@ptakiphesap,'PRMY -Pirim Uygulaması Yok',0,0,0," & Trim(Str(CDbl(maasgunu_) * 1)) & "," & Trim(Str(CDbl(netmaas_) * 1)) & ",@sigortano,@tckimlik, convert(datetime,@trhisbasi,103) , convert(datetime,@trhissonu,103) , 0,0,0, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip,'-',0,@durum,1," & Imrkvrd & "," & Ipvdizn_ & "," & Imrkvrs & "," & Imrkvrs & ",1," & Iwebary & ",1," & Ishplk & "," & Igrpint_ & "," & Trim(Str(CDbl(MDI1.lb_sube.Text) * 1)) & "," & Trim(Str(CDbl(agi_) * 1)) & "," & Trim(Str(CDbl(netmaas_) * 1 - CDbl(agi_) * 1)) & ",@prjkod,'0')"
        Dim sahip_ As String = MDI1.lb_kullanici.Text
        Try
            ' A new command is made on every call, so no parameter clearing is needed, unlike the
            ' cmdIE-based methods.
            cmdR1 = New SqlClient.SqlCommand(a1sql & a2sql, conR)
            sqlprm_ekle(cmdR1, "@prs_grp", prs_grp_)
            sqlprm_ekle(cmdR1, "@prs_kod", prs_kod_)
            sqlprm_ekle(cmdR1, "@prs_otokod", prs_otokod_)
            sqlprm_ekle(cmdR1, "@prs_ad", prs_ad_)
            sqlprm_ekle(cmdR1, "@aciklama", aciklama_)
            sqlprm_ekle(cmdR1, "@ozelkod1", ozelkod1_)
            sqlprm_ekle(cmdR1, "@ozelkod2", ozelkod2_)
            sqlprm_ekle(cmdR1, "@adres", adres_)
            sqlprm_ekle(cmdR1, "@ilce", ilce_)
            sqlprm_ekle(cmdR1, "@il", il_)
            sqlprm_ekle(cmdR1, "@telefon", telefon_)
            sqlprm_ekle(cmdR1, "@gsm", gsm_)
            sqlprm_ekle(cmdR1, "@email", email_)
            sqlprm_ekle(cmdR1, "@ptakiphesap", ptakiphesap_)
            sqlprm_ekle(cmdR1, "@sigortano", sigortano_)
            sqlprm_ekle(cmdR1, "@tckimlik", tckimlik_)
            sqlprm_ekle(cmdR1, "@trhisbasi", trhisbasi_)
            sqlprm_ekle(cmdR1, "@trhissonu", trhissonu_)
            sqlprm_ekle(cmdR1, "@sahip", sahip_)
            sqlprm_ekle(cmdR1, "@durum", durum_)
            sqlprm_ekle(cmdR1, "@prjkod", prjkod_)
            cmdR1.ExecuteNonQuery()
            int_prskayit1 = 1
        Catch ex As Exception
            int_prskayit1 = 0
            xmesaj("INS tbl_prsmst", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one POS criteria row on the database named by CONNSTR; komis_ is written to both
    ''' satkom and muskom, so "2,5" under a comma-decimal culture stores 2.5 in each.
    ''' </summary>
    Public Sub save_bnkposkriter(ByVal krt_id_ As String, ByVal hspkod_ As String, ByVal kriter_ As String, ByVal vade_ As String, ByVal komis_ As String, ByVal sbidd_ As String, ByVal CONNSTR As String)
        ' krt_id is cut to its first 20 characters, so a 25-character id is stored as characters 1
        ' to 20; Len returns 0 for Nothing, so a missing id skips this and is bound as "".
        If Len(krt_id_) > 20 Then
            krt_id_ = krt_id_.Substring(0, 20)
        End If
        ' Built before the Try, so non-numeric vade_, komis_ or sbidd_ throws to the caller and
        ' int_bnkkayit2 is not set.
        a1sql = "INSERT INTO [tbl_bnkposdkrt] ([krt_id],[poskod],[kriter],[vade],[satkom],[muskom],[krt_crt],[sahip],[sbid]) VALUES (@krt_id,@poskod,@kriter," & Trim(Str(CDbl(vade_) * 1)) & "," & Trim(Str(CDbl(komis_) * 1)) & "," & Trim(Str(CDbl(komis_) * 1)) & ", convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip," & Trim(Str(CDbl(sbidd_) * 1)) & ")"
        Dim sahip_ As String = MDI1.lb_kullanici.Text
        Try
            DBIE6.ConnectionString = CONNSTR
            cmdIE6.Connection = DBIE6
            DBIE6.Open()
            cmdIE6.CommandText = a1sql
            ' Clears parameters left on the reused cmdIE6 from an earlier call.
            cmdIE6.Parameters.Clear()
            sqlprm_ekle(cmdIE6, "@krt_id", krt_id_)
            sqlprm_ekle(cmdIE6, "@poskod", hspkod_)
            sqlprm_ekle(cmdIE6, "@kriter", kriter_)
            sqlprm_ekle(cmdIE6, "@sahip", sahip_)
            cmdIE6.ExecuteNonQuery()
            DBIE6.Close()
            int_bnkkayit2 = 1
        Catch ex As Exception
            int_bnkkayit2 = 0
            xmesaj("INS tbl_bnkposdkrt", Err.Description, False)
            ' Closed on failure so the next call can set ConnectionString again.
            DBIE6.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Updates the tbl_bnkhsp row matched by hsp_kod; every value is a bound parameter, so no
    ''' conversion can fail before execution. kesideill_ is written to the kesideyer column.
    ''' </summary>
    Public Sub edit_bnkmst(ByVal bnk_grp_ As String, ByVal hsp_kod_ As String, ByVal hsp_no_ As String, ByVal hsp_ad_ As String, ByVal hesaptur_ As String, ByVal aciklama_ As String, ByVal hsp_ozel1_ As String, ByVal hsp_ozel2_ As String, ByVal subead_ As String, ByVal subetel1_ As String, ByVal kesideill_ As String, ByVal prjkod_ As String)
        Try
            cmdR2 = New SqlClient.SqlCommand("Update tbl_bnkhsp SET bnk_grp = @bnk_grp,hsp_no =@hsp_no ,hsp_ad =@hsp_ad,hesaptur =@hesaptur,aciklama =@aciklama,hsp_ozel1 =@hsp_ozel1 ,hsp_ozel2 =@hsp_ozel2,subead =@subead,subetel1 =@subetel1,kesideyer =@kesideyer,prjkod=@prjkod  WHERE hsp_kod =@hsp_kod", conR)
            sqlprm_ekle(cmdR2, "@bnk_grp", bnk_grp_)
            sqlprm_ekle(cmdR2, "@hsp_no", hsp_no_)
            sqlprm_ekle(cmdR2, "@hsp_ad", hsp_ad_)
            sqlprm_ekle(cmdR2, "@hesaptur", hesaptur_)
            sqlprm_ekle(cmdR2, "@aciklama", aciklama_)
            sqlprm_ekle(cmdR2, "@hsp_ozel1", hsp_ozel1_)
            sqlprm_ekle(cmdR2, "@hsp_ozel2", hsp_ozel2_)
            sqlprm_ekle(cmdR2, "@subead", subead_)
            sqlprm_ekle(cmdR2, "@subetel1", subetel1_)
            sqlprm_ekle(cmdR2, "@kesideyer", kesideill_)
            sqlprm_ekle(cmdR2, "@prjkod", prjkod_)
            sqlprm_ekle(cmdR2, "@hsp_kod", hsp_kod_)
            ' A key with no matching row still leaves int_bnkkayit1 at 1, since the update raises
            ' no error.
            cmdR2.ExecuteNonQuery()
            int_bnkkayit1 = 1
        Catch ex As Exception
            int_bnkkayit1 = 0
            xmesaj("UPT tbl_bnkhsp", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a bank account on the database named by CONNSTR with opening account and POS
    ''' balances and branch id taken from arguments; save_bnkmst writes zeros and the form's branch
    ''' instead.
    ''' </summary>
    Public Sub save_bnkmstDVR(ByVal bnk_grp_ As String, ByVal hsp_kod_ As String, ByVal hsp_no_ As String, ByVal hsp_ad_ As String, ByVal hesaptur_ As String, ByVal aciklama_ As String, ByVal hsp_ozel1_ As String, ByVal hsp_ozel2_ As String, ByVal subead_ As String, ByVal subetel1_ As String, ByVal kesideill_ As String, ByVal prjkod_ As String, ByVal hspbakiye_ As String, ByVal posbakiye_ As String, ByVal sbidd_ As String, ByVal CONNSTR As String)
        a1sql = "INSERT INTO [tbl_bnkhsp] ([bnk_grp],[hsp_kod],[hsp_no],[hsp_ad],[hesaptur],[aciklama],[hsp_ozel1],[hsp_ozel2],[subead],[subetel1],[subedahili1],[subetel2],[subedahili2],[subeaciklama],[dovizad],[hsp_bakiye],[sonislemtar],[hsp_crt],[sahip],[kesideyer],[eftizin],[vrmizin],[posizin],[ksatrn],[cektks],[ftrcek],[webary],[shplik],[sbid],[pos_bakiye],[prjkod],[prjtxt]) VALUES "
        ' Currency is fixed to 'TL' and the seven permission columns after kesideyer get 1 while
        ' shplik gets 0. hspbakiye_ "500" and posbakiye_ "0" write hsp_bakiye 500 and pos_bakiye
        ' 0; any of these three numeric strings failing CDbl throws before the Try.
        a2sql = "(@bnk_grp,@hsp_kod,@hsp_no,@hsp_ad,@hesaptur,@aciklama,@hsp_ozel1,@hsp_ozel2,@subead,@subetel1,'0','0','0','-','TL'," & Trim(Str(CDbl(hspbakiye_) * 1)) & ", convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip,@kesideyer,1,1,1,1,1,1,1,0," & Trim(Str(CDbl(sbidd_) * 1)) & "," & Trim(Str(CDbl(posbakiye_) * 1)) & ",@prjkod,'0')"
        Dim sahip_ As String = MDI1.lb_kullanici.Text
        Try
            DBIE7.ConnectionString = CONNSTR
            cmdIE7.Connection = DBIE7
            DBIE7.Open()
            cmdIE7.CommandText = a1sql & a2sql
            ' The reused cmdIE7 must lose the previous call's parameters before rebinding.
            cmdIE7.Parameters.Clear()
            sqlprm_ekle(cmdIE7, "@bnk_grp", bnk_grp_)
            sqlprm_ekle(cmdIE7, "@hsp_kod", hsp_kod_)
            sqlprm_ekle(cmdIE7, "@hsp_no", hsp_no_)
            sqlprm_ekle(cmdIE7, "@hsp_ad", hsp_ad_)
            sqlprm_ekle(cmdIE7, "@hesaptur", hesaptur_)
            sqlprm_ekle(cmdIE7, "@aciklama", aciklama_)
            sqlprm_ekle(cmdIE7, "@hsp_ozel1", hsp_ozel1_)
            sqlprm_ekle(cmdIE7, "@hsp_ozel2", hsp_ozel2_)
            sqlprm_ekle(cmdIE7, "@subead", subead_)
            sqlprm_ekle(cmdIE7, "@subetel1", subetel1_)
            sqlprm_ekle(cmdIE7, "@sahip", sahip_)
            sqlprm_ekle(cmdIE7, "@kesideyer", kesideill_)
            sqlprm_ekle(cmdIE7, "@prjkod", prjkod_)
            cmdIE7.ExecuteNonQuery()
            DBIE7.Close()
            int_bnkkayit1 = 1
        Catch ex As Exception
            int_bnkkayit1 = 0
            xmesaj("INS tbl_bnkhsp", Err.Description, False)
            ' Closing on failure keeps DBIE7 ready for the next ConnectionString assignment.
            DBIE7.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a bank account through the shared conR with both balances 0 and sbid from MDI1's
    ''' branch label, which must parse as a number before the Try is reached.
    ''' </summary>
    Public Sub save_bnkmst(ByVal bnk_grp_ As String, ByVal hsp_kod_ As String, ByVal hsp_no_ As String, ByVal hsp_ad_ As String, ByVal hesaptur_ As String, ByVal aciklama_ As String, ByVal hsp_ozel1_ As String, ByVal hsp_ozel2_ As String, ByVal subead_ As String, ByVal subetel1_ As String, ByVal kesideill_ As String, ByVal prjkod_ As String)
        a1sql = "INSERT INTO [tbl_bnkhsp] ([bnk_grp],[hsp_kod],[hsp_no],[hsp_ad],[hesaptur],[aciklama],[hsp_ozel1],[hsp_ozel2],[subead],[subetel1],[subedahili1],[subetel2],[subedahili2],[subeaciklama],[dovizad],[hsp_bakiye],[sonislemtar],[hsp_crt],[sahip],[kesideyer],[eftizin],[vrmizin],[posizin],[ksatrn],[cektks],[ftrcek],[webary],[shplik],[sbid],[pos_bakiye],[prjkod],[prjtxt]) VALUES "
        a2sql = "(@bnk_grp,@hsp_kod,@hsp_no,@hsp_ad,@hesaptur,@aciklama,@hsp_ozel1,@hsp_ozel2,@subead,@subetel1,'0','0','0','-','TL',0, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) ,  convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip,@kesideyer,1,1,1,1,1,1,1,0," & Trim(Str(CDbl(MDI1.lb_sube.Text) * 1)) & ",0,@prjkod,'0')"
        Dim sahip_ As String = MDI1.lb_kullanici.Text

        Try
            ' New command per call on conR, which must already be open.
            cmdR1 = New SqlClient.SqlCommand(a1sql & a2sql, conR)
            sqlprm_ekle(cmdR1, "@bnk_grp", bnk_grp_)
            sqlprm_ekle(cmdR1, "@hsp_kod", hsp_kod_)
            sqlprm_ekle(cmdR1, "@hsp_no", hsp_no_)
            sqlprm_ekle(cmdR1, "@hsp_ad", hsp_ad_)
            sqlprm_ekle(cmdR1, "@hesaptur", hesaptur_)
            sqlprm_ekle(cmdR1, "@aciklama", aciklama_)
            sqlprm_ekle(cmdR1, "@hsp_ozel1", hsp_ozel1_)
            sqlprm_ekle(cmdR1, "@hsp_ozel2", hsp_ozel2_)
            sqlprm_ekle(cmdR1, "@subead", subead_)
            sqlprm_ekle(cmdR1, "@subetel1", subetel1_)
            sqlprm_ekle(cmdR1, "@sahip", sahip_)
            sqlprm_ekle(cmdR1, "@kesideyer", kesideill_)
            sqlprm_ekle(cmdR1, "@prjkod", prjkod_)
            cmdR1.ExecuteNonQuery()
            int_bnkkayit1 = 1
        Catch ex As Exception
            int_bnkkayit1 = 0
            xmesaj("INS tbl_bnkhsp", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Updates the tbl_voskart row matched by kartno; kartlimit_ is converted inside the Try, so a
    ''' non-numeric limit ends as flag 0 rather than an exception.
    ''' </summary>
    Public Sub edit_voskart(ByVal ch_kod_ As String, ByVal ch_ad_ As String, ByVal aktplaka_ As String, ByVal kullanici_ As String, ByVal aciklama_ As String, ByVal kulsifre_ As String, ByVal resimyol_ As String, ByVal kartno_ As String, ByVal kartlimit_ As String, ByVal kmtakip_ As String, ByVal krtdurum_ As String, ByVal ozelkod1_ As String)
        Try
            cmdR2 = New SqlClient.SqlCommand("Update tbl_voskart SET ch_kod = @ch_kod,ch_ad =@ch_ad,aktplaka =@aktplaka,kullanici =@kullanici,aciklama =@aciklama,kulsifre =@kulsifre,resimyol =@resimyol,kartlimit =" & Trim(Str(CDbl(kartlimit_) * 1)) & ",kmtakip=@kmtakip,krtdurum=@krtdurum,ozelkod1 =@ozelkod1  WHERE kartno =@kartno", conR)
            sqlprm_ekle(cmdR2, "@ch_kod", ch_kod_)
            sqlprm_ekle(cmdR2, "@ch_ad", ch_ad_)
            sqlprm_ekle(cmdR2, "@aktplaka", aktplaka_)
            sqlprm_ekle(cmdR2, "@kullanici", kullanici_)
            sqlprm_ekle(cmdR2, "@aciklama", aciklama_)
            sqlprm_ekle(cmdR2, "@kulsifre", kulsifre_)
            sqlprm_ekle(cmdR2, "@resimyol", resimyol_)
            sqlprm_ekle(cmdR2, "@kmtakip", kmtakip_)
            sqlprm_ekle(cmdR2, "@krtdurum", krtdurum_)
            sqlprm_ekle(cmdR2, "@ozelkod1", ozelkod1_)
            sqlprm_ekle(cmdR2, "@kartno", kartno_)
            ' No matching kartno still results in flag 1.
            cmdR2.ExecuteNonQuery()
            int_voskayit1 = 1
        Catch ex As Exception
            int_voskayit1 = 0
            xmesaj("UPT tbl_voskart", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a card row on the database named by CONNSTR after truncating several text values to
    ''' fixed lengths; prsonelad and persokod get '-', gunlimit, terminal, ozelkod2 and krtbakiye
    ''' get 0.
    ''' </summary>
    Public Sub save_voskart(ByVal vosk_id_ As String, ByVal ch_kod_ As String, ByVal ch_ad_ As String, ByVal aktplaka_ As String, ByVal kullanici_ As String, ByVal aciklama_ As String, ByVal kulsifre_ As String, ByVal resimyol_ As String, ByVal kartno_ As String, ByVal kartlimit_ As String, ByVal kmtakip_ As String, ByVal krtdurum_ As String, ByVal ozelkod1_ As String, ByVal sube_ As String, ByVal CONNSTR As String)

        ' ch_ad_ keeps its first 180 characters; a 200-character name loses the last 20.
        If Len(ch_ad_) > 180 Then
            ch_ad_ = ch_ad_.Substring(0, 180)
        End If

        ' aktplaka_ is limited to 40 characters.
        If Len(aktplaka_) > 40 Then
            aktplaka_ = aktplaka_.Substring(0, 40)
        End If

        ' aciklama_ is limited to 50 characters.
        If Len(aciklama_) > 50 Then
            aciklama_ = aciklama_.Substring(0, 50)
        End If

        ' resimyol_ is limited to 200 characters.
        If Len(resimyol_) > 200 Then
            resimyol_ = resimyol_.Substring(0, 200)
        End If

        ' kartno_ keeps its first 16 characters, so a 19-character number is stored without its
        ' last 3; the stored value is what edit_voskart must later match on.
        If Len(kartno_) > 16 Then
            kartno_ = kartno_.Substring(0, 16)
        End If

        a1sql = "INSERT INTO [tbl_voskart] ([vosk_id],[ch_kod],[ch_ad],[aktplaka],[kullanici],[aciklama],[kulsifre],[resimyol],[prsonelad],[persokod],[kartno],[kartlimit],[gunlimit],[sonkullanim],[kmtakip],[krtdurum],[terminal],[ozelkod1],[ozelkod2],[krtbakiye],[vos_crt],[sahip],[sonislemtar],[sbid]) VALUES "
        ' sonkullanim, vos_crt and sonislemtar all receive today's date through the culture's
        ' short date string and style 103; sube_ must parse with CDbl, or the exception leaves
        ' this method before the Try.
        a2sql = "(@vosk_id,@ch_kod,@ch_ad,@aktplaka,@kullanici,@aciklama,@kulsifre,@resimyol,'-','-',@kartno," & Trim(Str(CDbl(kartlimit_) * 1)) & ",0, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @kmtakip,@krtdurum,0,@ozelkod1,0,0, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , " & Trim(Str(CDbl(sube_) * 1)) & ")"
        Dim sahip_ As String = MDI1.lb_kullanici.Text
        Try
            DBIE8.ConnectionString = CONNSTR
            cmdIE8.Connection = DBIE8
            DBIE8.Open()
            cmdIE8.CommandText = a1sql & a2sql
            ' The reused cmdIE8 is cleared so parameter names from the last card insert are not
            ' duplicated.
            cmdIE8.Parameters.Clear()
            sqlprm_ekle(cmdIE8, "@vosk_id", vosk_id_)
            sqlprm_ekle(cmdIE8, "@ch_kod", ch_kod_)
            sqlprm_ekle(cmdIE8, "@ch_ad", ch_ad_)
            sqlprm_ekle(cmdIE8, "@aktplaka", aktplaka_)
            sqlprm_ekle(cmdIE8, "@kullanici", kullanici_)
            sqlprm_ekle(cmdIE8, "@aciklama", aciklama_)
            sqlprm_ekle(cmdIE8, "@kulsifre", kulsifre_)
            sqlprm_ekle(cmdIE8, "@resimyol", resimyol_)
            sqlprm_ekle(cmdIE8, "@kartno", kartno_)
            sqlprm_ekle(cmdIE8, "@kmtakip", kmtakip_)
            sqlprm_ekle(cmdIE8, "@krtdurum", krtdurum_)
            sqlprm_ekle(cmdIE8, "@ozelkod1", ozelkod1_)
            sqlprm_ekle(cmdIE8, "@sahip", sahip_)
            cmdIE8.ExecuteNonQuery()
            DBIE8.Close()
            int_voskayit1 = 1
        Catch ex As Exception
            int_voskayit1 = 0
            xmesaj("INS tbl_voskart", Err.Description, False)
            ' Closed on failure so DBIE8 can take a new connection string on the next call.
            DBIE8.Close()
        End Try
    End Sub

End Module
