' Copies personnel and bank master data from a source database into the target database whose
' connection string is in lblSTRCNP8, and carries each card's balance forward as an opening
' "Devir" movement. The P8 routines read source rows through form-level readers
' (DB/CmdSQL/ReadSQL, or coneski1/cmd2S/dread2S). For each row they call an ekle_ or save_
' routine, which opens its own target connection, inserts one row and closes the connection again.
' The insert routines rethrow any error, so the calling loop ends at the first failing row, keeps
' the rows already inserted and reports the error through mesekle. Button6 runs the bank side: it
' clears four target tables and then calls the bank transfer routines in a fixed order.
Imports System
Imports System.IO.File
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.Data.SqlClient

Partial Public Class frm_zzdevir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the personnel cards of the branch in txtsubeno from the source and writes each one to
    ''' the target. A card with a nonzero balance also gets one opening movement.
    ''' </summary>
    Public Sub P8prskartaktar() ' PERSONEL kartları aktarma
        Try

            ' The source connection comes from lblstrCN. The target string, lblSTRCNP8, goes to
            ' every insert routine, and those routines use their own connection objects. DB is
            ' busy with the open reader, so the inserts cannot run on it.
            DB.ConnectionString = lblstrCN.Text
            CmdSQL.Connection = DB
            DB.Open()
            ' Str always writes a period as the decimal separator and puts a leading space before
            ' positive numbers, which Trim removes. Branch "3" therefore becomes "sbid =3". A
            ' non-numeric txtsubeno makes CDbl throw, and the Catch below reports it.
            CmdSQL.CommandText = "Select * From tbl_prsmst where sbid =" & Trim(Str(CDbl(txtsubeno.Text) * 1)) & " order by prs_kod"
            ReadSQL = CmdSQL.ExecuteReader

            Do While ReadSQL.Read()
                ' The balance text goes through CDbl, so a NULL prsbakiye (empty text) throws and
                ' ends the whole transfer.
                gelprsbak = CDbl(ReadSQL("prsbakiye").ToString) * 1

                ' When chk_neprs is ticked, negative balances are carried as zero. The card then
                ' gets balance 0 and no opening movement. Positive balances pass through
                ' unchanged.
                If chk_neprs.Checked = True Then
                    If CDbl(gelprsbak) * 1 < 0 Then
                        gelprsbak = "0"
                    Else
                        gelprsbak = CDbl(ReadSQL("prsbakiye").ToString) * 1 ' Bu yazılmazsa alttaki nelboj degisken nasıl oluyor ise kullanuor
                    End If
                Else
                    gelprsbak = CDbl(ReadSQL("prsbakiye").ToString) * 1 ' Bu yazılmazsa alttaki nelboj degisken nasıl oluyor ise kullanuor
                End If

                ' A SQL bit column gives "True" or "False" through ToString. Only "True" maps to
                ' 1, so False and NULL both become 0.
                If ReadSQL("mrkvrd").ToString = "True" Then
                    inpmrkvrd = 1
                Else
                    inpmrkvrd = 0
                End If

                If ReadSQL("pvdizn").ToString = "True" Then
                    inppvd = 1
                Else
                    inppvd = 0
                End If

                If ReadSQL("mrkvrs").ToString = "True" Then
                    inpvrsye = 1
                Else
                    inpvrsye = 0
                End If
                prsbakiye = gelprsbak

                ' Several target fields are fixed here: email "@", aktifpasif 0, maasgunu "1",
                ' webary, grpint and agitutar 0, status "Aktif" and target branch 1. prjtxt
                ' receives prs_kod again. The card's prsbakiye is set to the carried balance,
                ' which is also posted as a movement below.
                ekle_devirpersmaster(ReadSQL("prs_grp").ToString, ReadSQL("prs_kod").ToString, ReadSQL("prs_otokod").ToString, ReadSQL("prs_ad").ToString,
                                     ReadSQL("aciklama").ToString, ReadSQL("ozelkod1").ToString, ReadSQL("ozelkod2").ToString, ReadSQL("adres").ToString, ReadSQL("ilce").ToString,
                                     ReadSQL("il").ToString, ReadSQL("telefon").ToString, ReadSQL("gsm").ToString, "@", 0, "1", ReadSQL("netmaas").ToString, ReadSQL("sigortano").ToString,
                                     ReadSQL("tckimlik").ToString, inpmrkvrd, inppvd, inpvrsye, 0, 0, 0, ReadSQL("prjkod").ToString, ReadSQL("prs_kod").ToString, "c:\ati\yok.jpg", lblSTRCNP8.Text, "Aktif", gelprsbak, 1)
                tlme.Text = ReadSQL("prs_ad").ToString
                ' Shows the current name in tlme and lets the form repaint during a long loop.
                Application.DoEvents()

                ' The sign picks the side. A balance of 250 posts borc 250 and alacak 0. A balance
                ' of -75 posts borc 0 and alacak 75. A balance of 0 posts no movement.
                If CDbl(prsbakiye) * 1 > 0 Then
                    ' The date is today's short date plus " 00:01". The insert converts it with
                    ' SQL style 103 (dd/mm/yyyy), so it relies on a day-first short date format.
                    ' The movement gets a new document number from belgenoolustur and a belgeid
                    ' from sidolustur.
                    ekle_prsdevirhrk(ReadSQL("prs_kod").ToString, Now.ToShortDateString & " 00:01", belgenoolustur, txtdaciklama.Text, prsbakiye, "0", "Devir", "0", "Devir", "0", sidolustur, "0", "0", "0", lblSTRCNP8.Text, "1")
                ElseIf CDbl(prsbakiye) * 1 < 0 Then
                    ekle_prsdevirhrk(ReadSQL("prs_kod").ToString, Now.ToShortDateString & " 00:01", belgenoolustur, txtdaciklama.Text, "0", CDbl(prsbakiye) * -1, "Devir", "0", "Devir", "0", sidolustur, "0", "0", "0", lblSTRCNP8.Text, "1")
                End If
            Loop
            ' Closing DB also ends ReadSQL, so the next P8 routine can reuse the same connection
            ' and command objects.
            DB.Close()

            tlme.Text = "PRS.Kartlar Aktarıldı"
            mesekle(False, "PRS Kartları Aktarıldı.")
        Catch ex As Exception
            ' Any failure, whether reading, converting or an insert rethrown from below, ends the
            ' loop here. The error is logged through mesekle as an error entry.
            mesekle(True, "Hata/PRS Kartları :" & Err.Description)
            DB.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one row into tbl_prshrk on the target connection. Text values go in as parameters.
    ''' Amounts, branch and islemozel2 are written as numeric literals.
    ''' </summary>
    Public Sub ekle_prsdevirhrk(ByVal prs_kod_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal aciklama_ As String, ByVal borc_ As String, ByVal alacak_ As String, ByVal islemtur_ As String,
    ByVal vrdno_ As String, ByVal karsitur_ As String, ByVal karsikod_ As String, ByVal belgeid_ As String, ByVal islemozel1_ As String, ByVal islemozel2_sayisal As String, ByVal prjkod_ As String, ByVal konnektSTR_ As String, ByVal sbidd_ As String)

        ' Each value is cut to a fixed maximum length (20, 30 or 80 characters) before the insert.
        ' A 25-character prs_kod keeps only its first 20 characters.
        If Len(prs_kod_) > 20 Then prs_kod_ = prs_kod_.Substring(0, 20)
        If Len(belgeno_) > 30 Then belgeno_ = belgeno_.Substring(0, 30)
        If Len(aciklama_) > 80 Then aciklama_ = aciklama_.Substring(0, 80)
        If Len(islemtur_) > 20 Then islemtur_ = islemtur_.Substring(0, 20)
        If Len(vrdno_) > 30 Then vrdno_ = vrdno_.Substring(0, 30)
        If Len(karsitur_) > 20 Then karsitur_ = karsitur_.Substring(0, 20)
        If Len(karsikod_) > 30 Then karsikod_ = karsikod_.Substring(0, 30)
        If Len(belgeid_) > 30 Then belgeid_ = belgeid_.Substring(0, 30)

        aprstr = "INSERT INTO [tbl_prshrk] ([prs_kod],[tarih],[belgeno],[aciklama],[borc],[alacak],[islemtur],[vrdno],[karsitur]," _
                    & "[karsikod],[belgeid],[pi_crt],[sahip],[islemfiyatsecim],[donem],[sbid],[islozel1],[islozel2],[islozel3]) VALUES "

        ' @tarih fills both tarih and pi_crt. sahip is fixed to 'Devir', islemfiyatsecim to '1',
        ' donem to the current month number (March gives '3') and islozel3 to 0. Amounts pass
        ' through CDbl and Str, so "75" becomes the literal 75. A non-numeric amount throws before
        ' any connection is opened.
        strSql = aprstr & " (@prs_kod, convert(datetime,@tarih,103) , @belgeno,@aciklama, " _
            & Trim(Str(CDbl(borc_) * 1)) & " , " & Trim(Str(CDbl(alacak_) * 1)) & " ,@islemtur," _
            & "@vrdno,@karsitur,@karsikod,@belgeid" _
            & ", convert(datetime,@tarih,103) , 'Devir','1','" & Date.Today.Month.ToString & "'," & Trim(Str(CDbl(sbidd_) * 1)) & ",@islozel1," & Trim(Str(CDbl(islemozel2_sayisal) * 1)) & ",0 )"

        Try
            ' A connection is opened and closed per row, and the connection string is reset on
            ' each call. Successive calls may therefore use different targets.
            DBIND4.ConnectionString = konnektSTR_
            cmdIND4.Connection = DBIND4
            DBIND4.Open()
            cmdIND4.CommandText = strSql
            ' cmdIND4 is reused across calls, so the previous row's parameters must be cleared
            ' first. Otherwise the duplicate names would make the command fail.
            cmdIND4.Parameters.Clear()
            ' If() turns Nothing into an empty string, so every placeholder receives a value.
            cmdIND4.Parameters.AddWithValue("@prs_kod", If(prs_kod_, ""))
            cmdIND4.Parameters.AddWithValue("@tarih", If(tarih_, ""))
            cmdIND4.Parameters.AddWithValue("@belgeno", If(belgeno_, ""))
            cmdIND4.Parameters.AddWithValue("@aciklama", If(aciklama_, ""))
            cmdIND4.Parameters.AddWithValue("@islemtur", If(islemtur_, ""))
            cmdIND4.Parameters.AddWithValue("@vrdno", If(vrdno_, ""))
            cmdIND4.Parameters.AddWithValue("@karsitur", If(karsitur_, ""))
            cmdIND4.Parameters.AddWithValue("@karsikod", If(karsikod_, ""))
            cmdIND4.Parameters.AddWithValue("@belgeid", If(belgeid_, ""))
            cmdIND4.Parameters.AddWithValue("@islozel1", If(islemozel1_, ""))
            cmdIND4.ExecuteNonQuery()
            DBIND4.Close()
        Catch ex As Exception
            DBIND4.Close()
            ' The error is rethrown after the connection is closed, leaving the caller's Catch to
            ' report it and stop its loop.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Copies the personnel groups of the branch in txtsubeno from the source into the target, one
    ''' ekle_devirprsgrp call per row.
    ''' </summary>
    Public Sub P8prsgrupaktar() ' PERSONEL GRUP aktarma
        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        ' The connection is opened before the Try. A failure to open therefore goes to the caller
        ' instead of being reported through mesekle.
        DB.Open()
        Try
            CmdSQL.CommandText = "Select * From tbl_prsgrp where sbid =" & Trim(Str(CDbl(txtsubeno.Text) * 1)) & " order by prs_grp"
            ReadSQL = CmdSQL.ExecuteReader
            Do While ReadSQL.Read()

                ' Every group is written with salary day "1" and target branch 1, whatever the
                ' source branch is.
                ekle_devirprsgrp(ReadSQL("prs_grp").ToString, "1",
                          ReadSQL("ilce").ToString, ReadSQL("il").ToString, lblSTRCNP8.Text, "1")
            Loop
            DB.Close()

            tlme.Text = "PRS.Gruplar Aktarıldı"
            mesekle(False, "PRS Grupları Aktarıldı.")
        Catch ex As Exception
            mesekle(True, "Hata/PRS Grupları :" & Err.Description)
            DB.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Inserts one tbl_prsgrp row on the target. Only the group name, district and city come from
    ''' the source. The id comes from sidolustur, and the other columns are fixed values.
    ''' </summary>
    Public Sub ekle_devirprsgrp(ByVal prs_grp_ As String, ByVal maasgunu_ As String, ByVal ilce_ As String,
                            ByVal il_ As String,
                           ByVal konnektSTR_ As String, ByVal sbidd_ As String)

        If Len(prs_grp_) > 20 Then prs_grp_ = prs_grp_.Substring(0, 20)

        aastr2 = "INSERT INTO [tbl_prsgrp] ([prsgrp_id],[prs_grp],[maxuye],[aciklama],[maasgunu],[ilce],[il],[prshesap],[prmtip],[prmyuzde],[avansmaasyz],[uyes],[grp_crt],[sahip],[sbid]) VALUES "

        ' The values are positional: a new id, @prs_grp, maxuye 0, aciklama "-", the salary day,
        ' @ilce and @il. They are followed by the fixed account and premium texts, three zeros,
        ' today's date in style 103, sahip "Devir" and the branch.
        strSql = aastr2 & " ('" & sidolustur() _
                    & "',@prs_grp,0, '" _
                    & "-" & "', " _
                    & Trim(Str(CDbl(maasgunu_) * 1)) & " ," _
                    & "@ilce,@il,'" _
                    & "STD -Standart" & "','" _
                    & "PRMY -Pirim Uygulaması Yok" & "',0,0, 0, convert(datetime,'" & Date.Today.ToShortDateString & "',103) , '" & "Devir" & "', " & Trim(Str(CDbl(sbidd_) * 1)) & " )"

        Try
            DBINF6.ConnectionString = konnektSTR_
            cmdINF6.Connection = DBINF6
            DBINF6.Open()
            cmdINF6.CommandText = strSql
            cmdINF6.Parameters.Clear()
            cmdINF6.Parameters.AddWithValue("@prs_grp", If(prs_grp_, ""))
            cmdINF6.Parameters.AddWithValue("@ilce", If(ilce_, ""))
            cmdINF6.Parameters.AddWithValue("@il", If(il_, ""))
            ' Only the group name is cut to 20 characters. District and city go in at full length.
            cmdINF6.ExecuteNonQuery()
            DBINF6.Close()
        Catch ex As Exception
            DBINF6.Close()
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' Inserts one tbl_prsmst row on the target. Text fields are passed as parameters, and the
    ''' flags, amounts and dates are built into the statement.
    ''' </summary>
    Public Sub ekle_devirpersmaster(ByVal prs_grp_ As String, ByVal prs_kod_ As String, ByVal prs_otokod_ As String, ByVal prs_ad_ As String, ByVal aciklama_ As String,
                                 ByVal ozelkod1_ As String, ByVal ozelkod2_ As String, ByVal adres_ As String, ByVal ilce_ As String, ByVal il_ As String, ByVal telefon_ As String,
                                 ByVal gsm_ As String, ByVal email_ As String, ByVal aktifpasif_ As Integer, ByVal maasgunu_ As String, ByVal netmaas_ As String,
                                 ByVal sigortano_ As String, ByVal tckimlik_ As String, ByVal mrkvrd_ As Integer, ByVal pvdizn_ As Integer, ByVal veresiye_ As Integer, ByVal webary_ As Integer,
                                 ByVal grpint_ As Integer, ByVal agitutar_ As String, ByVal prjkod_ As String, ByVal prjtxt_ As String, ByVal resimyol_ As String,
                                 ByVal konnektSTR_ As String, ByVal durum_ As String, ByVal bakiye_ As String, ByVal sbidd_ As String)

        ' Group, code and auto-code are cut to 20 characters, the name to 100 and the description
        ' to 80. The other text fields are not shortened.
        If Len(prs_grp_) > 20 Then prs_grp_ = prs_grp_.Substring(0, 20)
        If Len(prs_kod_) > 20 Then prs_kod_ = prs_kod_.Substring(0, 20)
        If Len(prs_otokod_) > 20 Then prs_otokod_ = prs_otokod_.Substring(0, 20)
        If Len(prs_ad_) > 100 Then prs_ad_ = prs_ad_.Substring(0, 100)
        If Len(aciklama_) > 80 Then aciklama_ = aciklama_.Substring(0, 80)

        aastr3 = "INSERT INTO [tbl_prsmst] ([prs_grp],[prs_kod],[prs_otokod],[prs_ad],[aciklama],[ozelkod1],[ozelkod2],[adres],[ilce],[il],[telefon],[gsm]," _
                & "[email],[ptakiphesap],[ptakippirim],[primyzd],[avnmaasyzd],[ekmesaiucret],[maasgunu]," _
                & "[netmaas],[sigortano],[tckimlik],[trhisbasi],[trhissonu],[clsmesbas],[clsmesbit],[prsbakiye]," _
                & "[sonislemtar],[prs_crt],[sahip],[kulsenk],[mestur],[durum],[musteritemsil],[mrkvrd],[pvdizn]," _
                & "[mrkvrs],[pvrsye],[opvosisl],[webary],[avmasy],[shplk],[grpint],[sbid],[brsaly],[brdisc],[prjkod],[prjtxt],[prsresim]) VALUES "

        ' Values match columns by position. aktifpasif_ lands in the slot after the two fixed
        ' texts. The four date columns trhisbasi, trhissonu, sonislemtar and prs_crt all get
        ' today's date. veresiye_ fills both mrkvrs and pvrsye. The last numeric pair is brsaly =
        ' agitutar_ and brdisc = netmaas_ - agitutar_, so a net salary of 5000 with agitutar 0
        ' gives 0 and 5000. A new column needs its value at the same position.
        strSql = aastr3 & " (@prs_grp,@prs_kod" _
                 & ",@prs_otokod,@prs_ad,@aciklama" _
                 & ",@ozelkod1," _
                 & "@ozelkod2,@adres" _
                 & ",@ilce,@il,@telefon" _
                 & ",@gsm,@email,'" & "STD -Standart" & "','" & "PRMY -Pirim Uygulaması Yok" & "', " _
                & Trim(Str(CInt(aktifpasif_) * 1)) & " ,0, 0," & Trim(Str(CDbl(maasgunu_) * 1)) & " , " & Trim(Str(CDbl(netmaas_) * 1)) & " ,@sigortano,@tckimlik" _
                & ", convert(datetime,'" & Date.Today.ToShortDateString & "',103), convert(datetime,'" & Date.Today.ToShortDateString & "',103) , '0','0'," & Trim(Str(CDbl(bakiye_) * 1)) & ", convert(datetime,'" & Date.Today.ToShortDateString & "',103), convert(datetime,'" & Date.Today.ToShortDateString & "',103) , '" & "Devir" & "','0','0',@durum, 1," & Trim(Str(CInt(mrkvrd_) * 1)) & " , " & Trim(Str(CInt(pvdizn_) * 1)) & " , " & Trim(Str(CInt(veresiye_) * 1)) & " , " & Trim(Str(CInt(veresiye_) * 1)) & " , 1," & Trim(Str(CInt(webary_) * 1)) & " , 0,0," _
                & Trim(Str(CInt(grpint_))) & " , " & Trim(Str(CDbl(sbidd_) * 1)) & " , " & Trim(Str(agitutar_)) & " , " & Trim(Str(CDbl(netmaas_) * 1 - CDbl(agitutar_) * 1)) & " ,@prjkod,@prjtxt,@prsresim)"

        ' The pattern matches the other inserts: open per call, clear the reused parameters,
        ' execute, close, and rethrow on failure.
        Try
            DBINF1.ConnectionString = konnektSTR_
            cmdINF1.Connection = DBINF1
            DBINF1.Open()
            cmdINF1.CommandText = strSql
            cmdINF1.Parameters.Clear()
            cmdINF1.Parameters.AddWithValue("@prs_grp", If(prs_grp_, ""))
            cmdINF1.Parameters.AddWithValue("@prs_kod", If(prs_kod_, ""))
            cmdINF1.Parameters.AddWithValue("@prs_otokod", If(prs_otokod_, ""))
            cmdINF1.Parameters.AddWithValue("@prs_ad", If(prs_ad_, ""))
            cmdINF1.Parameters.AddWithValue("@aciklama", If(aciklama_, ""))
            cmdINF1.Parameters.AddWithValue("@ozelkod1", If(ozelkod1_, ""))
            cmdINF1.Parameters.AddWithValue("@ozelkod2", If(ozelkod2_, ""))
            cmdINF1.Parameters.AddWithValue("@adres", If(adres_, ""))
            cmdINF1.Parameters.AddWithValue("@ilce", If(ilce_, ""))
            cmdINF1.Parameters.AddWithValue("@il", If(il_, ""))
            cmdINF1.Parameters.AddWithValue("@telefon", If(telefon_, ""))
            cmdINF1.Parameters.AddWithValue("@gsm", If(gsm_, ""))
            cmdINF1.Parameters.AddWithValue("@email", If(email_, ""))
            cmdINF1.Parameters.AddWithValue("@sigortano", If(sigortano_, ""))
            cmdINF1.Parameters.AddWithValue("@tckimlik", If(tckimlik_, ""))
            cmdINF1.Parameters.AddWithValue("@durum", If(durum_, ""))
            cmdINF1.Parameters.AddWithValue("@prjkod", If(prjkod_, ""))
            cmdINF1.Parameters.AddWithValue("@prjtxt", If(prjtxt_, ""))
            cmdINF1.Parameters.AddWithValue("@prsresim", If(resimyol_, ""))
            cmdINF1.ExecuteNonQuery()
            DBINF1.Close()
        Catch ex As Exception
            DBINF1.Close()
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' Runs the bank transfer on the target: it clears the target tables, then copies groups,
    ''' cards, POS criteria and pending slips in that order.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        ' The button stays disabled while the transfer runs, so a second click cannot start an
        ' overlapping run.
        Button6.Enabled = False
        ' delete_tabloKomp is called on the target connection for the four bank tables before
        ' anything is copied.
        delete_tabloKomp("tbl_bnkgrp", lblSTRCNP8.Text)
        delete_tabloKomp("tbl_bnkposdkrt", lblSTRCNP8.Text)
        delete_tabloKomp("tbl_bnkdet", lblSTRCNP8.Text)
        delete_tabloKomp("tbl_bnkhsp", lblSTRCNP8.Text)

        ' Cards follow groups and precede the slips. P8bnkkartaktar, p8bnkposkritaktar and
        ' P8bekleyenslipaktar each catch and log their own errors, so a failure in one still lets
        ' the later steps run.
        P8bnkgrupaktar()
        P8bnkkartaktar()
        p8bnkposkritaktar()
        P8bekleyenslipaktar()

        tlme.Text = "BNK Tamamlandı."
        Button6.Enabled = True
        ' The red text marks the button as already run.
        Button6.ForeColor = Color.Red

    End Sub


    ''' <summary>
    ''' Copies source bank movements flagged poshrk = 1 into the target through ekle_devirbnkdetay.
    ''' Each keeps its amounts, document number and type, but takes today's date.
    ''' </summary>
    Public Sub P8bekleyenslipaktar() ' Bekleyen Slipler aktarma
        Try
            ' This runs on coneski1, which must already be open. The query has no sbid filter, so
            ' flagged rows of every branch are copied.
            cmd2S = New SqlCommand("Select * From tbl_bnkdet where poshrk = 1", coneski1)
            dread2S = cmd2S.ExecuteReader

            Do While dread2S.Read
                ' Currency is fixed to "TL" with rate "1". The counter-type is "Devir", with a new
                ' id from sidolustur. kmsyn and bi_crt are copied from the source row, and the
                ' target branch is "1".
                ekle_devirbnkdetay(dread2S("hsp_kod").ToString(), Now.ToShortDateString, dread2S("belgeno").ToString(), dread2S("aciklama").ToString(), dread2S("borc").ToString(),
                dread2S("alacak").ToString(), dread2S("islemtur").ToString(), "TL", "1", "1", dread2S("vrdno").ToString(), "Devir", "00001",
                sidolustur, "0", "0", dread2S("kmsyn").ToString(), 1, dread2S("bi_crt").ToString(), "0", lblSTRCNP8.Text, dread2S("hsp_kod").ToString(), "1")
            Loop
            dread2S.Close()
            cmd2S.Dispose()
            tlme.Text = "BNK.Bekleyen Slipler Aktarıldı"
            mesekle(False, "BNK POS Bekleyen Slipler Aktarıldı.")
        Catch ex As Exception
            mesekle(True, "Hata/BNK POS Bekleyen Slipler :" & Err.Description)
            dread2S.Close()
            cmd2S.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Copies every POS criteria row from the source into the target through save_bnkkriter.
    ''' </summary>
    Public Sub p8bnkposkritaktar()

        Try


            DB.ConnectionString = lblstrCN.Text
            CmdSQL.Connection = DB
            DB.Open()
            ' There is no sbid filter, so the criteria of all branches go into target branch 1
            ' with sahip "Devir".
            CmdSQL.CommandText = "Select * From tbl_bnkposdkrt"
            ReadSQL = CmdSQL.ExecuteReader

            Do While ReadSQL.Read()


                save_bnkkriter(ReadSQL("krt_id").ToString, ReadSQL("poskod").ToString, ReadSQL("kriter").ToString, ReadSQL("vade").ToString,
                                                ReadSQL("satkom").ToString, lblSTRCNP8.Text, "Devir", "1", 1)

            Loop
            DB.Close()
            tlme.Text = "BNK.Pos Kriterleri Aktarıldı"
            mesekle(False, "BNK POS Kriterleri Aktarıldı")


        Catch ex As Exception
            mesekle(True, "Hata/BNK POS Kriterleri :" & Err.Description)
            DB.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one tbl_bnkposdkrt row on the target. Ids and texts are parameters, while term,
    ''' commission and branch are numeric literals.
    ''' </summary>
    Public Sub save_bnkkriter(ByVal krt_id_ As String, ByVal hesapkod_ As String, ByVal kriter_ As String, ByVal vade_ As String, ByVal komisyon_ As String, ByVal konnektSTR_ As String,
                                  ByVal kullanici_ As String, ByVal subeno_ As String, ByVal a_ As String)

        ' Only the POS code is cut, to 30 characters.
        If Len(hesapkod_) > 30 Then hesapkod_ = hesapkod_.Substring(0, 30)

        ' The single commission value is written to both satkom and muskom. A komisyon of "2.5"
        ' stores 2.5 in each, and krt_crt gets today's date in style 103.
        strSql2 = "INSERT INTO [tbl_bnkposdkrt] ([krt_id],[poskod],[kriter],[vade],[satkom],[muskom],[krt_crt],[sahip],[sbid]) VALUES" _
                & " (@krt_id,@poskod,@kriter, " _
                & Trim(Str(CDbl(vade_) * 1)) & " ," & Trim(Str(CDbl(komisyon_) * 1)) _
                & " ," & Trim(Str(CDbl(komisyon_) * 1)) & ", convert(datetime,'" & Date.Today.ToShortDateString & "',103) , @sahip, " & Trim(Str(CDbl(subeno_) * 1)) & " )"

        Try
            DBR1.ConnectionString = konnektSTR_
            CmdSqlR1.Connection = DBR1
            DBR1.Open()
            CmdSqlR1.CommandText = strSql2
            CmdSqlR1.Parameters.Clear()
            CmdSqlR1.Parameters.AddWithValue("@krt_id", If(krt_id_, ""))
            CmdSqlR1.Parameters.AddWithValue("@poskod", If(hesapkod_, ""))
            CmdSqlR1.Parameters.AddWithValue("@kriter", If(kriter_, ""))
            CmdSqlR1.Parameters.AddWithValue("@sahip", If(kullanici_, ""))
            CmdSqlR1.ExecuteNonQuery()
            DBR1.Close()
        Catch ex As Exception
            DBR1.Close()
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Copies the bank account cards of the branch in txtsubeno from coneski1 into the target. A
    ''' card with a nonzero balance also gets an opening movement through ekle_devirbnkdetay.
    ''' </summary>
    Public Sub P8bnkkartaktar() ' banka kartları aktarma
        Try

            ' This reads through coneski1 and cmd2S, not DB, so coneski1 must be open before the
            ' call. The reader is closed and the command disposed on both exits.
            cmd2S = New SqlCommand("Select * From tbl_bnkhsp where sbid =" & Trim(Str(CDbl(txtsubeno.Text) * 1)) & " order by hsp_kod", coneski1)
            dread2S = cmd2S.ExecuteReader

            Do While dread2S.Read
                gelbnkbak = CDbl(dread2S("hsp_bakiye").ToString) * 1

                ' When chk_nebanka is ticked, a negative balance becomes 0. With it unticked,
                ' -320.5 is carried as is and later posted as alacak 320.5.
                If chk_nebanka.Checked = True Then
                    If CDbl(gelbnkbak) * 1 < 0 Then
                        gelbnkbak = "0"
                    Else
                        gelbnkbak = CDbl(dread2S("hsp_bakiye").ToString) * 1  'Bu yazılmazsa alttaki nelboj değişken nasılolodu ise kullanor
                    End If
                Else
                    gelbnkbak = CDbl(dread2S("hsp_bakiye").ToString) * 1 ' Bu yazılmazsa alttaki nelboj degisken nasıl oluyor ise kullanuor
                End If
                ' The card gets the carried balance together with fixed values: currency "TL", "-"
                ' in one slot, zeros in the remaining numeric slots and target branch "1".
                ekle_devirbankahesap(dread2S("bnk_grp").ToString, dread2S("hsp_kod").ToString, dread2S("hsp_no").ToString, dread2S("hsp_ad").ToString,
                                     dread2S("hesaptur").ToString, dread2S("aciklama").ToString, dread2S("hsp_ozel1").ToString, dread2S("hsp_ozel2").ToString, dread2S("subead").ToString,
                                     dread2S("subetel1").ToString, "0", "0", "0", "-", "TL", dread2S("kesideyer").ToString, dread2S("prjkod").ToString, "0", gelbnkbak,
                                     lblSTRCNP8.Text, "1")

                bnkbakiye = gelbnkbak
                tlme.Text = dread2S("hsp_ad").ToString
                Application.DoEvents()

                ' The sign rule matches the personnel cards: positive goes to borc, negative goes
                ' to alacak as its absolute value, and zero writes no movement. The row uses
                ' today's date at 00:01, a new document number, txtdaciklama as its text and "TL"
                ' at rate 1.
                If CDbl(bnkbakiye) * 1 > 0 Then
                    ekle_devirbnkdetay(dread2S("hsp_kod").ToString, Now.ToShortDateString & " 00:01", belgenoolustur, txtdaciklama.Text, bnkbakiye, "0", "Devir", "TL", "1", "1",
                   "0", "Devir", "0", sidolustur, "0", "0", "0", 0, Now.ToShortDateString, "0", lblSTRCNP8.Text, dread2S("hsp_kod").ToString, "1")

                ElseIf CDbl(bnkbakiye) * 1 < 0 Then
                    ekle_devirbnkdetay(dread2S("hsp_kod").ToString, Now.ToShortDateString & " 00:01", belgenoolustur, txtdaciklama.Text, "0", CDbl(bnkbakiye) * -1, "Devir", "TL", "1", "1",
                   "0", "Devir", "0", sidolustur, "0", "0", "0", 0, Now.ToShortDateString, "0", lblSTRCNP8.Text, dread2S("hsp_kod").ToString, "1")
                End If
            Loop
            ' After a normal finish, the status shows the bank card step as done and the success
            ' is logged.
            dread2S.Close()
            cmd2S.Dispose()
            tlme.Text = "Banka Kartları Aktarıldı"
            mesekle(False, "BNK Kartları Aktarıldı.")
        Catch ex As Exception
            mesekle(True, "Hata/BNK Kartları :" & Err.Description)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

End Class
