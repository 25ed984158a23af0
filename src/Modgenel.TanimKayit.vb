' Inserts and updates rows in several SQL Server tables. Text values are bound through prm_ekle as
' parameters, while numeric values and today's date are written straight into the SQL text.
' Methods that take CONNSTR each open their own numbered DBIA/cmdIA pair and close it on both
' success and failure. The other methods build a fresh command on the shared conR, which must
' already be open. Most methods report their outcome by setting a shared status integer to 1 or 0,
' and errors raised inside each Try are passed to xmesaj instead of being rethrown.
Imports System.Data.SqlClient

Partial Module Modgenel
    ''' <summary>
    ''' lenotobas and yazisonlx hold intermediate values of save_otokod: the prefix length as a
    ''' string, and the remaining tail of the code.
    ''' </summary>
    Dim lenotobas As String
    Dim yazisonlx As String
    ''' <summary>
    ''' Holds the result of the last ver_ogunkumesaj lookup made by save_usemsg; its length decides
    ''' between update and insert.
    ''' </summary>
    Public kk As String
    ''' <summary>
    ''' Status flags are 1 after a successful insert and 0 after a failed one. int_emtkayit1 is set
    ''' by save_emtgrp, and int_ksakayit1 by both save_ksatan and save_dvztanim, so a caller must
    ''' read it right after its own call.
    ''' </summary>
    Public int_emtkayit1 As Integer
    Public int_ksakayit1 As Integer
    ''' <summary>
    ''' Each CONNSTR-taking method has its own connection: DBIA3 save_vosterm, DBIA4 save_ksatan,
    ''' DBIA5 save_adatanim, DBIA6 save_bnkgrp, DBIA7 save_emtgrp, DBIA8 save_chsnf, DBIA9
    ''' save_chgrp. Every call reassigns ConnectionString, which SqlConnection accepts only while
    ''' closed, so every path through these methods ends with Close.
    ''' </summary>
    Private DBIA3 As SqlConnection
    Private DBIA4 As SqlConnection
    Private DBIA5 As SqlConnection
    Private DBIA6 As SqlConnection
    Private DBIA7 As SqlConnection
    Private DBIA8 As SqlConnection
    Private DBIA9 As SqlConnection
    ''' <summary>
    ''' Commands are paired with DBIA3..DBIA9 by number and reused between calls, so each method
    ''' clears their parameter collection before adding new ones.
    ''' </summary>
    Private cmdIA3 As SqlCommand
    Private cmdIA4 As SqlCommand
    Private cmdIA5 As SqlCommand
    Private cmdIA6 As SqlCommand
    Private cmdIA7 As SqlCommand
    Private cmdIA8 As SqlCommand
    Private cmdIA9 As SqlCommand

    ''' <summary>
    ''' Adds a named parameter, sending a Nothing argument as an empty string rather than as a
    ''' parameter with no value.
    ''' </summary>
    Private Sub prm_ekle(ByVal cmd_ As SqlCommand, ByVal ad_ As String, ByVal deger_ As String)
        cmd_.Parameters.AddWithValue(ad_, If(deger_, ""))
    End Sub

    Sub save_vosterm(ByVal trmad_ As String, ByVal trmsub_ As String, ByVal trmtip_ As String, ByVal server_ As String, ByVal katalog_ As String, ByVal srvkulad_ As String, ByVal srvkulsifre_ As String, ByVal onchkod_ As String, ByVal onkrtno_ As String, ByVal trmno_ As String, CONNSTR As String)
        ' Numbers are inlined as Trim(Str(CDbl(x)*1)). CDbl parses with the current culture, Str
        ' always writes a period decimal separator plus a leading space for non-negative values,
        ' and Trim drops that space, so "12,5" under a comma-decimal culture becomes 12.5 in the
        ' SQL. The date literal is read with style 103 (dd/mm/yyyy), so it relies on the current
        ' short-date order being day/month/year. Because the string is built before Try, a
        ' non-numeric trmno_ throws to the caller without setting int_akrkayit1.
        a1sql = "INSERT INTO [tbl_vosterm] ([trmad],[trmsub],[trmtip],[server],[katalog],[srvkulad],[srvkulsifre],[onchkod],[onkrtno],[sectype],[olusum],[trmno]) VALUES (@trmad,@trmsub,@trmtip,@server,@katalog,@srvkulad,@srvkulsifre,@onchkod,@onkrtno,1, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , " & Trim(Str(CDbl(trmno_) * 1)) & ")"
        Try
            DBIA3.ConnectionString = CONNSTR
            cmdIA3.Connection = DBIA3
            DBIA3.Open()
            cmdIA3.CommandText = a1sql
            ' Clearing is required because cmdIA3 still holds the previous call's parameters, and
            ' adding @trmad again would duplicate the name.
            cmdIA3.Parameters.Clear()
            prm_ekle(cmdIA3, "@trmad", trmad_)
            prm_ekle(cmdIA3, "@trmsub", trmsub_)
            prm_ekle(cmdIA3, "@trmtip", trmtip_)
            prm_ekle(cmdIA3, "@server", server_)
            prm_ekle(cmdIA3, "@katalog", katalog_)
            prm_ekle(cmdIA3, "@srvkulad", srvkulad_)
            prm_ekle(cmdIA3, "@srvkulsifre", srvkulsifre_)
            prm_ekle(cmdIA3, "@onchkod", onchkod_)
            prm_ekle(cmdIA3, "@onkrtno", onkrtno_)
            cmdIA3.ExecuteNonQuery()
            DBIA3.Close()
            ' int_akrkayit1 is shared with save_adatanim.
            int_akrkayit1 = 1
        Catch ex As Exception
            int_akrkayit1 = 0
            xmesaj("INS tbl_vosterm", Err.Description, False)
            ' Closing in the failure path keeps DBIA3 closed so the next call can assign
            ' ConnectionString. Close on an already closed connection, as when Open failed, does
            ' nothing.
            DBIA3.Close()
        End Try
    End Sub
    Sub save_kampanyaDET(ByVal prm_no_ As String, ByVal stk_kod_ As String, ByVal stk_ad_ As String, ByVal nakityzd_ As String, ByVal krediyzd_ As String, ByVal vereyzd_ As String, ByVal ozelurun_ As String)
        ' det_id is always the literal '0', and the three percentages are inlined as numbers. This
        ' method runs on conR, which must be open, and sets no status flag, so a failure is
        ' visible only through xmesaj.
        a1sql = "INSERT INTO [tbl_prmdet] ([det_id],[prm_no],[stk_kod],[stk_ad],[nakityzd],[krediyzd],[vereyzd],[ozelurun]) VALUES ('0',@prm_no,@stk_kod,@stk_ad," & Trim(Str(CDbl(nakityzd_) * 1)) & "," & Trim(Str(CDbl(krediyzd_) * 1)) & "," & Trim(Str(CDbl(vereyzd_) * 1)) & ",@ozelurun)"
        Try
            cmdR2 = New SqlCommand(a1sql, conR)
            prm_ekle(cmdR2, "@prm_no", prm_no_)
            prm_ekle(cmdR2, "@stk_kod", stk_kod_)
            prm_ekle(cmdR2, "@stk_ad", stk_ad_)
            prm_ekle(cmdR2, "@ozelurun", ozelurun_)
            cmdR2.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("INS tbl_prmdet", Err.Description, False)
        End Try

    End Sub
    Sub save_ksatan(ByVal ksa_id_ As String, ByVal ksa_kod_ As String, ByVal doviz_ As String, ByVal makbuz_ As String, ByVal mrkkasa_ As String, ByVal vrdkasa_ As String, CONNSTR As String)
        ' makbuz_ fills both girismkb and cikismkb, and aciklama receives today's date as text.
        ' ksa_bakiye starts at 0, and the permission columns are fixed at 'E'.
        a1sql = "INSERT INTO [tbl_ksatan] ([ksa_id],[ksa_kod],[aciklama],[ksa_bakiye],[ksa_crt],[sahip],[merkez],[doviz],[chislemizn],[ksislemizn],[dvzkurizn],[cektahsil],[cekodeme],[markasa],[vrdkasa],[girismkb],[cikismkb]) VALUES (@ksa_id,@ksa_kod,'" & System.DateTime.Today.ToShortDateString & "',0, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip,'E',@doviz,'E','E','E','E','E',@markasa,@vrdkasa," & Trim(Str(CDbl(makbuz_) * 1)) & "," & Trim(Str(CDbl(makbuz_) * 1)) & ")"
        Try
            DBIA4.ConnectionString = CONNSTR
            cmdIA4.Connection = DBIA4
            DBIA4.Open()
            cmdIA4.CommandText = a1sql
            cmdIA4.Parameters.Clear()
            prm_ekle(cmdIA4, "@ksa_id", ksa_id_)
            prm_ekle(cmdIA4, "@ksa_kod", ksa_kod_)
            ' The sahip value is the text of MDI1.lb_kullanici at the moment of the call.
            prm_ekle(cmdIA4, "@sahip", MDI1.lb_kullanici.Text)
            prm_ekle(cmdIA4, "@doviz", doviz_)
            prm_ekle(cmdIA4, "@markasa", mrkkasa_)
            prm_ekle(cmdIA4, "@vrdkasa", vrdkasa_)
            cmdIA4.ExecuteNonQuery()
            DBIA4.Close()
            ' int_ksakayit1 is also set by save_dvztanim.
            int_ksakayit1 = 1
        Catch ex As Exception

            int_ksakayit1 = 0
            xmesaj("INS tbl_ksatan", Err.Description, False)
            DBIA4.Close()
        End Try
    End Sub
    Sub save_adatanim(ByVal ada_ As String, ByVal isk_ As String, CONNSTR As String)
        ' isk_ is the only numeric input, while adatur is fixed text and uyesayi starts at 0. A
        ' non-numeric isk_ throws here, before the Try.
        a2sql = "INSERT INTO [tbl_vrdada] ([ada_t],[aciklama],[adatur],[iskonto],[uyesayi],[ada_crt],[sahip]) VALUES  (@ada_t,'" & System.DateTime.Today.ToShortDateString & "','Standart Ada'," & Trim(Str(CDbl(isk_) * 1)) & ",0, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip)"
        Try
            DBIA5.ConnectionString = CONNSTR
            cmdIA5.Connection = DBIA5
            DBIA5.Open()
            cmdIA5.CommandText = a2sql
            cmdIA5.Parameters.Clear()
            prm_ekle(cmdIA5, "@ada_t", ada_)
            prm_ekle(cmdIA5, "@sahip", MDI1.lb_kullanici.Text)
            cmdIA5.ExecuteNonQuery()
            DBIA5.Close()
            ' Shares int_akrkayit1 with save_vosterm.
            int_akrkayit1 = 1
        Catch ex As Exception
            int_akrkayit1 = 0
            xmesaj("INS tbl_vrdada", Err.Description, False)
            DBIA5.Close()
        End Try
    End Sub
    Sub save_otokod(ByVal bolum_ As String, ByVal kod_ As String)
        ' Measures the trimmed prefix returned by get_otokodbas for this bolum_, and the
        ' characters of kod_ after it become the counter. Example: prefix "AB" and kod_ "AB0042"
        ' give lenotobas "2" and Right(kod_, 4) = "0042", so kodakt is set to 42.
        lenotobas = CStr(Len(Trim(get_otokodbas(bolum_))))
        ' If kod_ is shorter than the prefix, Right receives a negative length and raises an
        ' error. This happens outside the Try, so the error reaches the caller.
        yazisonlx = Microsoft.VisualBasic.Right(kod_, CInt(Len(kod_) - CDbl(lenotobas)))
        Try
            ' Matches the row on the text of MDI1.Labelgrup and on bolum_. An UPDATE with no
            ' matching row changes nothing.
            a1sql = "UPDATE tbl_kulauto SET kodakt =" & Trim(Str(CDbl(yazisonlx) * 1)) & " where kul_ad =@kul_ad and kodtip =@kodtip"
            cmdR1 = New SqlCommand(a1sql, conR)
            prm_ekle(cmdR1, "@kul_ad", MDI1.Labelgrup.Text)
            prm_ekle(cmdR1, "@kodtip", bolum_)
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("UPT tbl_kulauto", Err.Description, False)
        End Try
    End Sub
    Sub save_bnkgrp(ByVal grp_id_ As String, ByVal bnk_grp_ As String, ByVal dvz_ As String, CONNSTR As String, ByVal sbidd_ As String)
        ' maxuye is fixed at 100, uyes at 0, and hesaptur at 'Pos Hesabı', while sbidd_ is inlined
        ' as a number. The outcome goes to int_bnkkayit1.
        a2sql = "INSERT INTO [tbl_bnkgrp] ([bnkgrp_id],[bnk_grp],[maxuye],[aciklama],[dovizad],[hesaptur],[uyes],[grp_crt],[sahip],[sbid]) VALUES  (@bnkgrp_id,@bnk_grp,100,'" & System.DateTime.Today.ToShortDateString & "',@dovizad,'Pos Hesabı',0, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip," & Trim(Str(CDbl(sbidd_) * 1)) & ")"
        Try
            DBIA6.ConnectionString = CONNSTR
            cmdIA6.Connection = DBIA6
            DBIA6.Open()
            cmdIA6.CommandText = a2sql
            cmdIA6.Parameters.Clear()
            prm_ekle(cmdIA6, "@bnkgrp_id", grp_id_)
            prm_ekle(cmdIA6, "@bnk_grp", bnk_grp_)
            prm_ekle(cmdIA6, "@dovizad", dvz_)
            prm_ekle(cmdIA6, "@sahip", MDI1.lb_kullanici.Text)
            cmdIA6.ExecuteNonQuery()
            DBIA6.Close()
            int_bnkkayit1 = 1
        Catch ex As Exception
            int_bnkkayit1 = 0
            xmesaj("INS tbl_bnkgrp", Err.Description, False)
            DBIA6.Close()
        End Try
    End Sub
    Public Sub save_chnot(ByVal ch_kod_ As String, ByVal ch_not_ As String, ByVal mesajvarmi_ As Boolean)
        ' Notes longer than 250 characters are cut to their first 250.
        If Len(ch_not_) > 250 Then ch_not_ = ch_not_.Substring(0, 250)
        ' delete_chnot runs for the same code before the insert, and DoEvents lets the UI process
        ' pending messages between the two steps.
        delete_chnot(ch_kod_)
        System.Windows.Forms.Application.DoEvents()
        a1sql = "INSERT INTO [tbl_chnotx] ([ch_kod],[ch_not],[notdate],[notuser]) VALUES (@ch_kod,@ch_not, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @notuser)"
        Try
            cmdR1 = New SqlCommand(a1sql, conR)
            prm_ekle(cmdR1, "@ch_kod", ch_kod_)
            prm_ekle(cmdR1, "@ch_not", ch_not_)
            prm_ekle(cmdR1, "@notuser", MDI1.lb_kullanici.Text)

            cmdR1.ExecuteNonQuery()
            int_chkkayit2 = 1
            ' The confirmation box appears only on success and only when mesajvarmi_ is True;
            ' failures always go to xmesaj.
            If mesajvarmi_ = True Then
                MsgBox("C/H Not Kayıt Başarılı !", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            int_chkkayit2 = 0
            xmesaj("INS tbl_chnotx", Err.Description, False)
        End Try
    End Sub
    Sub save_dvztanim(ByVal ad_ As String, ByVal tarih_ As String, ByVal alkur_ As String, ByVal satkur_ As String)
        ' alkur_ and satkur_ are inlined as numbers, aciklama and sonkurtarihi both get today's
        ' date, and aktivite is 'E'. The method runs on conR and reports through int_ksakayit1,
        ' the same flag as save_ksatan.
        a2sql = "INSERT INTO [tbl_doviztan] ([dovizad],[aciklama],[sonkurtarihi],[sahip],[alkur_guncel],[satkur_guncel],[aktivite]) VALUES (@dovizad,'" & System.DateTime.Today.ToShortDateString & "', convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip," & Trim(Str(CDbl(alkur_) * 1)) & "," & Trim(Str(CDbl(satkur_) * 1)) & ",'E')"
        Try
            cmdR1 = New SqlCommand(a2sql, conR)
            prm_ekle(cmdR1, "@dovizad", ad_)
            prm_ekle(cmdR1, "@sahip", MDI1.lb_kullanici.Text)
            cmdR1.ExecuteNonQuery()
            int_ksakayit1 = 1
        Catch ex As Exception
            int_ksakayit1 = 0
            xmesaj("INS tbl_doviztan", Err.Description, False)
        End Try
    End Sub
    Sub save_emtgrp(ByVal emtgrp_id_ As String, ByVal emt_grp_ As String, ByVal depar_ As String, ByVal kdv_ As String, ByVal minsvy_ As String, CONNSTR As String, ByVal sbidd_ As String)
        ' Group names over 38 characters are cut to 38 before being bound.
        If Len(emt_grp_) > 38 Then emt_grp_ = emt_grp_.Substring(0, 38)
        ' karlilik1..3 are fixed at 10, 20 and 5. depar_, kdv_, minsvy_ and sbidd_ must parse as
        ' numbers, or the call throws before the Try.
        a2sql = "INSERT INTO [tbl_emtgrp] ([emtgrp_id],[emt_grp],[maxuye],[aciklama],[departman],[kdv],[karlilik1],[karlilik2],[karlilik3],[minmik],[uyes],[grp_crt],[sahip],[sbid]) VALUES (@emtgrp_id,@emt_grp,100,'" & System.DateTime.Today.ToShortDateString & "', " & Trim(Str(CDbl(depar_) * 1)) & " , " & Trim(Str(CDbl(kdv_) * 1)) & ",10,20,5," & Trim(Str(CDbl(minsvy_) * 1)) & ",0, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103), @sahip," & Trim(Str(CDbl(sbidd_) * 1)) & ")"
        Try
            DBIA7.ConnectionString = CONNSTR
            cmdIA7.Connection = DBIA7
            DBIA7.Open()
            cmdIA7.CommandText = a2sql
            cmdIA7.Parameters.Clear()
            prm_ekle(cmdIA7, "@emtgrp_id", emtgrp_id_)
            prm_ekle(cmdIA7, "@emt_grp", emt_grp_)
            prm_ekle(cmdIA7, "@sahip", MDI1.lb_kullanici.Text)
            cmdIA7.ExecuteNonQuery()
            DBIA7.Close()
            int_emtkayit1 = 1
        Catch ex As Exception
            int_emtkayit1 = 0
            xmesaj("INS tbl_emtgrp", Err.Description, False)
            DBIA7.Close()
        End Try
    End Sub
    Sub save_chsnf(ByVal chsnf_id_ As String, ByVal ch_grp_ As String, ByVal ch_snf_ As String, ByVal ilce_ As String, ByVal il_ As String, ByVal sbidd_ As String, CONNSTR As String)
        ' The statement is split between a1sql and a2sql and joined when assigned to CommandText.
        ' Both module-level strings are overwritten, so any earlier contents are lost.
        a1sql = "INSERT INTO [tbl_chsnf] ([chsnf_id],[ch_grp],[ch_snf],[maxuye],[aciklama],[hesaptip],[ilce],[il],[uyes],[snf_crt],[sahip],[sbid]) VALUES "
        a2sql = "(@chsnf_id,@ch_grp,@ch_snf,100,'" & System.DateTime.Today.ToShortDateString & "','Standart',@ilce,@il,0, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103), @sahip," & Trim(Str(CDbl(sbidd_) * 1)) & ")"
        Try
            DBIA8.ConnectionString = CONNSTR
            cmdIA8.Connection = DBIA8
            DBIA8.Open()
            cmdIA8.CommandText = a1sql & a2sql
            cmdIA8.Parameters.Clear()
            prm_ekle(cmdIA8, "@chsnf_id", chsnf_id_)
            prm_ekle(cmdIA8, "@ch_grp", ch_grp_)
            prm_ekle(cmdIA8, "@ch_snf", ch_snf_)
            prm_ekle(cmdIA8, "@ilce", ilce_)
            prm_ekle(cmdIA8, "@il", il_)
            prm_ekle(cmdIA8, "@sahip", MDI1.lb_kullanici.Text)
            cmdIA8.ExecuteNonQuery()
            DBIA8.Close()
            ' int_chkkayit1 is shared with save_chgrp, edit_pchgrp, edit_chsnf and edit_chgrp.
            int_chkkayit1 = 1
        Catch ex As Exception
            int_chkkayit1 = 0
            xmesaj("INS tbl_chsnf", Err.Description, False)
            DBIA8.Close()
        End Try
    End Sub
    Sub save_chgrp(ByVal chgrp_id_ As String, ByVal ch_grp_ As String, ByVal vfisvade_ As String, ByVal ftravade_ As String, ByVal vfisiskyz_ As String, ByVal ftraiskyz_ As String, ByVal vfislimit_ As String, ByVal chlimit_ As String, ByVal tkvfslmt_ As String, ByVal tkchmlmt_ As String, ByVal sbidd_ As String, CONNSTR As String)
        a1sql = "INSERT INTO [tbl_chgrp] ([chgrp_id],[ch_grp],[maxuye],[aciklama],[vfisvade],[ftravade],[vfisiskyz],[ftraiskyz],[cksntlimit],[vfislimit],[chlimit],[uyes],[grp_crt],[sahip],[tkvfslmt],[tkceksntlmt],[tkchmlmt],[sbid]) VALUES "
        ' Eight numeric inputs are inlined here. cksntlimit and tkceksntlmt are fixed at 0, and
        ' maxuye at 1000.
        a2sql = "(@chgrp_id,@ch_grp,1000,'" & System.DateTime.Today.ToShortDateString & "'," & Trim(Str(CDbl(vfisvade_) * 1)) & "," & Trim(Str(CDbl(ftravade_) * 1)) & "," & Trim(Str(CDbl(vfisiskyz_) * 1)) & "," & Trim(Str(CDbl(ftraiskyz_) * 1)) & ",0," & Trim(Str(CDbl(vfislimit_) * 1)) & "," & Trim(Str(CDbl(chlimit_) * 1)) & ",0, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip," & Trim(Str(CDbl(tkvfslmt_) * 1)) & ",0," & Trim(Str(CDbl(tkchmlmt_) * 1)) & "," & Trim(Str(CDbl(sbidd_) * 1)) & ")"
        Try
            DBIA9.ConnectionString = CONNSTR
            cmdIA9.Connection = DBIA9
            DBIA9.Open()
            cmdIA9.CommandText = a1sql & a2sql
            cmdIA9.Parameters.Clear()
            prm_ekle(cmdIA9, "@chgrp_id", chgrp_id_)
            prm_ekle(cmdIA9, "@ch_grp", ch_grp_)
            prm_ekle(cmdIA9, "@sahip", MDI1.lb_kullanici.Text)
            cmdIA9.ExecuteNonQuery()
            DBIA9.Close()
            int_chkkayit1 = 1
        Catch ex As Exception
            int_chkkayit1 = 0
            xmesaj("INS tbl_chgrp", Err.Description, False)
            DBIA9.Close()
        End Try
    End Sub
    Public Sub edit_pchgrp(ByVal grp_ As String, ByVal ilce_ As String, ByVal il_ As String, ByVal extra_ As String)
        ' extra_ is converted before the flag reset below. If it is non-numeric, the call throws
        ' and int_chkkayit1 keeps whatever value it had before.
        a1sql = "UPDATE tbl_pchgrp SET ilce =@ilce, il =@il, extra =" & Trim(Str(CDbl(extra_) * 1)) & "  where pch_grp =@pch_grp"
        int_chkkayit1 = 0

        Try
            cmdR1 = New SqlCommand(a1sql, conR)
            prm_ekle(cmdR1, "@ilce", ilce_)
            prm_ekle(cmdR1, "@il", il_)
            prm_ekle(cmdR1, "@pch_grp", grp_)
            ' The affected row count is not checked, so a grp_ with no matching row still shows
            ' the success message and sets the flag to 1.
            cmdR1.ExecuteNonQuery()
            xmesaj("PCH Grubu", "Düzeltme Başarılı !", True)
            int_chkkayit1 = 1
        Catch ex As Exception
            int_chkkayit1 = 0
            xmesaj("UPT tbl_pchgrp", Err.Description, False)
        End Try
    End Sub
    Public Sub edit_chsnf(ByVal ch_grp_ As String, ByVal ch_snf_ As String, ByVal ilce_ As String, ByVal il_ As String)
        ' Rows are matched on the pair ch_grp and ch_snf, and only ilce and il change.
        a1sql = "UPDATE tbl_chsnf SET ilce =@ilce, il =@il  where ch_grp =@ch_grp and ch_snf=@ch_snf"
        int_chkkayit1 = 0

        Try
            cmdR1 = New SqlCommand(a1sql, conR)
            prm_ekle(cmdR1, "@ilce", ilce_)
            prm_ekle(cmdR1, "@il", il_)
            prm_ekle(cmdR1, "@ch_grp", ch_grp_)
            prm_ekle(cmdR1, "@ch_snf", ch_snf_)
            cmdR1.ExecuteNonQuery()
            xmesaj("C/H Sınıfı", "Düzeltme Başarılı !", True)
            int_chkkayit1 = 1
        Catch ex As Exception
            int_chkkayit1 = 0
            xmesaj("UPT tbl_chsnf", Err.Description, False)
        End Try
    End Sub
    Public Sub edit_chgrp(ByVal ch_grp_ As String, ByVal vfisvade_ As String, ByVal ftravade_ As String, ByVal vfisiskyz_ As String, ByVal ftraiskyz_ As String, ByVal vfislimit_ As String, ByVal chlimit_ As String, ByVal tkvfslmt_ As String, ByVal tkchmlmt_ As String)
        ' All eight values are inlined numbers, and any non-numeric one throws before the flag is
        ' reset. Only rows whose ch_grp matches are updated.
        a1sql = "UPDATE tbl_chgrp SET vfisvade = " & Trim(Str(CDbl(vfisvade_) * 1)) & " , tkchmlmt =" & Trim(Str(CDbl(tkchmlmt_) * 1)) & ", tkvfslmt =" & Trim(Str(CDbl(tkvfslmt_) * 1)) & ", chlimit =" & Trim(Str(CDbl(chlimit_) * 1)) & ", vfislimit =" & Trim(Str(CDbl(vfislimit_) * 1)) & ", ftraiskyz =" & Trim(Str(CDbl(ftraiskyz_) * 1)) & ", ftravade = " & Trim(Str(CDbl(ftravade_) * 1)) & ", vfisiskyz = " & Trim(Str(CDbl(vfisiskyz_) * 1)) & "  where ch_grp =@ch_grp"
        int_chkkayit1 = 0
        Try
            cmdR1 = New SqlCommand(a1sql, conR)
            prm_ekle(cmdR1, "@ch_grp", ch_grp_)
            cmdR1.ExecuteNonQuery()
            xmesaj("C/H Grubu", "Düzeltme Başarılı !", True)
            int_chkkayit1 = 1
        Catch ex As Exception
            int_chkkayit1 = 0
            xmesaj("UPT tbl_chgrp", Err.Description, False)
        End Try
    End Sub
    Public Sub edit_prsgrp(ByVal prs_grp_ As String, ByVal ilce_ As String, ByVal il_ As String, ByVal prim_ As String, ByVal avma_ As String)
        ' prim_ and avma_ are inlined as numbers, and the outcome goes to int_prskayit1.
        a1sql = "UPDATE tbl_prsgrp SET ilce =@ilce, il =@il, prmyuzde =" & Trim(Str(CDbl(prim_) * 1)) & ",avansmaasyz =" & Trim(Str(CDbl(avma_) * 1)) & "  where prs_grp =@prs_grp"
        int_prskayit1 = 0
        Try
            cmdR1 = New SqlCommand(a1sql, conR)
            prm_ekle(cmdR1, "@ilce", ilce_)
            prm_ekle(cmdR1, "@il", il_)
            prm_ekle(cmdR1, "@prs_grp", prs_grp_)
            cmdR1.ExecuteNonQuery()
            xmesaj("PRS Grubu", "Düzeltme Başarılı !", True)
            int_prskayit1 = 1
        Catch ex As Exception
            int_prskayit1 = 0
            xmesaj("UPT tbl_prsgrp", Err.Description, False)
        End Try
    End Sub
    Sub edit_usemsg(ByVal userid_ As String, ByVal gun_ As Integer, ByVal ayy_ As Integer, ByVal mesaj_ As String)
        ' Messages are cut to 249 characters. gun_ and ayy_ are Integers, so they are concatenated
        ' into the SQL directly.
        If Len(mesaj_) > 249 Then mesaj_ = mesaj_.Substring(0, 249)
        a1sql = "UPDATE TBL_USEMSG SET mmsg =@mmsg where userid =@userid and mday =" & gun_ & " and mmonth =" & ayy_
        Try
            cmdR1 = New SqlCommand(a1sql, conR)
            prm_ekle(cmdR1, "@mmsg", mesaj_)
            prm_ekle(cmdR1, "@userid", userid_)
            cmdR1.ExecuteNonQuery()
            ' int_kullanici1 is also set by the insert path of save_usemsg.
            int_kullanici1 = 1
        Catch ex As Exception
            int_kullanici1 = 0
            xmesaj("UPT TBL_USEMSG", Err.Description, False)
        End Try
    End Sub
    Sub save_usemsg(ByVal userid_ As String, ByVal gun_ As Integer, ByVal ayy_ As Integer, ByVal mesaj_ As String)
        If Len(mesaj_) > 249 Then mesaj_ = mesaj_.Substring(0, 249)
        ' Behaves as insert-or-update keyed by userid, day and month. A lookup result longer than
        ' one character is treated as an existing message, so edit_usemsg updates it and the
        ' insert is skipped. Example: a stored "Toplantı" (8 characters) leads to an update, while
        ' an empty result leads to the insert below.
        kk = ver_ogunkumesaj(userid_, gun_, ayy_)
        If Len(kk) > 1 Then
            edit_usemsg(userid_, gun_, ayy_, mesaj_)
            Exit Sub
        End If
        a1sql = "INSERT INTO [TBL_USEMSG] ([userid],[mday],[mmonth],[mmsg]) VALUES (@userid," & gun_ & "," & ayy_ & ",@mmsg)"
        Try
            cmdR1 = New SqlCommand(a1sql, conR)
            prm_ekle(cmdR1, "@userid", userid_)
            prm_ekle(cmdR1, "@mmsg", mesaj_)
            cmdR1.ExecuteNonQuery()
            int_kullanici1 = 1
        Catch ex As Exception
            int_kullanici1 = 0
            xmesaj("INS TBL_USEMSG", Err.Description, False)
        End Try
    End Sub
End Module
