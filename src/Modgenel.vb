' Writes records to SQL Server: one method updates a row in tbl_chmst, and the others each insert
' one row into an rpr_ table. Each insert method follows the same path. It trims long text to a
' column width and builds a VALUES clause with the amounts written in as literals and the text
' passed as parameters. It then sets the connection string from MDI1.lblstrCN.Text, opens the
' connection, runs the command and closes it again. The work is spread over three
' connection/command pairs (DBRPA1, DBRPA2, DBRPA3). The SQL text and date fields are module-level
' scratch state that every call overwrites.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Security.Cryptography

Partial Module Modgenel

    ''' <summary>
    ''' Holds the line total that save_rprchhdt computes, kept as a string between computing it and
    ''' writing it into the SQL.
    ''' </summary>
    Private arartut As String
    ''' <summary>
    ''' edit_chmst runs its UPDATE on this connection exactly as it finds it and never opens or
    ''' closes it, so the caller must open it first.
    ''' </summary>
    Public conR As System.Data.SqlClient.SqlConnection
    Private cmdR2 As System.Data.SqlClient.SqlCommand
    ''' <summary>
    ''' a1sql holds the INSERT column list and a2sql holds the VALUES clause. Every save method
    ''' overwrites both, so neither keeps a value between calls.
    ''' </summary>
    Private a1sql As String
    Private a2sql As String
    ''' <summary>
    ''' The two-digit month, from "01" to "12", that three of the save methods write into the donem
    ''' column. It is worked out from hartar just before each insert.
    ''' </summary>
    Private har_ay As String
    Private hartar As Date
    Public int_chkkayit1 As Integer
    ''' <summary>
    ''' These connections are reused rather than created per call. Their ConnectionString can only
    ''' change while they are closed, so every method closes its connection on both the success and
    ''' the failure path.
    ''' </summary>
    Private DBRPA1 As System.Data.SqlClient.SqlConnection
    Private DBRPA2 As System.Data.SqlClient.SqlConnection
    Private DBRPA3 As System.Data.SqlClient.SqlConnection
    ''' <summary>
    ''' DBRPA1/cmdRPA1 serve save_rpremthrk and save_rprchhdt. DBRPA2/cmdRPA2 serve the chhrk,
    ''' prshrk, bnkhrk and pchhrk inserts, and DBRPA3/cmdRPA3 serves save_rprggkhrk. Each method
    ''' calls Parameters.Clear before adding its own parameters, which drops those left from the
    ''' previous call.
    ''' </summary>
    Private cmdRPA1 As System.Data.SqlClient.SqlCommand
    Private cmdRPA2 As System.Data.SqlClient.SqlCommand
    Private cmdRPA3 As System.Data.SqlClient.SqlCommand

    '' edit işlemleri
    Public Sub edit_chmst(ByVal ch_grp_ As String, ByVal ch_snf_ As String, ByVal ch_kod_ As String, ByVal ch_ttskod_ As String, ByVal ch_ad_ As String, ByVal ozelkod1_ As String, ByVal ozelkod2_ As String, ByVal vfisvade_ As String, ByVal ftravade_ As String, ByVal vfisiskyuz_ As String, ByVal ftraiskyuz_ As String, ByVal vfislimit_ As String, ByVal chlimit_ As String, ByVal uet_stk_ As String, ByVal tkvfslmt_ As String, ByVal tkchmlmt_ As String, ByVal uet_bft_ As String, ByVal vadetur_ As String, ByVal vadegun_ As String, ByVal Isatici_ As Integer, ByVal Iveresiye_ As Integer, ByVal Isms_ As Integer, ByVal Iweb_ As Integer, ByVal Isahiplik_ As Integer, ByVal grpint_ As Integer, ByVal snfint_ As Integer, ByVal adres_ As String, ByVal iletilce_ As String, ByVal iletil_ As String, ByVal tel1_ As String, ByVal tel2_ As String, ByVal fax_ As String, ByVal web_ As String, ByVal mail_ As String, ByVal yetkili_ As String, ByVal gsm_ As String, ByVal vdaire_ As String, ByVal vno_ As String, ByVal tckimlik_ As String, ByVal chresim_ As String, prjkod_ As String)
        ' The numeric conversions inside the command text run within this Try. A value CDbl cannot
        ' parse therefore sets int_chkkayit1 to 0 and is reported through xmesaj instead of
        ' reaching the caller.
        Try
            ' Each numeric string goes through CDbl, which reads it with the current culture, and
            ' then through Str, which always writes a period as the decimal separator and adds a
            ' leading space for non-negative values. Trim removes that space. For example, "12,5"
            ' under a comma-decimal culture becomes 12.5, then " 12.5", then "12.5". The integer
            ' flags are joined in as they are.
            cmdR2 = New SqlClient.SqlCommand("Update tbl_chmst SET ch_grp = @ch_grp,ch_snf =@ch_snf ,ch_ttskod =@ch_ttskod, ch_ad =@ch_ad,ozelkod1 =@ozelkod1,ozelkod2 =@ozelkod2 ,vfisvade =" & Trim(Str(CDbl(vfisvade_) * 1)) & ",ftravade =" & Trim(Str(CDbl(ftravade_) * 1)) & ",vfisiskyuz =" & Trim(Str(CDbl(vfisiskyuz_) * 1)) & ",ftraiskyuz =" & Trim(Str(CDbl(ftraiskyuz_) * 1)) & ",vfislimit =" & Trim(Str(CDbl(vfislimit_) * 1)) & ",chlimit =" & Trim(Str(CDbl(chlimit_) * 1)) & ", uet_stk=@uet_stk,tkvfslmt =" & Trim(Str(CDbl(tkvfslmt_) * 1)) & ",tkchmlmt=" & Trim(Str(CDbl(tkchmlmt_) * 1)) & ", vadetur =@vadetur,vadegun =@vadegun,iznalfat =" & Isatici_ & ",mrkvrs =" & Iveresiye_ & ",pvdvrs=" & Iveresiye_ & ",smsvrs=" & Isms_ & ",webary=" & Iweb_ & ",sahplk =" & Isahiplik_ & ",grpint =" & grpint_ & ",snfint=" & snfint_ & ",iletadres =@adres ,iletilce =@iletilce, iletil=@iletil,telefon1=@tel1,telefon2=@tel2,fax=@fax,url =@web,firmamail=@mail,yetkili=@yetkili,yetkiligsm=@gsm,yetkilimail=@mail,fat_adres=@adres,fat_ilce=@iletilce,fat_il=@iletil,vdaire=@vdaire,vno=@vno,tckimlik=@tckimlik,chresim=@chresim,prjkod=@prjkod  WHERE ch_kod =@ch_kod", conR)
            ' Iveresiye_ fills both mrkvrs and pvdvrs, @mail fills both firmamail and yetkilimail,
            ' and the address, district and province values fill both the ilet and fat_ columns.
            ' One input therefore updates two columns each time.
            With cmdR2.Parameters
                ' If(x, "") turns a Nothing argument into an empty string, so no parameter is ever
                ' added with a null value. The same pattern is used in every method below.
                .AddWithValue("@ch_grp", If(ch_grp_, ""))
                .AddWithValue("@ch_snf", If(ch_snf_, ""))
                .AddWithValue("@ch_ttskod", If(ch_ttskod_, ""))
                .AddWithValue("@ch_ad", If(ch_ad_, ""))
                .AddWithValue("@ozelkod1", If(ozelkod1_, ""))
                .AddWithValue("@ozelkod2", If(ozelkod2_, ""))
                .AddWithValue("@uet_stk", If(uet_stk_, ""))
                .AddWithValue("@vadetur", If(vadetur_, ""))
                .AddWithValue("@vadegun", If(vadegun_, ""))
                .AddWithValue("@adres", If(adres_, ""))
                .AddWithValue("@iletilce", If(iletilce_, ""))
                .AddWithValue("@iletil", If(iletil_, ""))
                .AddWithValue("@tel1", If(tel1_, ""))
                .AddWithValue("@tel2", If(tel2_, ""))
                .AddWithValue("@fax", If(fax_, ""))
                .AddWithValue("@web", If(web_, ""))
                .AddWithValue("@mail", If(mail_, ""))
                .AddWithValue("@yetkili", If(yetkili_, ""))
                .AddWithValue("@gsm", If(gsm_, ""))
                .AddWithValue("@vdaire", If(vdaire_, ""))
                .AddWithValue("@vno", If(vno_, ""))
                .AddWithValue("@tckimlik", If(tckimlik_, ""))
                .AddWithValue("@chresim", If(chresim_, ""))
                .AddWithValue("@prjkod", If(prjkod_, ""))
                .AddWithValue("@ch_kod", If(ch_kod_, ""))
            End With
            ' The row count returned here is ignored, so updating a ch_kod that does not exist
            ' still counts as success.
            cmdR2.ExecuteNonQuery()
            int_chkkayit1 = 1
        Catch ex As Exception
            int_chkkayit1 = 0
            xmesaj("UPT tbl_chmst", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one row into rpr_emthrk. The stored date is the tarih_ string converted on the
    ''' server, while the donem month comes from a parse done here.
    ''' </summary>
    Public Sub save_rpremthrk(ByVal stk_kod_ As String, ByVal stk_ad_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal aciklama_ As String, ByVal giren_ As String, ByVal cikan_ As String, ByVal bakiye_ As String, ByVal islemtur_ As String, ByVal islemfiyati_ As String, ByVal vrdno_ As String, ByVal hfisno_ As String, ByVal mvrno_ As String)

        ' stk_ad_ and aciklama_ are cut to their first 100 characters before being bound.
        If Len(stk_ad_) > 100 Then stk_ad_ = Mid$(stk_ad_, 1, 100)
        If Len(aciklama_) > 100 Then aciklama_ = Mid$(aciklama_, 1, 100)
        ' CDate reads tarih_ with the current culture. If the text is not a date, today's date is
        ' used instead, so donem is always filled.
        Try
            hartar = CDate(tarih_)
        Catch ex As Exception
            hartar = Date.Today
        End Try
        ' Month.ToString gives one or two digits, and a single digit gets a leading zero. For
        ' example, 7 becomes "7" and then "07", while 11 stays "11".
        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then
            har_ay = "0" & har_ay
        End If
        a1sql = "INSERT INTO [rpr_emthrk] ([stk_kod],[stk_ad],[tarih],[belgeno],[aciklama],[giren],[cikan],[bakiye],[islemtur],[islemfiyati],[vrdno],[hfisno],[mvrno],[donem]) VALUES "
        ' The numeric conversions here are outside both Try blocks. A non-numeric giren_, cikan_,
        ' bakiye_ or islemfiyati_ therefore throws to the caller before any connection is opened.
        ' convert(datetime, @tarih, 103) makes the server read the raw tarih_ text as dd/mm/yyyy.
        a2sql = " (@stk_kod,@stk_ad, convert(datetime,@tarih,103) , @belgeno,@aciklama," & Trim(Str(CDbl(giren_) * 1)) & "," & Trim(Str(CDbl(cikan_) * 1)) & "," & Trim(Str(CDbl(bakiye_) * 1)) & ",@islemtur," & Trim(Str(CDbl(islemfiyati_) * 1)) & ",@vrdno,@hfisno,@mvrno,'" & har_ay & "')"
        Try
            ' The connection string is read from the main form's label on every call, so a change
            ' to that label takes effect on the next insert.
            DBRPA1.ConnectionString = MDI1.lblstrCN.Text
            cmdRPA1.Connection = DBRPA1
            DBRPA1.Open()
            cmdRPA1.CommandText = a1sql & a2sql
            With cmdRPA1.Parameters
                .Clear()
                .AddWithValue("@stk_kod", If(stk_kod_, ""))
                .AddWithValue("@stk_ad", If(stk_ad_, ""))
                .AddWithValue("@tarih", If(tarih_, ""))
                .AddWithValue("@belgeno", If(belgeno_, ""))
                .AddWithValue("@aciklama", If(aciklama_, ""))
                .AddWithValue("@islemtur", If(islemtur_, ""))
                .AddWithValue("@vrdno", If(vrdno_, ""))
                .AddWithValue("@hfisno", If(hfisno_, ""))
                .AddWithValue("@mvrno", If(mvrno_, ""))
            End With
            cmdRPA1.ExecuteNonQuery()
            DBRPA1.Close()
        Catch ex As Exception
            xmesaj("INS rpremthrk", Err.Description, False)
            DBRPA1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one line item into rpr_chhdt. The tutar column is not passed in but computed here
    ''' from the quantity and the unit price.
    ''' </summary>
    Public Sub save_rprchhdt(ByVal stk_kod_ As String, ByVal sad_ As String, ByVal miktar_ As String, ByVal birimfiyat_ As String, ByVal belgeid_ As String)
        ' tutar equals miktar times birimfiyat. For example, "3" and "2,5" under a comma-decimal
        ' culture give 7.5. CStr and the later CDbl both use the current culture, so the value
        ' comes back the same for the SQL literal. A non-numeric argument throws here, outside the
        ' Try.
        arartut = CStr(CDbl(miktar_) * CDbl(birimfiyat_))
        a1sql = "INSERT INTO [rpr_chhdt] ([stk_kod],[sad],[miktar],[birimfiyat],[tutar],[belgeid]) VALUES (@stk_kod,@sad," & Trim(Str(CDbl(miktar_) * 1)) & "," & Trim(Str(CDbl(birimfiyat_) * 1)) & "," & Trim(Str(CDbl(arartut) * 1)) & ",@belgeid)"
        Try
            DBRPA1.ConnectionString = MDI1.lblstrCN.Text
            cmdRPA1.Connection = DBRPA1
            DBRPA1.Open()
            cmdRPA1.CommandText = a1sql
            With cmdRPA1.Parameters
                .Clear()
                .AddWithValue("@stk_kod", If(stk_kod_, ""))
                .AddWithValue("@sad", If(sad_, ""))
                .AddWithValue("@belgeid", If(belgeid_, ""))
            End With
            cmdRPA1.ExecuteNonQuery()
            DBRPA1.Close()
        Catch ex As Exception
            xmesaj("INS rprchhdt", Err.Description, False)
            DBRPA1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one row into rpr_chhrk. Text is cut to 150 characters for ch_ad_ and aciklama_ and
    ''' to 10 characters for the two stock codes. No donem is computed for this table.
    ''' </summary>
    Public Sub save_rprchhrk(ByVal ch_kod_ As String, ByVal ch_ad_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal aciklama_ As String, ByVal borc_ As String, ByVal alacak_ As String, ByVal bakiye_ As String, ByVal islemtur_ As String, ByVal ch_plaka_ As String, ByVal karsitur_ As String, ByVal vardiyano_ As String, ByVal ftrno_ As String, ByVal vadetarih_ As String, ByVal odenen_ As String, ByVal kalan_ As String, ByVal litrebak_ As String, ByVal iskontotutar_ As String, ByVal kkskod_ As String, ByVal iskkkod_ As String, ByVal belgeid_ As String, ByVal stkod1_ As String, ByVal stmik1_ As String, ByVal stbrf1_ As String, ByVal stkod2_ As String, ByVal stmik2_ As String, ByVal stbrf2_ As String)

        If Len(ch_ad_) > 150 Then ch_ad_ = Mid$(ch_ad_, 1, 150)
        If Len(aciklama_) > 150 Then aciklama_ = Mid$(aciklama_, 1, 150)
        If Len(stkod1_) > 10 Then stkod1_ = Mid$(stkod1_, 1, 10)
        If Len(stkod2_) > 10 Then stkod2_ = Mid$(stkod2_, 1, 10)

        a1sql = "INSERT INTO [rpr_chhrk] ([ch_kod],[ch_ad],[tarih],[belgeno],[aciklama],[borc],[alacak],[bakiye],[islemtur],[ch_plaka],[karsitur],[vardiyano],[ftrno],[vadetarih],[odenen],[kalan],[litrebak],[iskontotutar],[kkskod],[iskkkod],[belgeid],[stkod1],[stmik1],[stbrf1],[stkod2],[stmik2],[stbrf2],[stkod3],[stmik3],[stbrf3]) VALUES "

        ' Both tarih and vadetarih are converted on the server with style 103, so each must arrive
        ' as dd/mm/yyyy text. Only two stock slots come from the arguments. The third slot is
        ' always written as the literals 0, 0 and 1 for stkod3, stmik3 and stbrf3.
        a2sql = " (@ch_kod,@ch_ad, convert(datetime,@tarih,103) , @belgeno,@aciklama," & Trim(Str(CDbl(borc_) * 1)) & "," & Trim(Str(CDbl(alacak_) * 1)) & "," & Trim(Str(CDbl(bakiye_) * 1)) & ",@islemtur,@ch_plaka,@karsitur,@vardiyano,@ftrno, convert(datetime,@vadetarih,103) , " & Trim(Str(CDbl(odenen_) * 1)) & "," & Trim(Str(CDbl(kalan_) * 1)) & "," & Trim(Str(CDbl(litrebak_) * 1)) & "," & Trim(Str(CDbl(iskontotutar_) * 1)) & ",@kkskod,@iskkkod,@belgeid,@stkod1," & Trim(Str(CDbl(stmik1_) * 1)) & "," & Trim(Str(CDbl(stbrf1_) * 1)) & ",@stkod2," & Trim(Str(CDbl(stmik2_) * 1)) & "," & Trim(Str(CDbl(stbrf2_) * 1)) & ",0,0,1)"
        Try
            ' Uses the DBRPA2 pair. The ConnectionString assignment succeeds only because every
            ' DBRPA2 method closes the connection when it finishes.
            DBRPA2.ConnectionString = MDI1.lblstrCN.Text
            cmdRPA2.Connection = DBRPA2
            DBRPA2.Open()
            cmdRPA2.CommandText = a1sql & a2sql
            With cmdRPA2.Parameters
                .Clear()
                .AddWithValue("@ch_kod", If(ch_kod_, ""))
                .AddWithValue("@ch_ad", If(ch_ad_, ""))
                .AddWithValue("@tarih", If(tarih_, ""))
                .AddWithValue("@belgeno", If(belgeno_, ""))
                .AddWithValue("@aciklama", If(aciklama_, ""))
                .AddWithValue("@islemtur", If(islemtur_, ""))
                .AddWithValue("@ch_plaka", If(ch_plaka_, ""))
                .AddWithValue("@karsitur", If(karsitur_, ""))
                .AddWithValue("@vardiyano", If(vardiyano_, ""))
                .AddWithValue("@ftrno", If(ftrno_, ""))
                .AddWithValue("@vadetarih", If(vadetarih_, ""))
                .AddWithValue("@kkskod", If(kkskod_, ""))
                .AddWithValue("@iskkkod", If(iskkkod_, ""))
                .AddWithValue("@belgeid", If(belgeid_, ""))
                .AddWithValue("@stkod1", If(stkod1_, ""))
                .AddWithValue("@stkod2", If(stkod2_, ""))
            End With
            cmdRPA2.ExecuteNonQuery()
            DBRPA2.Close()
        Catch ex As Exception
            xmesaj("INS rprchhrk", Err.Description, False)
            DBRPA2.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one row into rpr_prshrk, after cutting prs_ad_ to 50 characters and aciklama_ to
    ''' 100. It fills donem with the same fall-back-to-today month logic as save_rpremthrk.
    ''' </summary>
    Public Sub save_rprprshrk(ByVal prs_kod_ As String, ByVal prs_ad_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal aciklama_ As String, ByVal borc_ As String, ByVal alacak_ As String, ByVal bakiye_ As String, ByVal islemtur_ As String, ByVal vrdno_ As String)
        If Len(prs_ad_) > 50 Then prs_ad_ = Mid$(prs_ad_, 1, 50)
        If Len(aciklama_) > 100 Then aciklama_ = Mid$(aciklama_, 1, 100)

        Try
            hartar = CDate(tarih_)
        Catch ex As Exception
            hartar = Date.Today
        End Try
        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then
            har_ay = "0" & har_ay
        End If
        a1sql = "INSERT INTO [rpr_prshrk] ([prs_kod],[prs_ad],[tarih],[belgeno],[aciklama],[borc],[alacak],[bakiye],[islemtur],[vrdno],[donem]) VALUES"

        ' The month string is joined into the SQL between quotes. Because of the zero-padding
        ' above, the value is always two characters.
        a2sql = " (@prs_kod,@prs_ad, convert(datetime,@tarih,103) , @belgeno,@aciklama," & Trim(Str(CDbl(borc_) * 1)) & "," & Trim(Str(CDbl(alacak_) * 1)) & "," & Trim(Str(CDbl(bakiye_) * 1)) & ",@islemtur,@vrdno,'" & har_ay & "')"
        Try
            DBRPA2.ConnectionString = MDI1.lblstrCN.Text
            cmdRPA2.Connection = DBRPA2
            DBRPA2.Open()
            cmdRPA2.CommandText = a1sql & a2sql
            With cmdRPA2.Parameters
                .Clear()
                .AddWithValue("@prs_kod", If(prs_kod_, ""))
                .AddWithValue("@prs_ad", If(prs_ad_, ""))
                .AddWithValue("@tarih", If(tarih_, ""))
                .AddWithValue("@belgeno", If(belgeno_, ""))
                .AddWithValue("@aciklama", If(aciklama_, ""))
                .AddWithValue("@islemtur", If(islemtur_, ""))
                .AddWithValue("@vrdno", If(vrdno_, ""))
            End With
            cmdRPA2.ExecuteNonQuery()
            DBRPA2.Close()
        Catch ex As Exception
            xmesaj("INS rprprshrk", Err.Description, False)
            DBRPA2.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one row into rpr_bnkhrk, after cutting hsp_ad_ to 50 characters and aciklama_ to 80.
    ''' The two exchange rates go through the same CDbl/Str/Trim path as the amounts, so they always
    ''' reach SQL with a period as the decimal separator.
    ''' </summary>
    Public Sub save_rprbnkDet(ByVal hsp_kod_ As String, ByVal hsp_ad_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal aciklama_ As String, ByVal borc_ As String, ByVal alacak_ As String, ByVal bakiye_ As String, ByVal islemtur_ As String, ByVal doviz_ As String, ByVal dovizalkur_ As String, ByVal dovizsatkur_ As String, ByVal vrdno_ As String, ByVal karsitur_ As String, ByVal referansno_ As String, ByVal poskod_ As String)
        If Len(hsp_ad_) > 50 Then hsp_ad_ = Mid$(hsp_ad_, 1, 50)
        If Len(aciklama_) > 80 Then aciklama_ = Mid$(aciklama_, 1, 80)
        a1sql = "INSERT INTO [rpr_bnkhrk] ([hsp_kod],[hsp_ad],[tarih],[belgeno],[aciklama],[borc],[alacak],[bakiye],[islemtur],[doviz],[dovizalkur],[dovizsatkur],[vrdno],[karsitur],[referansno],[poskod]) VALUES "

        a2sql = " (@hsp_kod,@hsp_ad, convert(datetime,@tarih,103) , @belgeno,@aciklama," & Trim(Str(CDbl(borc_) * 1)) & "," & Trim(Str(CDbl(alacak_) * 1)) & "," & Trim(Str(CDbl(bakiye_) * 1)) & ",@islemtur,@doviz," & Trim(Str(CDbl(dovizalkur_) * 1)) & "," & Trim(Str(CDbl(dovizsatkur_) * 1)) & ",@vrdno,@karsitur,@referansno,@poskod)"
        Try
            DBRPA2.ConnectionString = MDI1.lblstrCN.Text
            cmdRPA2.Connection = DBRPA2
            DBRPA2.Open()
            cmdRPA2.CommandText = a1sql & a2sql
            With cmdRPA2.Parameters
                .Clear()
                .AddWithValue("@hsp_kod", If(hsp_kod_, ""))
                .AddWithValue("@hsp_ad", If(hsp_ad_, ""))
                .AddWithValue("@tarih", If(tarih_, ""))
                .AddWithValue("@belgeno", If(belgeno_, ""))
                .AddWithValue("@aciklama", If(aciklama_, ""))
                .AddWithValue("@islemtur", If(islemtur_, ""))
                .AddWithValue("@doviz", If(doviz_, ""))
                .AddWithValue("@vrdno", If(vrdno_, ""))
                .AddWithValue("@karsitur", If(karsitur_, ""))
                .AddWithValue("@referansno", If(referansno_, ""))
                .AddWithValue("@poskod", If(poskod_, ""))
            End With
            cmdRPA2.ExecuteNonQuery()
            DBRPA2.Close()
        Catch ex As Exception
            xmesaj("INS rprbnkhrk", Err.Description, False)
            DBRPA2.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one row into rpr_pchhrk. Five text fields are each cut to 50 characters. tutar is
    ''' taken as given and not checked against miktar times birimfiyat.
    ''' </summary>
    Public Sub save_rprPCHhrk(ByVal pch_kod_ As String, ByVal pch_ad_ As String, ByVal kartno_ As String, ByVal kullanici_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal aciklama_ As String, ByVal borc_ As String, ByVal alacak_ As String, ByVal bakiye_ As String, ByVal islemtur_ As String, ByVal stkod_ As String, ByVal stkad_ As String, ByVal miktar_ As String, ByVal birimfiyat_ As String, ByVal tutar_ As String, ByVal prm_no_ As String, ByVal prom_ad_ As String, ByVal plaka_ As String)
        If Len(pch_ad_) > 50 Then pch_ad_ = Mid$(pch_ad_, 1, 50)
        If Len(kullanici_) > 50 Then kullanici_ = Mid$(kullanici_, 1, 50)
        If Len(aciklama_) > 50 Then aciklama_ = Mid$(aciklama_, 1, 50)
        If Len(stkad_) > 50 Then stkad_ = Mid$(stkad_, 1, 50)
        If Len(prom_ad_) > 50 Then prom_ad_ = Mid$(prom_ad_, 1, 50)
        a1sql = "INSERT INTO [rpr_pchhrk] ([pch_kod],[pch_ad],[kartno],[kullanici],[tarih],[belgeno],[aciklama],[borc],[alacak],[bakiye],[islemtur],[stkod],[stkad],[miktar],[birimfiyat],[tutar],[sahip],[prm_no],[prom_ad],[plaka]) " &
            " VALUES "

        ' The sahip column always receives the fixed literal 'Ati' and never a caller value.
        ' Unlike tarih, kartno is bound as a plain parameter with no conversion.
        a2sql = " (@pch_kod,@pch_ad,@kartno,@kullanici, convert(datetime,@tarih,103) , @belgeno,@aciklama," & Trim(Str(CDbl(borc_) * 1)) & "," & Trim(Str(CDbl(alacak_) * 1)) & "," & Trim(Str(CDbl(bakiye_) * 1)) & ",@islemtur,@stkod,@stkad," & Trim(Str(CDbl(miktar_) * 1)) & "," & Trim(Str(CDbl(birimfiyat_) * 1)) & "," & Trim(Str(CDbl(tutar_) * 1)) & ",'Ati',@prm_no,@prom_ad,@plaka)"
        Try
            DBRPA2.ConnectionString = MDI1.lblstrCN.Text
            cmdRPA2.Connection = DBRPA2
            DBRPA2.Open()
            cmdRPA2.CommandText = a1sql & a2sql
            With cmdRPA2.Parameters
                .Clear()
                .AddWithValue("@pch_kod", If(pch_kod_, ""))
                .AddWithValue("@pch_ad", If(pch_ad_, ""))
                .AddWithValue("@kartno", If(kartno_, ""))
                .AddWithValue("@kullanici", If(kullanici_, ""))
                .AddWithValue("@tarih", If(tarih_, ""))
                .AddWithValue("@belgeno", If(belgeno_, ""))
                .AddWithValue("@aciklama", If(aciklama_, ""))
                .AddWithValue("@islemtur", If(islemtur_, ""))
                .AddWithValue("@stkod", If(stkod_, ""))
                .AddWithValue("@stkad", If(stkad_, ""))
                .AddWithValue("@prm_no", If(prm_no_, ""))
                .AddWithValue("@prom_ad", If(prom_ad_, ""))
                .AddWithValue("@plaka", If(plaka_, ""))
            End With
            cmdRPA2.ExecuteNonQuery()
            DBRPA2.Close()
        Catch ex As Exception
            xmesaj("INS rprpchhrk", Err.Description, False)
            DBRPA2.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Inserts one row into rpr_gghrk on the third connection pair. The truncation widths (50 and
    ''' 100) and the donem derivation are the same as in save_rprprshrk.
    ''' </summary>
    Public Sub save_rprggkhrk(ByVal gg_kod_ As String, ByVal gg_ad_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal aciklama_ As String, ByVal borc_ As String, ByVal alacak_ As String, ByVal bakiye_ As String, ByVal islemtur_ As String, ByVal vrdno_ As String)
        If Len(gg_ad_) > 50 Then gg_ad_ = Mid$(gg_ad_, 1, 50)
        If Len(aciklama_) > 100 Then aciklama_ = Mid$(aciklama_, 1, 100)

        ' When tarih_ cannot be parsed, donem becomes the current month, while the server still
        ' receives the original tarih_ text for the tarih column.
        Try
            hartar = CDate(tarih_)
        Catch ex As Exception
            hartar = Date.Today
        End Try
        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then
            har_ay = "0" & har_ay
        End If
        a1sql = "INSERT INTO [rpr_gghrk] ([gg_kod],[gg_ad],[tarih],[belgeno],[aciklama],[borc],[alacak],[bakiye],[islemtur],[vrdno],[donem]) VALUES "

        a2sql = " (@gg_kod,@gg_ad, convert(datetime,@tarih,103) , @belgeno,@aciklama," & Trim(Str(CDbl(borc_) * 1)) & "," & Trim(Str(CDbl(alacak_) * 1)) & "," & Trim(Str(CDbl(bakiye_) * 1)) & ",@islemtur,@vrdno,'" & har_ay & "')"
        Try
            DBRPA3.ConnectionString = MDI1.lblstrCN.Text
            cmdRPA3.Connection = DBRPA3
            DBRPA3.Open()
            cmdRPA3.CommandText = a1sql & a2sql
            With cmdRPA3.Parameters
                .Clear()
                .AddWithValue("@gg_kod", If(gg_kod_, ""))
                .AddWithValue("@gg_ad", If(gg_ad_, ""))
                .AddWithValue("@tarih", If(tarih_, ""))
                .AddWithValue("@belgeno", If(belgeno_, ""))
                .AddWithValue("@aciklama", If(aciklama_, ""))
                .AddWithValue("@islemtur", If(islemtur_, ""))
                .AddWithValue("@vrdno", If(vrdno_, ""))
            End With
            cmdRPA3.ExecuteNonQuery()
            DBRPA3.Close()
        Catch ex As Exception
            ' Errors are reported with the "INS rprgghrk" label so that the message names the
            ' failing insert. The method returns normally and does not tell the caller that the
            ' insert failed.
            xmesaj("INS rprgghrk", Err.Description, False)
            DBRPA3.Close()
        End Try
    End Sub

End Module
