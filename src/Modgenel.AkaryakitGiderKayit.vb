' Inserts and updates rows in the SQL Server tables tbl_akrstk, tbl_ggmst, tbl_prmmst, tbl_smsset
' and tbl_kulgrp. Each routine builds its statement in the shared a1sql/a2sql strings, binds text
' fields as parameters through prmEkle, and splices numeric fields in as literals. Most routines
' run on the shared connection conR. The DVR variants instead open a module-owned connection on a
' connection string the caller passes in, and close it afterwards. No routine returns a value:
' each sets one of the public int_ flags to 1 on success or 0 when the Try block fails, so callers
' must read the flag right after the call.
Imports IXVOZA.Crypto2
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe

Imports InposExt.Net

Partial Module Modgenel

    ''' <summary>
    ''' Result flag for the tbl_akrstk routines: 1 after a successful insert or update, 0 after a
    ''' caught failure. A failure before the Try is entered leaves the previous value in place.
    ''' </summary>
    Public int_akrkayit1 As Integer
    ''' <summary>
    ''' int_kamMST reports save_kampanyaMST. int_kullanici1 is shared by save_smstanim and
    ''' save_kulgrp, so it only reflects whichever of the two ran last.
    ''' </summary>
    Public int_kamMST, int_kullanici1 As Integer
    ''' <summary>
    ''' Result flag for the tbl_ggmst routines (edit_ggkart, save_ggkart, save_ggkartDVR), set the
    ''' same way as int_akrkayit1.
    ''' </summary>
    Public int_ggkayit1 As Integer

    ''' <summary>
    ''' Kept separate so save_akarstokDVR uses DBIA1 and save_ggkartDVR uses DBIA2. Each is
    ''' reassigned a connection string on every call.
    ''' </summary>
    Private DBIA1 As SqlClient.SqlConnection
    Private DBIA2 As SqlClient.SqlConnection

    ''' <summary>
    ''' Reused across calls rather than created per call, which is why each DVR routine clears
    ''' Parameters before binding.
    ''' </summary>
    Private cmdIA1 As SqlClient.SqlCommand
    Private cmdIA2 As SqlClient.SqlCommand

    ''' <summary>
    ''' Nothing is replaced by an empty string, so every named placeholder receives a value. A
    ''' parameter whose value is Nothing would otherwise count as not supplied and make the command
    ''' fail.
    ''' </summary>
    Private Sub prmEkle(ByVal cmd As SqlCommand, ByVal ad As String, ByVal deger As String)
        cmd.Parameters.AddWithValue(ad, If(deger, ""))
    End Sub

    ''' <summary>
    ''' Numeric arguments arrive as strings and are converted by late-bound multiplication. Stock
    ''' quantities and purchase price are fixed at 0, and sbid comes from MDI1.lb_sube. The satkdv_
    ''' rate fills both aliskdv and satkdv, and Ibrfyt_ fills both brmfdg and fidegs.
    ''' </summary>
    Sub save_akarstok(ByVal akr_grp_ As String, ByVal stk_kod_ As String, ByVal stk_ad_ As String, ByVal aciklama_ As String, _
                     ByVal skesafet_ As String, ByVal satkdv_ As String, ByVal satisfiyat1_ As String,
                     ByVal satisfiyat2_ As String, ByVal satisfiyat3_ As String, ByVal tnkkapasite_ As String,
                     ByVal min_miktar_ As String, ByVal oto_kod_ As String, ByVal ozelkod1_ As String,
                     ByVal ozelkod2_ As String, ByVal birimotv_ As String, ByVal Isahiplik_ As Integer, ByVal Iwebary_ As Integer, ByVal Ibrfyt_ As Integer, ByVal Inegsev_ As Integer, ByVal grpint_ As Integer, ByVal prjkod_ As String)

        a1sql = "INSERT INTO [tbl_akrstk] ([akr_grp],[stk_kod],[stk_ad],[aciklama],[miktar_lt],[miktar_kg],[dkesafet],[skesafet],[aliskdv],[alisfiyat],[satkdv],[satisfiyat1],[satisfiyat2],[satisfiyat3],[tnkkapasite],[min_miktar],[oto_kod],[ozelkod1],[ozelkod2],[stk_crt],[sahip],[birimotv],[fyt_alskdvsiz],[stkkmp],[stkhrk],[negsev],[sycbgl],[brmfdg],[yshazn],[minsms],[alsfat],[webary],[minosm],[fidegs],[sahplk],[sbid],[grpint],[prjkod],[prjtxt]) VALUES "
        ' Each numeric value is built as Trim(Str(x * 1)): the string is parsed in the current
        ' culture, Str always writes a period as the decimal point, and Trim drops the leading
        ' space Str puts before non-negative numbers. For example, 12.5 becomes " 12.5" and then
        ' "12.5". Because this line runs before the Try, a non-numeric string throws out of the
        ' method. Date style 103 reads dd/mm/yyyy, so the client's short date format must give
        ' day/month/year order.
        a2sql = "(@akr_grp,@stk_kod,@stk_ad,@aciklama,0,0,0," & Trim(Str(skesafet_ * 1)) & "," & Trim(Str(satkdv_ * 1)) & ",0," & Trim(Str(satkdv_ * 1)) & "," & Trim(Str(satisfiyat1_ * 1)) & "," & Trim(Str(satisfiyat2_ * 1)) & "," & Trim(Str(satisfiyat3_ * 1)) & "," & Trim(Str(tnkkapasite_ * 1)) & "," & Trim(Str(min_miktar_ * 1)) & ",@oto_kod,@ozelkod1,@ozelkod2, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip," & Trim(Str(birimotv_ * 1)) & ",0,1,1," & Inegsev_ & ",1," & Ibrfyt_ & ",1,0,1," & Iwebary_ & ",0," & Ibrfyt_ & "," & Isahiplik_ & "," & Trim(Str(MDI1.lb_sube.Text * 1)) & "," & grpint_ & ",@prjkod,'0')"
        Try
            cmdR1 = New SqlCommand(a1sql + a2sql, conR)
            prmEkle(cmdR1, "@akr_grp", akr_grp_)
            prmEkle(cmdR1, "@stk_kod", stk_kod_)
            prmEkle(cmdR1, "@stk_ad", stk_ad_)
            prmEkle(cmdR1, "@aciklama", aciklama_)
            prmEkle(cmdR1, "@oto_kod", oto_kod_)
            prmEkle(cmdR1, "@ozelkod1", ozelkod1_)
            prmEkle(cmdR1, "@ozelkod2", ozelkod2_)
            ' The owner column is taken from the logged-in user label on MDI1, not from an
            ' argument.
            prmEkle(cmdR1, "@sahip", MDI1.lb_kullanici.Text)
            prmEkle(cmdR1, "@prjkod", prjkod_)
            cmdR1.ExecuteNonQuery()
            int_akrkayit1 = 1
        Catch ex As Exception
            int_akrkayit1 = 0
            xmesaj("INS tbl_akrstk", Err.Description, False)
        End Try

    End Sub
    ''' <summary>
    ''' Same column list as save_akarstok, but quantities, purchase price and sbid come from the
    ''' caller. The statement runs on DBIA1, which is opened with the CONNSTR passed in rather than
    ''' on conR.
    ''' </summary>
    Sub save_akarstokDVR(ByVal akr_grp_ As String, ByVal stk_kod_ As String, ByVal stk_ad_ As String, ByVal aciklama_ As String, _
                     ByVal skesafet_ As String, ByVal satkdv_ As String, ByVal satisfiyat1_ As String,
                     ByVal satisfiyat2_ As String, ByVal satisfiyat3_ As String, ByVal tnkkapasite_ As String,
                     ByVal min_miktar_ As String, ByVal oto_kod_ As String, ByVal ozelkod1_ As String,
                     ByVal ozelkod2_ As String, ByVal birimotv_ As String, ByVal Isahiplik_ As Integer, ByVal Iwebary_ As Integer, ByVal Ibrfyt_ As Integer, ByVal Inegsev_ As Integer, ByVal grpint_ As Integer, ByVal prjkod_ As String, ByVal miktar_lt_ As String, ByVal miktar_kg_ As String, ByVal alisfiyat_ As String, ByVal sbidd_ As String, ByVal CONNSTR As String)

        a1sql = "INSERT INTO [tbl_akrstk] ([akr_grp],[stk_kod],[stk_ad],[aciklama],[miktar_lt],[miktar_kg],[dkesafet],[skesafet],[aliskdv],[alisfiyat],[satkdv],[satisfiyat1],[satisfiyat2],[satisfiyat3],[tnkkapasite],[min_miktar],[oto_kod],[ozelkod1],[ozelkod2],[stk_crt],[sahip],[birimotv],[fyt_alskdvsiz],[stkkmp],[stkhrk],[negsev],[sycbgl],[brmfdg],[yshazn],[minsms],[alsfat],[webary],[minosm],[fidegs],[sahplk],[sbid],[grpint],[prjkod],[prjtxt]) VALUES "
        a2sql = "(@akr_grp,@stk_kod,@stk_ad,@aciklama," & Trim(Str(miktar_lt_ * 1)) & "," & Trim(Str(miktar_kg_ * 1)) & ",0," & Trim(Str(skesafet_ * 1)) & "," & Trim(Str(satkdv_ * 1)) & "," & Trim(Str(alisfiyat_ * 1)) & "," & Trim(Str(satkdv_ * 1)) & "," & Trim(Str(satisfiyat1_ * 1)) & "," & Trim(Str(satisfiyat2_ * 1)) & "," & Trim(Str(satisfiyat3_ * 1)) & "," & Trim(Str(tnkkapasite_ * 1)) & "," & Trim(Str(min_miktar_ * 1)) & ",@oto_kod,@ozelkod1,@ozelkod2, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip," & Trim(Str(birimotv_ * 1)) & ",0,1,1," & Inegsev_ & ",1," & Ibrfyt_ & ",1,0,1," & Iwebary_ & ",0," & Ibrfyt_ & "," & Isahiplik_ & "," & Trim(Str(sbidd_ * 1)) & "," & grpint_ & ",@prjkod,'0')"

        Try
            ' Setting ConnectionString on a connection that is still open throws, which is why
            ' both the success path and the Catch close DBIA1.
            DBIA1.ConnectionString = CONNSTR
            cmdIA1.Connection = DBIA1
            DBIA1.Open()

            cmdIA1.CommandText = a1sql + a2sql
            ' cmdIA1 keeps its parameters from the previous call. Without this, the same names
            ' would be added twice and the command would be rejected.
            cmdIA1.Parameters.Clear()
            prmEkle(cmdIA1, "@akr_grp", akr_grp_)
            prmEkle(cmdIA1, "@stk_kod", stk_kod_)
            prmEkle(cmdIA1, "@stk_ad", stk_ad_)
            prmEkle(cmdIA1, "@aciklama", aciklama_)
            prmEkle(cmdIA1, "@oto_kod", oto_kod_)
            prmEkle(cmdIA1, "@ozelkod1", ozelkod1_)
            prmEkle(cmdIA1, "@ozelkod2", ozelkod2_)
            prmEkle(cmdIA1, "@sahip", MDI1.lb_kullanici.Text)
            prmEkle(cmdIA1, "@prjkod", prjkod_)

            cmdIA1.ExecuteNonQuery()
            DBIA1.Close()

            int_akrkayit1 = 1
        Catch ex As Exception
            int_akrkayit1 = 0
            xmesaj("INS DVR tbl_akrstk", Err.Description, False)
            ' Close on a connection that never opened does nothing, so this is also harmless when
            ' Open itself failed.
            DBIA1.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Updates the row or rows matching stk_kod. Prices and creation fields are left untouched. The
    ''' count from ExecuteNonQuery is ignored, so an unmatched code still sets int_akrkayit1 to 1.
    ''' Unlike the insert, the string is built inside the Try, so a non-numeric argument sets the
    ''' flag to 0.
    ''' </summary>
    Sub edit_akarstok(ByVal akr_grp_ As String, ByVal stk_kod_ As String, ByVal stk_ad_ As String, ByVal aciklama_ As String, _
                     ByVal skesafet_ As String, ByVal satkdv_ As String,
                     ByVal tnkkapasite_ As String, _
                     ByVal min_miktar_ As String, ByVal oto_kod_ As String, ByVal ozelkod1_ As String,
                     ByVal ozelkod2_ As String, ByVal birimotv_ As String, ByVal Isahiplik_ As Integer, ByVal Iwebary_ As Integer, ByVal Ibrfyt_ As Integer, ByVal Inegsev_ As Integer, ByVal grpint_ As Integer, ByVal prjkod_ As String)

        Try
            cmdR2 = New SqlCommand("Update tbl_akrstk SET akr_grp = @akr_grp,stk_ad =@stk_ad,aciklama =@aciklama,skesafet =" & Trim(Str(skesafet_ * 1)) & ",aliskdv =" & Trim(Str(satkdv_ * 1)) & ",satkdv =" & Trim(Str(satkdv_ * 1)) & ",tnkkapasite =" & Trim(Str(tnkkapasite_ * 1)) & ",min_miktar =" & Trim(Str(min_miktar_ * 1)) & ",oto_kod=@oto_kod,ozelkod1=@ozelkod1,ozelkod2 =@ozelkod2,birimotv =" & Trim(Str(birimotv_ * 1)) & ",negsev =" & Inegsev_ & ",brmfdg =" & Ibrfyt_ & ",webary=" & Iwebary_ & ",fidegs=" & Ibrfyt_ & ",sahplk =" & Isahiplik_ & ",grpint =" & grpint_ & ",prjkod=@prjkod  WHERE stk_kod =@stk_kod", conR)
            ' SqlClient matches parameters by name, so the order in which they are added does not
            ' have to follow the order of the placeholders.
            prmEkle(cmdR2, "@akr_grp", akr_grp_)
            prmEkle(cmdR2, "@stk_ad", stk_ad_)
            prmEkle(cmdR2, "@aciklama", aciklama_)
            prmEkle(cmdR2, "@oto_kod", oto_kod_)
            prmEkle(cmdR2, "@ozelkod1", ozelkod1_)
            prmEkle(cmdR2, "@ozelkod2", ozelkod2_)
            prmEkle(cmdR2, "@prjkod", prjkod_)
            prmEkle(cmdR2, "@stk_kod", stk_kod_)
            cmdR2.ExecuteNonQuery()
            int_akrkayit1 = 1
        Catch ex As Exception
            int_akrkayit1 = 0
            xmesaj("UPT tbl_akrstk", Err.Description, False)
        End Try

    End Sub

    ''' <summary>
    ''' Inserts a campaign header whose start and end dates stay strings until the server converts
    ''' them with style 103, so they must be in dd/mm/yyyy form. The fixed literals for prm_id,
    ''' aktivite, yetkisifre and puantamamlama are written as they stand, and aciklama receives
    ''' today's date as text.
    ''' </summary>
    Sub save_kampanyaMST(ByVal prm_no_ As String, ByVal prom_ad_ As String, ByVal puanlama_ As String, ByVal giderkarti_ As String, ByVal baslamatrh_ As String, ByVal bittarih_ As String, ByVal minalisveris_ As String, ByVal kartsub_ As String, ByVal ozelurunyzd_ As String, ByVal maxalisveris_ As String, ByVal belgeyazdirim_ As String)
        'prm_id, prm_no, prom_ad, aciklama, puanlama, giderkarti, baslamatrh, bitistrh, aktivite, yetkisifre, puantamamlama, minalisveris, kartsub, ozelurunyzd, prm_crt, sahip
        If Len(giderkarti_) > 50 Then
            ' The card text is cut to 50 characters. Len of Nothing is 0, so a Nothing value skips
            ' this and is bound as an empty string.
            giderkarti_ = giderkarti_.Substring(0, 50)
        End If
        ' CInt rounds kartsub_ to the nearest integer, with halves going to the even number: "2.5"
        ' becomes 2. Any conversion failure here happens before the Try.
        a2sql = "INSERT INTO [tbl_prmmst] ([prm_id],[prm_no],[prom_ad],[aciklama],[puanlama],[giderkarti],[baslamatrh],[bitistrh],[aktivite],[yetkisifre],[puantamamlama],[minalisveris],[kartsub],[ozelurunyzd],[prm_crt],[sahip],[maxalisveris],[belgeyazdirim]) VALUES ('0',@prm_no,@prom_ad,'" & System.DateTime.Today.ToShortDateString & "',@puanlama,@giderkarti, convert(datetime,@baslamatrh,103) , convert(datetime,@bittarih,103) , 'Aktif','000999',999," & Trim(Str(minalisveris_ * 1)) & "," & CInt(kartsub_) & "," & Trim(Str(ozelurunyzd_ * 1)) & ", convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip," & Trim(Str(maxalisveris_ * 1)) & ",@belgeyazdirim)"

        Try
            cmdR1 = New SqlCommand(a2sql, conR)
            prmEkle(cmdR1, "@prm_no", prm_no_)
            prmEkle(cmdR1, "@prom_ad", prom_ad_)
            prmEkle(cmdR1, "@puanlama", puanlama_)
            prmEkle(cmdR1, "@giderkarti", giderkarti_)
            prmEkle(cmdR1, "@baslamatrh", baslamatrh_)
            prmEkle(cmdR1, "@bittarih", bittarih_)
            prmEkle(cmdR1, "@sahip", MDI1.lb_kullanici.Text)
            prmEkle(cmdR1, "@belgeyazdirim", belgeyazdirim_)
            cmdR1.ExecuteNonQuery()
            int_kamMST = 1
        Catch ex As Exception
            int_kamMST = 0
            xmesaj("INS tbl_prmmst", Err.Description, False)
        End Try


    End Sub

    ''' <summary>
    ''' Stores SMS settings. The operator column is filled from MDI1.lb_sube, and sahip comes from
    ''' destekkod_ rather than the logged-in user. The password is bound as given.
    ''' </summary>
    Sub save_smstanim(ByVal kulad_ As String, ByVal kulsifre_ As String, ByVal sunucu_ As String, ByVal sunucuyonlen_ As String, ByVal yetkigsm_ As String, ByVal destekkod_ As String)

        a1sql = "INSERT INTO [tbl_smsset] ([kulad],[kulsifre],[sunucu],[sunucuyonlen],[operator],[snc_crt],[sahip],[yetkigsm]) VALUES (@kulad,@kulsifre,@sunucu,@sunucuyonlen,@operator, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip,@yetkigsm)"
        Try
            cmdR2 = New SqlCommand(a1sql, conR)
            prmEkle(cmdR2, "@kulad", kulad_)
            prmEkle(cmdR2, "@kulsifre", kulsifre_)
            prmEkle(cmdR2, "@sunucu", sunucu_)
            prmEkle(cmdR2, "@sunucuyonlen", sunucuyonlen_)
            prmEkle(cmdR2, "@operator", MDI1.lb_sube.Text)
            prmEkle(cmdR2, "@sahip", destekkod_)
            prmEkle(cmdR2, "@yetkigsm", yetkigsm_)
            cmdR2.ExecuteNonQuery()
            int_kullanici1 = 1
        Catch ex As Exception
            int_kullanici1 = 0
            xmesaj("INS tbl_smsset", Err.Description, False)
        End Try

    End Sub
    ''' <summary>
    ''' Creates a user group with fixed defaults: a member limit of 100, 'Aktif' status, user_id
    ''' '01' and a member count of 0. Its outcome goes to int_kullanici1, the same flag
    ''' save_smstanim uses.
    ''' </summary>
    Sub save_kulgrp(ByVal grpid_ As String, ByVal grpad_ As String, ByVal acik_ As String)
        a1sql = "INSERT INTO [tbl_kulgrp] ([kulgrp_id],[kul_grp],[max_uye],[grp_ack],[grp_akt],[user_id],[grp_crt],[uyes]) VALUES (@grpid,@grpad,100,@acik,'Aktif','01', convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , 0)"
        Try
            cmdR2 = New SqlCommand(a1sql, conR)
            prmEkle(cmdR2, "@grpid", grpid_)
            prmEkle(cmdR2, "@grpad", grpad_)
            prmEkle(cmdR2, "@acik", acik_)
            cmdR2.ExecuteNonQuery()
            int_kullanici1 = 1
        Catch ex As Exception
            int_kullanici1 = 0
            xmesaj("INS tbl_kulgrp", Err.Description, False)
        End Try
    End Sub
    ''' <summary>
    ''' Updates every tbl_ggmst row whose gg_kod matches. Numeric fields go through the same
    ''' Trim(Str(x * 1)) formatting as the inserts, and the integer switches are spliced in
    ''' directly. Idurum is stored in gdrm. An unmatched code still reports success.
    ''' </summary>
    Sub edit_ggkart(ByVal gg_grp_ As String, ByVal gg_kod_ As String, ByVal gg_ad_ As String, ByVal aciklama_ As String, ByVal ozelkod1_ As String, ByVal ozelkod2_ As String, ByVal vadefarkyzd_ As String, ByVal kdvyzde_ As String, ByVal birimfiyat_ As String, ByVal uyarilimit_ As String, ByVal gdrdag_ As String, ByVal Imaracikfazla As Integer, ByVal Iodmhtr As Integer, ByVal Iwebary As Integer, ByVal Isahiplk As Integer, ByVal Igrpint As Integer, ByVal Idurum As Integer, ByVal prjkod_ As String)
        Try

            cmdR2 = New SqlCommand("Update tbl_ggmst SET gg_grp = @gg_grp, gg_ad =@gg_ad,aciklama =@aciklama,ozelkod1 =@ozelkod1,ozelkod2 =@ozelkod2 ,vadefarkyzd =" & Trim(Str(vadefarkyzd_ * 1)) & ",kdvyzde =" & Trim(Str(kdvyzde_ * 1)) & ",birimfiyat =" & Trim(Str(birimfiyat_ * 1)) & ",uyarilimit =" & Trim(Str(uyarilimit_ * 1)) & ",gdrdag =@gdrdag,maracikfazla =" & Imaracikfazla & ",odmhtr =" & Iodmhtr & ",webary=" & Iwebary & ",sahiplk=" & Isahiplk & ",grpint=" & Igrpint & ",gdrm =" & Idurum & ",prjkod=@prjkod  WHERE gg_kod =@gg_kod", conR)
            prmEkle(cmdR2, "@gg_grp", gg_grp_)
            prmEkle(cmdR2, "@prjkod", prjkod_)
            prmEkle(cmdR2, "@gg_ad", gg_ad_)
            prmEkle(cmdR2, "@aciklama", aciklama_)
            prmEkle(cmdR2, "@ozelkod1", ozelkod1_)
            prmEkle(cmdR2, "@ozelkod2", ozelkod2_)
            prmEkle(cmdR2, "@gdrdag", gdrdag_)
            prmEkle(cmdR2, "@gg_kod", gg_kod_)
            cmdR2.ExecuteNonQuery()
            int_ggkayit1 = 1
        Catch ex As Exception
            int_ggkayit1 = 0
            xmesaj("UPT tbl_ggmst", Err.Description, False)
        End Try
    End Sub
    ''' <summary>
    ''' Inserts into tbl_ggmst on DBIA2 with the caller's connection string, taking the opening
    ''' balance ggbakiye and sbid from its arguments. Both sonislemtar and gg_crt are set to today.
    ''' hfatizin, cekmsrf, mrkglrk and mrkgdrk are fixed at 1, and lmtsms at 0.
    ''' </summary>
    Sub save_ggkartDVR(ByVal gg_grp_ As String, ByVal gg_kod_ As String, ByVal gg_ad_ As String, ByVal aciklama_ As String, _
                         ByVal ozelkod1_ As String, ByVal ozelkod2_ As String, _
                         ByVal vadefarkyzd_ As String, ByVal kdvyzde_ As String, ByVal birimfiyat_ As String,
                         ByVal uyarilimit_ As String, ByVal gdrdag_ As String, ByVal Imaracikfazla As Integer, ByVal Iodmhtr As Integer, ByVal Iwebary As Integer, ByVal Isahiplk As Integer, ByVal Igrpint As Integer, ByVal Idurum As Integer, ByVal prjkod_ As String, ByVal sbidd_ As String, ByVal ggbakiye_ As String, ByVal CONNSTR As String)

        a1sql = "INSERT INTO [tbl_ggmst] ([gg_grp],[gg_kod],[gg_ad],[aciklama],[ozelkod1],[ozelkod2],[vadefarkyzd],[kdvyzde],[birimfiyat],[uyarilimit],[ggbakiye],[sonislemtar],[gg_crt],[sahip],[gdrdag],[hfatizin],[cekmsrf],[mrkglrk],[mrkgdrk],[maracikfazla],[odmhtr],[lmtsms],[webary],[sahiplk],[sbid],[grpint],[gdrm],[prjkod],[prjtxt]) VALUES "
        a2sql = "(@gg_grp,@gg_kod,@gg_ad,@aciklama,@ozelkod1,@ozelkod2," & Trim(Str(vadefarkyzd_ * 1)) & "," & Trim(Str(kdvyzde_ * 1)) & "," & Trim(Str(birimfiyat_ * 1)) & "," & Trim(Str(uyarilimit_ * 1)) & "," & Trim(Str(ggbakiye_ * 1)) & ", convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) ,  convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip,@gdrdag,1,1,1,1," & Imaracikfazla & "," & Iodmhtr & ",0," & Iwebary & "," & Isahiplk & "," & Trim(Str(sbidd_ * 1)) & "," & Igrpint & "," & Idurum & ",@prjkod,'0')"
        Try
            DBIA2.ConnectionString = CONNSTR
            cmdIA2.Connection = DBIA2
            DBIA2.Open()

            cmdIA2.CommandText = a1sql + a2sql
            ' cmdIA2 is a module field reused across calls, so old parameters must be removed
            ' before binding.
            cmdIA2.Parameters.Clear()
            prmEkle(cmdIA2, "@gg_grp", gg_grp_)
            prmEkle(cmdIA2, "@gg_kod", gg_kod_)
            prmEkle(cmdIA2, "@gg_ad", gg_ad_)
            prmEkle(cmdIA2, "@aciklama", aciklama_)
            prmEkle(cmdIA2, "@ozelkod1", ozelkod1_)
            prmEkle(cmdIA2, "@ozelkod2", ozelkod2_)
            prmEkle(cmdIA2, "@sahip", MDI1.lb_kullanici.Text)
            prmEkle(cmdIA2, "@gdrdag", gdrdag_)
            prmEkle(cmdIA2, "@prjkod", prjkod_)

            cmdIA2.ExecuteNonQuery()
            DBIA2.Close()

            int_ggkayit1 = 1
        Catch ex As Exception
            int_ggkayit1 = 0
            xmesaj("INS tbl_ggmst", Err.Description, False)
            ' Closing in the Catch as well leaves DBIA2 closed, so the next call can assign a new
            ' connection string.
            DBIA2.Close()
        End Try
    End Sub
    ''' <summary>
    ''' The conR counterpart of save_ggkartDVR: ggbakiye starts at 0 and sbid is taken from
    ''' MDI1.lb_sube. That label must hold a number, otherwise building the string throws before the
    ''' Try and int_ggkayit1 is not updated.
    ''' </summary>
    Sub save_ggkart(ByVal gg_grp_ As String, ByVal gg_kod_ As String, ByVal gg_ad_ As String, ByVal aciklama_ As String, ByVal ozelkod1_ As String, ByVal ozelkod2_ As String, ByVal vadefarkyzd_ As String, ByVal kdvyzde_ As String, ByVal birimfiyat_ As String, ByVal uyarilimit_ As String, ByVal gdrdag_ As String, ByVal Imaracikfazla As Integer, ByVal Iodmhtr As Integer, ByVal Iwebary As Integer, ByVal Isahiplk As Integer, ByVal Igrpint As Integer, ByVal Idurum As Integer, ByVal prjkod_ As String)
        a1sql = "INSERT INTO [tbl_ggmst] ([gg_grp],[gg_kod],[gg_ad],[aciklama],[ozelkod1],[ozelkod2],[vadefarkyzd],[kdvyzde],[birimfiyat],[uyarilimit],[ggbakiye],[sonislemtar],[gg_crt],[sahip],[gdrdag],[hfatizin],[cekmsrf],[mrkglrk],[mrkgdrk],[maracikfazla],[odmhtr],[lmtsms],[webary],[sahiplk],[sbid],[grpint],[gdrm],[prjkod],[prjtxt]) VALUES "
        a2sql = "(@gg_grp,@gg_kod,@gg_ad,@aciklama,@ozelkod1,@ozelkod2," & Trim(Str(vadefarkyzd_ * 1)) & "," & Trim(Str(kdvyzde_ * 1)) & "," & Trim(Str(birimfiyat_ * 1)) & "," & Trim(Str(uyarilimit_ * 1)) & ",0, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103) , @sahip,@gdrdag,1,1,1,1," & Imaracikfazla & "," & Iodmhtr & ",0," & Iwebary & "," & Isahiplk & "," & Trim(Str(MDI1.lb_sube.Text * 1)) & "," & Igrpint & "," & Idurum & ",@prjkod,'0')"
        Try
            cmdR2 = New SqlCommand(a1sql + a2sql, conR)
            prmEkle(cmdR2, "@gg_grp", gg_grp_)
            prmEkle(cmdR2, "@gg_kod", gg_kod_)
            prmEkle(cmdR2, "@gg_ad", gg_ad_)
            prmEkle(cmdR2, "@aciklama", aciklama_)
            prmEkle(cmdR2, "@ozelkod1", ozelkod1_)
            prmEkle(cmdR2, "@ozelkod2", ozelkod2_)
            prmEkle(cmdR2, "@sahip", MDI1.lb_kullanici.Text)
            prmEkle(cmdR2, "@gdrdag", gdrdag_)
            prmEkle(cmdR2, "@prjkod", prjkod_)
            cmdR2.ExecuteNonQuery()
            int_ggkayit1 = 1
        Catch ex As Exception
            int_ggkayit1 = 0
            xmesaj("INS tbl_ggmst", Err.Description, False)
        End Try
    End Sub


End Module
