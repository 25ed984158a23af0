' Records stock movements and keeps stock-card totals in step with them. xemthrk and xemthrkDVR
' insert one row into tbl_emthrk, and xakarhrk and xakarhrkDVR insert one row into tbl_akrhrk.
' Each first derives the period month and, for an outgoing quantity, the cost, sales and margin
' figures, which it holds in shared module fields. The plain variants run on a connection that is
' already open (conS or one passed in), while the DVR variants open and close their own from a
' connection string and take the branch number as an argument instead of MDI1.lb_sube. After a
' successful insert, optional follow-ups rewrite card balances (push_emtkart, push_akrkart), and
' push_emt_sayimgrup updates a count group before calling sayimust_tara_guncelle.
Imports System.Data.SqlClient
Partial Module mod_hareket
    ''' <summary>
    ''' Success flags for the last insert: 1 after ExecuteNonQuery returns, 0 when the insert threw.
    ''' Callers can read them after each xakarhrk/xemthrk call, because the routines themselves
    ''' return nothing.
    ''' </summary>
    Public int_akrhrkkayit1, int_emthrkkayit1 As Integer
    ''' <summary>
    ''' Overall balance (total in minus total out) written by push_emtkart into vitrinmiktar. It is
    ''' kept as a string and converted back with CDbl when the SQL is built.
    ''' </summary>
    Private topbakiye As String
    ''' <summary>
    ''' Cost, sales and margin of the current movement, filled before each insert and read while
    ''' building its VALUES list. They are shared, so concurrent calls would overwrite each other's
    ''' figures.
    ''' </summary>
    Private stmaliyet, stsatis, stkarr As String
    ''' <summary>
    ''' Connections that only the DVR variants use. Their ConnectionString is reassigned on every
    ''' call, so one pair of objects serves whatever database string is passed.
    ''' </summary>
    Private DBIND2, DBIND3 As SqlConnection
    Private cmdIND2, cmdIND3 As SqlCommand
    ''' <summary>
    ''' Per-store totals and the store column name built by push_emtkart, e.g. depo_ 3 gives aadepo
    ''' "depo3".
    ''' </summary>
    Private topdepobakiye, topdepogiren, topdepocikan, aadepo As String
    
    ''' <summary>
    ''' Writes the quantity and amount differences of one count group. When tamamlandi_ is True it
    ''' also sets gdrum to a fixed status text.
    ''' </summary>
    Public Sub push_emt_sayimgrup(ByVal sayimno_ As String, ByVal grup_ As String, ByVal topmiktar_ As String, ByVal toptutar_ As String, ByVal tamamlandi_ As Boolean)
        Try
            If tamamlandi_ = True Then
                ' Str always writes a period as the decimal separator and puts a leading space
                ' before non-negative numbers, so Trim(Str(...)) turns 2.5 into "2.5" whatever the
                ' UI culture is. CDbl, however, parses the incoming text with the current culture.
                strSqlx = " UPDATE tbl_emtsymgrp SET gdrum ='Tamamlandı' , adetfark =" & Trim(Str(CDbl(topmiktar_) * 1)) & ", ytlfark =" & Trim(Str(CDbl(toptutar_) * 1)) & " WHERE sayimno =@sayimno and grupad =@grupad"
            Else
                strSqlx = " UPDATE tbl_emtsymgrp SET adetfark =" & Trim(Str(CDbl(topmiktar_) * 1)) & ", ytlfark =" & Trim(Str(CDbl(toptutar_) * 1)) & " WHERE sayimno =@sayimno and grupad =@grupad"

            End If

            cmdrx = New SqlCommand(strSqlx, conR)
            cmdrx.Parameters.AddWithValue("@sayimno", If(sayimno_, ""))
            cmdrx.Parameters.AddWithValue("@grupad", If(grup_, ""))
            cmdrx.ExecuteNonQuery()
            ' Reached only when the UPDATE did not throw. Any failure in either step is reported
            ' through xmesaj with the group name and is not rethrown.
            sayimust_tara_guncelle(sayimno_)
        Catch ex As Exception
            Modgenel.xmesaj("UPT tbl_emtsymgrp PUSH", grup_ & "/" & Err.Description, False)
        End Try
    End Sub
    ''' <summary>
    ''' Inserts a tbl_emthrk row through its own connection built from CONNstr. The branch number
    ''' comes from sbidd_, and unlike xemthrk no stock-card refresh follows.
    ''' </summary>
    Public Sub xemthrkDVR(ByVal stk_kod_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal aciklama_ As String, ByVal giren_ As String, ByVal cikan_ As String, ByVal islemtur_ As String, ByVal islemfiyati_ As String, ByVal vrdno_ As String, ByVal ftrno_ As String, ByVal guncelalis_ As String, ByVal guncelsatis_ As String, ByVal iskontotutar_ As String, ByVal karsitur_ As String, ByVal karsikod_ As String, ByVal belgeid_ As String, ByVal hfisno_ As String, ByVal mvrno_ As String, ByVal grpint_ As Integer, ByVal dprint_ As Integer, ByVal sbidd_ As String, ByVal CONNstr As String)
        ' Len returns 0 for Nothing, so a null description or slip number skips Substring and is
        ' later sent as "" by the If(x, "") fallbacks.
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)
        If Len(hfisno_) > 20 Then hfisno_ = hfisno_.Substring(0, 20)
        Try
            ' hartar only feeds the donem month. An unparsable tarih_ falls back to today for
            ' donem, yet the tarih column still receives tarih_ unchanged through convert style
            ' 103.
            hartar = CDate(tarih_)
        Catch ex As Exception
            hartar = Date.Today

        End Try
        har_ay = hartar.Month.ToString
        ' Zero-pads the month, e.g. March gives "3" and then "03".
        If Len(har_ay) < 2 Then har_ay = "0" & har_ay
        ' Profit figures are computed only for outgoing stock. Example: cikan_ 5, guncelalis_ 10,
        ' islemfiyati_ 12 gives stmaliyet 50, stsatis 60, stkarr 10. This conversion and those in
        ' h2sql sit outside any Try, so non-numeric text raises to the caller instead of reaching
        ' xmesaj.
        If CDbl(cikan_) * 1 > 0 Then
            stmaliyet = CDbl(cikan_) * CDbl(guncelalis_)
            stsatis = CDbl(cikan_) * CDbl(islemfiyati_)
            stkarr = CDbl(stsatis) * 1 - CDbl(stmaliyet) * 1
        Else
            stmaliyet = "0"
            stsatis = "0"
            stkarr = "0"
        End If
        h1sql = "INSERT INTO [tbl_emthrk] ([stk_kod],[tarih],[belgeno],[aciklama],[giren],[cikan],[islemtur],[islemfiyati],[vrdno],[ftrno],[guncelalis],[guncelsatis],[iskontotutar],[karsitur],[karsikod],[belgeid],[eii_crt],[sahip],[hfisno],[mvrno],[donem],[sbid],[recval],[selval],[sepval],[grpint],[dprint]) VALUES "
        ' Text values go in as parameters, while numbers, the month and the creation date are
        ' spliced in. eii_crt takes today's short date string, read by SQL Server as
        ' day/month/year (style 103), and sbid is sbidd_ converted to an integer.
        h2sql = "(@stk_kod, convert(datetime,@tarih,103) , @belgeno,@aciklama," & Trim(Str(CDbl(giren_) * 1)) & "," & Trim(Str(CDbl(cikan_) * 1)) & ",@islemtur," & Trim(Str(CDbl(islemfiyati_) * 1)) & ",@vrdno,@ftrno," & Trim(Str(CDbl(guncelalis_) * 1)) & "," & Trim(Str(CDbl(guncelsatis_) * 1)) & "," & Trim(Str(CDbl(iskontotutar_) * 1)) & ",@karsitur,@karsikod,@belgeid,convert(datetime,'" & Date.Today.ToShortDateString & "',103) ,@sahip,@hfisno,@mvrno,'" & har_ay & "'," & CInt(CDbl(sbidd_) * 1) & "," & Trim(Str(CDbl(stmaliyet) * 1)) & "," & Trim(Str(CDbl(stsatis) * 1)) & "," & Trim(Str(CDbl(stkarr) * 1)) & "," & grpint_ & "," & dprint_ & ")"
        Try
            DBIND2.ConnectionString = CONNstr
            cmdIND2.Connection = DBIND2
            DBIND2.Open()
            cmdIND2.CommandText = h1sql & h2sql
            ' The command object is reused across calls, so earlier parameters must be cleared
            ' before the same names are added again.
            cmdIND2.Parameters.Clear()
            cmdIND2.Parameters.AddWithValue("@stk_kod", If(stk_kod_, ""))
            cmdIND2.Parameters.AddWithValue("@tarih", If(tarih_, ""))
            cmdIND2.Parameters.AddWithValue("@belgeno", If(belgeno_, ""))
            cmdIND2.Parameters.AddWithValue("@aciklama", If(aciklama_, ""))
            cmdIND2.Parameters.AddWithValue("@islemtur", If(islemtur_, ""))
            cmdIND2.Parameters.AddWithValue("@vrdno", If(vrdno_, ""))
            cmdIND2.Parameters.AddWithValue("@ftrno", If(ftrno_, ""))
            cmdIND2.Parameters.AddWithValue("@karsitur", If(karsitur_, ""))
            cmdIND2.Parameters.AddWithValue("@karsikod", If(karsikod_, ""))
            cmdIND2.Parameters.AddWithValue("@belgeid", If(belgeid_, ""))
            cmdIND2.Parameters.AddWithValue("@sahip", If(MDI1.lb_kullanici.Text, ""))
            cmdIND2.Parameters.AddWithValue("@hfisno", If(hfisno_, ""))
            cmdIND2.Parameters.AddWithValue("@mvrno", If(mvrno_, ""))
            cmdIND2.ExecuteNonQuery()
            DBIND2.Close()
            ' The connection is closed on both the success and the error path, leaving DBIND2
            ' ready to receive the next call's connection string.
            int_emthrkkayit1 = 1
        Catch ex As Exception
            Modgenel.xmesaj("INS tbl_emthrk", Err.Description, False)
            int_emthrkkayit1 = 0
            DBIND2.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Inserts a tbl_emthrk row on conS, which must already be open. When dznleme_ is True it then
    ''' recomputes the item's card balances for store dprint_.
    ''' </summary>
    Public Sub xemthrk(ByVal stk_kod_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal aciklama_ As String, ByVal giren_ As String, ByVal cikan_ As String, ByVal islemtur_ As String, ByVal islemfiyati_ As String, ByVal vrdno_ As String, ByVal ftrno_ As String, ByVal guncelalis_ As String, ByVal guncelsatis_ As String, ByVal iskontotutar_ As String, ByVal karsitur_ As String, ByVal karsikod_ As String, ByVal belgeid_ As String, ByVal hfisno_ As String, ByVal mvrno_ As String, ByVal grpint_ As Integer, ByVal dprint_ As Integer, ByVal dznleme_ As Boolean)
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)
        If Len(hfisno_) > 20 Then hfisno_ = hfisno_.Substring(0, 20)
        Try
            hartar = CDate(tarih_)
        Catch ex As Exception
            hartar = Date.Today

        End Try
        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then har_ay = "0" & har_ay
        If CDbl(cikan_) * 1 > 0 Then
            stmaliyet = CDbl(cikan_) * CDbl(guncelalis_)
            stsatis = CDbl(cikan_) * CDbl(islemfiyati_)
            stkarr = CDbl(stsatis) * 1 - CDbl(stmaliyet) * 1
        Else
            stmaliyet = "0"
            stsatis = "0"
            stkarr = "0"
        End If

        ' When rakamkontrol returns 0 for the branch label, the label is reset to "1" before
        ' CInt(CDbl(...)) turns it into the sbid value below. The reset changes the on-screen
        ' label itself.
        mm = rakamkontrol(MDI1.lb_sube.Text, False)
        If mm = 0 Then MDI1.lb_sube.Text = "1"
        h1sql = "INSERT INTO [tbl_emthrk] ([stk_kod],[tarih],[belgeno],[aciklama],[giren],[cikan],[islemtur],[islemfiyati],[vrdno],[ftrno],[guncelalis],[guncelsatis],[iskontotutar],[karsitur],[karsikod],[belgeid],[eii_crt],[sahip],[hfisno],[mvrno],[donem],[sbid],[recval],[selval],[sepval],[grpint],[dprint]) VALUES "
        h2sql = "(@stk_kod,convert(datetime,@tarih,103) , @belgeno,@aciklama," & Trim(Str(CDbl(giren_) * 1)) & "," & Trim(Str(CDbl(cikan_) * 1)) & ",@islemtur," & Trim(Str(CDbl(islemfiyati_) * 1)) & ",@vrdno,@ftrno," & Trim(Str(CDbl(guncelalis_) * 1)) & "," & Trim(Str(CDbl(guncelsatis_) * 1)) & "," & Trim(Str(CDbl(iskontotutar_) * 1)) & ",@karsitur,@karsikod,@belgeid, convert(datetime,'" & Date.Today.ToShortDateString & "',103), @sahip,@hfisno,@mvrno,'" & har_ay & "'," & CInt(CDbl(MDI1.lb_sube.Text) * 1) & "," & Trim(Str(CDbl(stmaliyet) * 1)) & "," & Trim(Str(CDbl(stsatis) * 1)) & "," & Trim(Str(CDbl(stkarr) * 1)) & "," & grpint_ & "," & dprint_ & ")"
        Try
            cmdR1 = New SqlCommand(h1sql & h2sql, conS)
            cmdR1.Parameters.AddWithValue("@stk_kod", If(stk_kod_, ""))
            cmdR1.Parameters.AddWithValue("@tarih", If(tarih_, ""))
            cmdR1.Parameters.AddWithValue("@belgeno", If(belgeno_, ""))
            cmdR1.Parameters.AddWithValue("@aciklama", If(aciklama_, ""))
            cmdR1.Parameters.AddWithValue("@islemtur", If(islemtur_, ""))
            cmdR1.Parameters.AddWithValue("@vrdno", If(vrdno_, ""))
            cmdR1.Parameters.AddWithValue("@ftrno", If(ftrno_, ""))
            cmdR1.Parameters.AddWithValue("@karsitur", If(karsitur_, ""))
            cmdR1.Parameters.AddWithValue("@karsikod", If(karsikod_, ""))
            cmdR1.Parameters.AddWithValue("@belgeid", If(belgeid_, ""))
            cmdR1.Parameters.AddWithValue("@sahip", If(MDI1.lb_kullanici.Text, ""))
            cmdR1.Parameters.AddWithValue("@hfisno", If(hfisno_, ""))
            cmdR1.Parameters.AddWithValue("@mvrno", If(mvrno_, ""))
            cmdR1.ExecuteNonQuery()
            int_emthrkkayit1 = 1
            ' Runs only after a successful insert. push_emtkart catches its own errors, so a
            ' failed balance refresh leaves int_emthrkkayit1 at 1.
            If dznleme_ = True Then push_emtkart(stk_kod_, tarih_, dprint_)
        Catch ex As Exception
            Modgenel.xmesaj("INS tbl_emthrk", Err.Description, False)
            int_emthrkkayit1 = 0
        End Try

    End Sub
    ''' <summary>
    ''' Inserts a tbl_akrhrk row on the caller's konnekt_, which must already be open. The column
    ''' list matches tbl_emthrk's except for ai_crt in place of eii_crt, and it has no mvrno or
    ''' dprint. sbid comes from MDI1.lb_sube.
    ''' </summary>
    Public Sub xakarhrk(ByVal stk_kod_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal aciklama_ As String, ByVal giren_ As String, ByVal cikan_ As String, ByVal islemtur_ As String, ByVal islemfiyati_ As String, ByVal vrdno_ As String, ByVal ftrno_ As String, ByVal guncelalis_ As String, ByVal guncelsatis_ As String, ByVal iskontotutar_ As String, ByVal karsitur_ As String, ByVal karsikod_ As String, ByVal belgeid_ As String, ByVal hfisno_ As String, ByVal grpint_ As Integer, ByVal kaduzenleme_ As Boolean, ByVal konnekt_ As SqlConnection)
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)
        If Len(hfisno_) > 20 Then hfisno_ = hfisno_.Substring(0, 20)
        Try
            hartar = CDate(tarih_)
        Catch ex As Exception
            hartar = Date.Today

        End Try
        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then har_ay = "0" & har_ay
        If CDbl(cikan_) * 1 > 0 Then
            stmaliyet = CDbl(cikan_) * CDbl(guncelalis_)
            stsatis = CDbl(cikan_) * CDbl(islemfiyati_)
            stkarr = CDbl(stsatis) * 1 - CDbl(stmaliyet) * 1
        Else
            stmaliyet = "0"
            stsatis = "0"
            stkarr = "0"
        End If
        h1sql = "INSERT INTO [tbl_akrhrk] ([stk_kod],[tarih],[belgeno],[aciklama],[giren],[cikan],[islemtur],[islemfiyati],[vrdno],[ftrno],[guncelalis],[guncelsatis],[iskontotutar],[karsitur],[karsikod],[belgeid],[ai_crt],[sahip],[hfisno],[donem],[sbid],[recval],[selval],[sepval],[grpint])  VALUES "
        h2sql = "(@stk_kod, convert(datetime,@tarih,103), @belgeno,@aciklama," & Trim(Str(CDbl(giren_) * 1)) & "," & Trim(Str(CDbl(cikan_) * 1)) & ",@islemtur," & Trim(Str(CDbl(islemfiyati_) * 1)) & ",@vrdno,@ftrno," & Trim(Str(CDbl(guncelalis_) * 1)) & "," & Trim(Str(CDbl(guncelsatis_) * 1)) & "," & Trim(Str(CDbl(iskontotutar_) * 1)) & ",@karsitur,@karsikod,@belgeid, convert(datetime,'" & Date.Today.ToShortDateString & "',103), @sahip,@hfisno,'" & har_ay & "'," & CInt(CDbl(MDI1.lb_sube.Text) * 1) & "," & Trim(Str(CDbl(stmaliyet) * 1)) & "," & Trim(Str(CDbl(stsatis) * 1)) & "," & Trim(Str(CDbl(stkarr) * 1)) & "," & grpint_ & ")"
        Try
            cmdR1 = New SqlCommand(h1sql & h2sql, konnekt_)
            cmdR1.Parameters.AddWithValue("@stk_kod", If(stk_kod_, ""))
            cmdR1.Parameters.AddWithValue("@tarih", If(tarih_, ""))
            cmdR1.Parameters.AddWithValue("@belgeno", If(belgeno_, ""))
            cmdR1.Parameters.AddWithValue("@aciklama", If(aciklama_, ""))
            cmdR1.Parameters.AddWithValue("@islemtur", If(islemtur_, ""))
            cmdR1.Parameters.AddWithValue("@vrdno", If(vrdno_, ""))
            cmdR1.Parameters.AddWithValue("@ftrno", If(ftrno_, ""))
            cmdR1.Parameters.AddWithValue("@karsitur", If(karsitur_, ""))
            cmdR1.Parameters.AddWithValue("@karsikod", If(karsikod_, ""))
            cmdR1.Parameters.AddWithValue("@belgeid", If(belgeid_, ""))
            cmdR1.Parameters.AddWithValue("@sahip", If(MDI1.lb_kullanici.Text, ""))
            cmdR1.Parameters.AddWithValue("@hfisno", If(hfisno_, ""))
            cmdR1.ExecuteNonQuery()
            int_akrhrkkayit1 = 1
            ' When kaduzenleme_ is True, push_akrkart refreshes the card for stk_kod_ after the
            ' row exists. Its failures are not caught by this method's handler unless push_akrkart
            ' raises them.
            If kaduzenleme_ = True Then push_akrkart(stk_kod_, tarih_)
        Catch ex As Exception
            Modgenel.xmesaj("INS tbl_akrhrk", Err.Description, False)
            int_akrhrkkayit1 = 0
        End Try

    End Sub
    ''' <summary>
    ''' Variant of xakarhrk that opens DBIND3 from connSTR and takes sbidd_ for the branch number.
    ''' </summary>
    Public Sub xakarhrkDVR(ByVal stk_kod_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal aciklama_ As String, ByVal giren_ As String, ByVal cikan_ As String, ByVal islemtur_ As String, ByVal islemfiyati_ As String, ByVal vrdno_ As String, ByVal ftrno_ As String, ByVal guncelalis_ As String, ByVal guncelsatis_ As String, ByVal iskontotutar_ As String, ByVal karsitur_ As String, ByVal karsikod_ As String, ByVal belgeid_ As String, ByVal hfisno_ As String, ByVal grpint_ As Integer, ByVal kaduzenleme_ As Boolean, ByVal sbidd_ As String, ByVal connSTR As String)
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)
        If Len(hfisno_) > 20 Then hfisno_ = hfisno_.Substring(0, 20)
        Try
            hartar = CDate(tarih_)
        Catch ex As Exception
            hartar = Date.Today

        End Try
        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then har_ay = "0" & har_ay
        If CDbl(cikan_) * 1 > 0 Then
            stmaliyet = CDbl(cikan_) * CDbl(guncelalis_)
            stsatis = CDbl(cikan_) * CDbl(islemfiyati_)
            stkarr = CDbl(stsatis) * 1 - CDbl(stmaliyet) * 1
        Else
            stmaliyet = "0"
            stsatis = "0"
            stkarr = "0"
        End If
        h1sql = "INSERT INTO [tbl_akrhrk] ([stk_kod],[tarih],[belgeno],[aciklama],[giren],[cikan],[islemtur],[islemfiyati],[vrdno],[ftrno],[guncelalis],[guncelsatis],[iskontotutar],[karsitur],[karsikod],[belgeid],[ai_crt],[sahip],[hfisno],[donem],[sbid],[recval],[selval],[sepval],[grpint])  VALUES "
        h2sql = "(@stk_kod, convert(datetime,@tarih,103), @belgeno,@aciklama," & Trim(Str(CDbl(giren_) * 1)) & "," & Trim(Str(CDbl(cikan_) * 1)) & ",@islemtur," & Trim(Str(CDbl(islemfiyati_) * 1)) & ",@vrdno,@ftrno," & Trim(Str(CDbl(guncelalis_) * 1)) & "," & Trim(Str(CDbl(guncelsatis_) * 1)) & "," & Trim(Str(CDbl(iskontotutar_) * 1)) & ",@karsitur,@karsikod,@belgeid, convert(datetime,'" & Date.Today.ToShortDateString & "',103), @sahip,@hfisno,'" & har_ay & "'," & CInt(CDbl(sbidd_) * 1) & "," & Trim(Str(CDbl(stmaliyet) * 1)) & "," & Trim(Str(CDbl(stsatis) * 1)) & "," & Trim(Str(CDbl(stkarr) * 1)) & "," & grpint_ & ")"

        Try
            DBIND3.ConnectionString = connSTR
            cmdIND3.Connection = DBIND3
            DBIND3.Open()
            cmdIND3.CommandText = h1sql & h2sql
            cmdIND3.Parameters.Clear()
            cmdIND3.Parameters.AddWithValue("@stk_kod", If(stk_kod_, ""))
            cmdIND3.Parameters.AddWithValue("@tarih", If(tarih_, ""))
            cmdIND3.Parameters.AddWithValue("@belgeno", If(belgeno_, ""))
            cmdIND3.Parameters.AddWithValue("@aciklama", If(aciklama_, ""))
            cmdIND3.Parameters.AddWithValue("@islemtur", If(islemtur_, ""))
            cmdIND3.Parameters.AddWithValue("@vrdno", If(vrdno_, ""))
            cmdIND3.Parameters.AddWithValue("@ftrno", If(ftrno_, ""))
            cmdIND3.Parameters.AddWithValue("@karsitur", If(karsitur_, ""))
            cmdIND3.Parameters.AddWithValue("@karsikod", If(karsikod_, ""))
            cmdIND3.Parameters.AddWithValue("@belgeid", If(belgeid_, ""))
            cmdIND3.Parameters.AddWithValue("@sahip", If(MDI1.lb_kullanici.Text, ""))
            cmdIND3.Parameters.AddWithValue("@hfisno", If(hfisno_, ""))
            cmdIND3.ExecuteNonQuery()
            ' Closed before push_akrkart runs, so the card refresh does not use DBIND3.
            DBIND3.Close()
            int_akrhrkkayit1 = 1
            If kaduzenleme_ = True Then push_akrkart(stk_kod_, tarih_)
        Catch ex As Exception
            Modgenel.xmesaj("INS tbl_akrhrk", Err.Description, False)
            int_akrhrkkayit1 = 0
            DBIND3.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Rewrites the overall and per-store balances on an item's tbl_emtstk row. veremtbakiye runs
    ''' before the shared totals topgiren/topcikan and topdepogiren/topdepocikan are read, and the
    ''' results depend on those totals holding this item's figures at that point. Example: in 40 and
    ''' out 15 gives 25.
    ''' </summary>
    Public Sub push_emtkart(ByVal kod_ As String, ByVal tarih_ As String, ByVal depo_ As Integer)
        veremtbakiye(kod_, depo_)
        topbakiye = (CDbl(topgiren) * 1 - CDbl(topcikan) * 1)
        topdepobakiye = (CDbl(topdepogiren) * 1 - CDbl(topdepocikan) * 1)
        aadepo = "depo" & Trim(depo_ * 1)

        Try
            ' Passing "*" as tarih_ updates only vitrinmiktar and leaves stk_crt untouched. @tarih
            ' is still added but is not referenced by that statement.
            If tarih_ = "*" Then
                strSqlx = " UPDATE tbl_emtstk SET vitrinmiktar =  " & Trim(Str(CDbl(topbakiye) * 1)) & "  WHERE stk_kod =@stk_kod"

            Else
                strSqlx = " UPDATE tbl_emtstk SET stk_crt = convert(datetime,@tarih,103), vitrinmiktar =  " & Trim(Str(CDbl(topbakiye) * 1)) & " WHERE stk_kod =@stk_kod"

            End If
            cmdrx = New SqlCommand(strSqlx, conR)
            cmdrx.Parameters.AddWithValue("@stk_kod", If(kod_, ""))
            cmdrx.Parameters.AddWithValue("@tarih", If(tarih_, ""))

            cmdrx.ExecuteNonQuery()
        Catch ex As Exception
            Modgenel.xmesaj("UPT emtstk PUSH", Err.Description, False)
        End Try
        ' This runs in its own Try, so the store column is still written when the first UPDATE
        ' failed. The column name comes from aadepo and cannot be a parameter, e.g. depo_ 2
        ' updates column depo2.
        Try
            strSqlx = " UPDATE tbl_emtstk SET " & aadepo & " =  " & Trim(Str(CDbl(topdepobakiye) * 1)) & "  WHERE stk_kod =@stk_kod"
            cmdrx = New SqlCommand(strSqlx, conR)
            cmdrx.Parameters.AddWithValue("@stk_kod", If(kod_, ""))
            cmdrx.ExecuteNonQuery()
        Catch ex As Exception
            Modgenel.xmesaj("UPT emtstk PUSH-" & aadepo, Err.Description, False)
        End Try
    End Sub
End Module
