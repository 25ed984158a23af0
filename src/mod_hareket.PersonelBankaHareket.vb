' Writes movement rows into three ledger tables (tbl_prshrk, tbl_bnkdet, tbl_gghrk) and, when
' asked, rebuilds the owning card's balance from all of its movements and stores it on the master
' row. Each x-insert routine builds an INSERT, binds the text values through prmekle, runs it on
' its own module connection and sets a public 0/1 flag. When the edit flag is set, the matching
' push_ routine calls a ver...bakiye routine. That routine sums borc and alacak on conS into
' module-level text totals, and push_ then writes borc minus alacak through conR. Those totals are
' shared, so each sum must be used before another sum routine overwrites it, and conS and conR
' must already be open.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Windows.Forms

Partial Module mod_hareket
    ''' <summary>
    ''' DBINB1/cmdINB1 serve xbnkhrk, DBING1/cmdING1 serve xgelgithrk and DBINP1/cmdINP1 serve
    ''' xprshrk; each gets its connection string per call and is opened and closed around a single
    ''' insert.
    ''' </summary>
    Dim DBINB1 As SqlConnection
    Dim DBING1 As SqlConnection
    Dim DBINP1 As SqlConnection
    ''' <summary>
    ''' Bank totals as text: the H pair is filled by ver_bnkhspbakiye from poshrk = 0 rows and the P
    ''' pair by ver_bnkposbakiye from poshrk = 1 rows; "* 1" turns them back into numbers.
    ''' </summary>
    Dim Htopcikan As String
    Dim Ptopcikan As String
    Dim Htopgiren As String
    Dim Ptopgiren As String
    ''' <summary>
    ''' Hold the two computed bank balances between the sums and the UPDATE in push_bnkkart.
    ''' </summary>
    Dim bnkHSPbak As String
    Dim bnkPOSbak As String
    Dim cmdINB1 As SqlCommand
    Dim cmdINP1 As SqlCommand
    Dim cmdING1 As SqlCommand
    ''' <summary>
    ''' Set to 1 after a successful insert and 0 when it fails; a conversion error raised before the
    ''' insert's Try leaves the previous value.
    ''' </summary>
    Public int_gghrkkayit1 As Integer
    Public int_prshrkkayit1 As Integer
    Public int_bnkhrkkayit1 As Integer

    ''' <summary>
    ''' Nothing becomes "", so every parameter carries a value; all values are bound as strings and
    ''' SQL Server converts them to the column types.
    ''' </summary>
    Private Sub prmekle(ByVal cmd_ As SqlCommand, ByVal ad_ As String, ByVal deger_ As String)
        cmd_.Parameters.AddWithValue(ad_, If(deger_, ""))
    End Sub

    Public Sub xprshrk(ByVal prs_kod_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal aciklama_ As String, ByVal borc_ As String, ByVal alacak_ As String, ByVal islemtur_ As String, ByVal vrdno_ As String, ByVal karsitur_ As String, ByVal karsikod_ As String, ByVal belgeid_ As String, ByVal islemfiyatsecim_ As String, ByVal sbidd_ As String, ByVal duzenlemevar_ As Boolean, ByVal connSTR As String)
        ' Len(Nothing) is 0, so a null description passes untouched and prmekle turns it into "".
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)

        If Len(islemfiyatsecim_) > 30 Then islemfiyatsecim_ = islemfiyatsecim_.Substring(0, 30)


        ' If tarih_ can't be converted to a date, the period month comes from today instead; the
        ' tarih column itself still receives tarih_.
        Try
            hartar = tarih_
        Catch ex As Exception
            hartar = DateTime.Today
        End Try

        ' Padded to two digits for the text donem column, e.g. March gives "3", then "03".
        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then har_ay = "0" + har_ay

        h1sql = "INSERT INTO [tbl_prshrk] ([prs_kod],[tarih],[belgeno],[aciklama],[borc],[alacak],[islemtur],[vrdno],[karsitur],[karsikod],[belgeid],[pi_crt],[sahip],[islemfiyatsecim],[donem],[sbid]) VALUES "
        ' Amounts are inlined: "* 1" converts the text using the current culture, then Str writes
        ' a period decimal with a leading space that Trim removes, e.g. "1250,5" under a comma
        ' culture becomes "1250.5". This runs before the Try, so an empty or non-numeric amount or
        ' sbidd_ throws to the caller. pi_crt gets today's short date parsed with style 103
        ' (dd/mm/yyyy).
        h2sql = "(@prs_kod, convert(datetime,@tarih,103) , " & _
                "@belgeno," & _
                "@aciklama," & _
                Trim(Str(borc_ * 1)) & "," & _
                Trim(Str(alacak_ * 1)) & "," & _
                "@islemtur," & _
                "@vrdno," & _
                "@karsitur," & _
                "@karsikod," & _
                "@belgeid, convert(datetime,'" & _
                DateTime.Today.ToShortDateString & "',103)," & _
                "@sahip,@islemfiyatsecim,'" & har_ay & "'," & CInt(sbidd_ * 1) & ")"

        Try

            DBINP1.ConnectionString = connSTR
            cmdINP1.Connection = DBINP1

            DBINP1.Open()
            cmdINP1.CommandText = h1sql & h2sql
            ' The command object is reused across calls, so old parameters must go or the names
            ' would be added twice.
            cmdINP1.Parameters.Clear()
            prmekle(cmdINP1, "@prs_kod", prs_kod_)
            prmekle(cmdINP1, "@tarih", tarih_)
            prmekle(cmdINP1, "@belgeno", belgeno_)
            prmekle(cmdINP1, "@aciklama", aciklama_)
            prmekle(cmdINP1, "@islemtur", islemtur_)
            prmekle(cmdINP1, "@vrdno", vrdno_)
            prmekle(cmdINP1, "@karsitur", karsitur_)
            prmekle(cmdINP1, "@karsikod", karsikod_)
            prmekle(cmdINP1, "@belgeid", belgeid_)
            ' The owner recorded is the text of the main form's user label.
            prmekle(cmdINP1, "@sahip", MDI1.lb_kullanici.Text)
            prmekle(cmdINP1, "@islemfiyatsecim", islemfiyatsecim_)
            cmdINP1.ExecuteNonQuery()
            DBINP1.Close()

            ' Set before the balance refresh; push_prskart reports its own errors, so a failed
            ' refresh doesn't reset this flag.
            int_prshrkkayit1 = 1
            If duzenlemevar_ = True Then push_prskart(prs_kod_, tarih_)

        Catch PMESAJ As Exception
            ' Close on an already closed connection does nothing, so this is harmless when Open
            ' was never reached.
            xmesaj("INS tbl_prshrk", Err.Description, False)
            int_prshrkkayit1 = 0
            DBINP1.Close()

        End Try
    End Sub
    Public Sub push_prskart(ByVal kod_ As String, ByVal tarih_ As String)
        verprsbakiye(kod_)
        topbakiye = topgiren * 1 - topcikan * 1
        Try
            If tarih_ = "*" Then
                strSqlx = " UPDATE tbl_prsmst SET prsbakiye=  " & Trim(Str(topbakiye)) & " WHERE prs_kod =@kod"
            Else
                strSqlx = " UPDATE tbl_prsmst SET sonislemtar = convert(datetime,@tarih,103), prsbakiye=  " & Trim(Str(topbakiye)) & " WHERE prs_kod =@kod"
            End If

            ' conR isn't opened here, so the caller must keep it open.
            cmdrx = New SqlCommand(strSqlx, conR)
            prmekle(cmdrx, "@kod", kod_)
            prmekle(cmdrx, "@tarih", tarih_)
            cmdrx.ExecuteNonQuery()

        Catch MESAJ As Exception
            xmesaj("UPT prsmst", Err.Description, False)
        End Try

    End Sub
    ''' <summary>
    ''' Same flow as xprshrk, aimed at tbl_bnkdet. poshrk_ decides which balance the row feeds in
    ''' push_bnkkart: 0 counts toward hsp_bakiye, 1 toward pos_bakiye. Exchange rates are fixed at
    ''' 1,1 and bi_crt receives vade_ parsed as dd/mm/yyyy.
    ''' </summary>
    Public Sub xbnkhrk(ByVal hsp_kod_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal aciklama_ As String, ByVal borc_ As String, ByVal alacak_ As String, ByVal islemtur_ As String, ByVal doviz_ As String, ByVal vrdno_ As String, ByVal karsitur_ As String, ByVal karsikod_ As String, ByVal belgeid_ As String, ByVal referans_ As String, ByVal poskod_ As String, ByVal posbelgeid_ As String, ByVal msrfint As Integer, ByVal kmsyn_ As String, ByVal poshrk_ As Integer, ByVal vade_ As String, ByVal sbidd_ As String, ByVal duzenlemevarmi_ As Boolean, ByVal conSTR_ As String)
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)

        If Len(referans_) > 50 Then referans_ = referans_.Substring(0, 50)

        Try
            hartar = tarih_
        Catch ex As Exception
            hartar = DateTime.Today
        End Try

        ' No padding here because the month is stored as an integer in mrsid, e.g. November gives
        ' 11.
        har_ay = hartar.Month.ToString


        h1sql = "INSERT INTO [tbl_bnkdet] ([hsp_kod],[tarih],[belgeno],[aciklama],[borc],[alacak],[islemtur],[doviz],[dovizalkur],[dovizsatkur],[vrdno],[karsitur],[karsikod],[belgeid],[bi_crt],[sahip],[referansno],[poskod],[posbelgeid],[sbid],[mrsid],[kmsyn],[poshrk]) VALUES  "
        ' kmsyn_ is inlined through Str like the amounts, and poshrk_ is written as a plain
        ' integer.
        h2sql = "(@hsp_kod, convert(datetime,@tarih,103)," & _
                "@belgeno," & _
                "@aciklama," &
                Trim(Str(borc_ * 1)) & "," & _
                Trim(Str(alacak_ * 1)) & "," & _
                "@islemtur,@doviz,1,1," & _
                "@vrdno," & _
                "@karsitur," & _
                "@karsikod,@belgeid, convert(datetime,@vade,103), @sahip," & _
                "@referans,@poskod,@posbelgeid," & _
                CInt(sbidd_ * 1) & "," & _
                CInt(har_ay * 1) & "," & Trim(Str(kmsyn_ * 1)) & "," & poshrk_ & ")"

        Try

            DBINB1.ConnectionString = conSTR_
            cmdINB1.Connection = DBINB1

            DBINB1.Open()
            cmdINB1.CommandText = h1sql & h2sql
            cmdINB1.Parameters.Clear()
            prmekle(cmdINB1, "@hsp_kod", hsp_kod_)
            prmekle(cmdINB1, "@tarih", tarih_)
            prmekle(cmdINB1, "@belgeno", belgeno_)
            prmekle(cmdINB1, "@aciklama", aciklama_)
            prmekle(cmdINB1, "@islemtur", islemtur_)
            prmekle(cmdINB1, "@doviz", doviz_)
            prmekle(cmdINB1, "@vrdno", vrdno_)
            prmekle(cmdINB1, "@karsitur", karsitur_)
            prmekle(cmdINB1, "@karsikod", karsikod_)
            prmekle(cmdINB1, "@belgeid", belgeid_)
            prmekle(cmdINB1, "@vade", vade_)
            prmekle(cmdINB1, "@sahip", MDI1.lb_kullanici.Text)
            prmekle(cmdINB1, "@referans", referans_)
            prmekle(cmdINB1, "@poskod", poskod_)
            prmekle(cmdINB1, "@posbelgeid", posbelgeid_)
            cmdINB1.ExecuteNonQuery()
            DBINB1.Close()

            int_bnkhrkkayit1 = 1
            If duzenlemevarmi_ = True Then push_bnkkart(hsp_kod_, tarih_)
        Catch PMESAJ As Exception
            xmesaj("INS tbl_bnkdet", Err.Description, False)
            int_bnkhrkkayit1 = 0
            DBINB1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as xprshrk for tbl_gghrk, with islemfiyatsecim_ capped at 50 and grpint_ stored as
    ''' given; here the connection string comes before the edit flag, unlike the other two inserts.
    ''' </summary>
    Public Sub xgelgithrk(ByVal gg_kod_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal aciklama_ As String, ByVal borc_ As String, ByVal alacak_ As String, ByVal islemtur_ As String, ByVal vrdno_ As String, ByVal karsitur_ As String, ByVal karsikod_ As String, ByVal belgeid_ As String, ByVal islemfiyatsecim_ As String, ByVal grpint_ As Integer, ByVal sbidd_ As String, ByVal CONNSTR_ As String, ByVal duzenlemevarmi_ As Boolean)
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)

        If Len(islemfiyatsecim_) > 50 Then islemfiyatsecim_ = islemfiyatsecim_.Substring(0, 50)

        Try
            hartar = tarih_
        Catch ex As Exception
            hartar = DateTime.Today
        End Try

        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then har_ay = "0" + har_ay
        h1sql = "INSERT INTO [tbl_gghrk] ([gg_kod],[tarih],[belgeno],[aciklama],[borc],[alacak],[islemtur],[vrdno],[karsitur],[karsikod],[belgeid],[gi_crt],[sahip],[islemfiyatsecim],[donem],[sbid],[grpint]) " & _
                " VALUES "
        h2sql = "(" & _
                "@gg_kod, convert(datetime," & _
                "@tarih,103) , " & _
                "@belgeno," & _
                "@aciklama," & _
                Trim(Str(borc_ * 1)) & "," & _
                Trim(Str(alacak_ * 1)) & "," & _
                "@islemtur,@vrdno,@karsitur," & _
                "@karsikod," & _
                "@belgeid, convert(datetime,'" & _
                DateTime.Today.ToShortDateString & "',103), " & _
                "@sahip,@islemfiyatsecim,'" & har_ay & "'," & _
                CInt(sbidd_ * 1) & "," & _
                grpint_ & ")"
        Try

            DBING1.ConnectionString = CONNSTR_
            cmdING1.Connection = DBING1

            DBING1.Open()
            cmdING1.CommandText = h1sql & h2sql
            cmdING1.Parameters.Clear()
            prmekle(cmdING1, "@gg_kod", gg_kod_)
            prmekle(cmdING1, "@tarih", tarih_)
            prmekle(cmdING1, "@belgeno", belgeno_)
            prmekle(cmdING1, "@aciklama", aciklama_)
            prmekle(cmdING1, "@islemtur", islemtur_)
            prmekle(cmdING1, "@vrdno", vrdno_)
            prmekle(cmdING1, "@karsitur", karsitur_)
            prmekle(cmdING1, "@karsikod", karsikod_)
            prmekle(cmdING1, "@belgeid", belgeid_)
            prmekle(cmdING1, "@sahip", MDI1.lb_kullanici.Text)
            prmekle(cmdING1, "@islemfiyatsecim", islemfiyatsecim_)
            cmdING1.ExecuteNonQuery()
            DBING1.Close()

            int_gghrkkayit1 = 1
            If duzenlemevarmi_ = True Then push_ggkart(gg_kod_, tarih_)
        Catch PMESAJ As Exception
            xmesaj("INS tbl_gghrk", Err.Description, False)
            int_gghrkkayit1 = 0
            DBING1.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Computes two balances for one account, e.g. poshrk 0 rows with borc 1000 and alacak 400 give
    ''' hsp_bakiye 600, and poshrk 1 rows with borc 300 give pos_bakiye 300. Rows with any other
    ''' poshrk value count toward neither.
    ''' </summary>
    Public Sub push_bnkkart(ByVal kod_ As String, ByVal tarih_ As String)
        ver_bnkhspbakiye(kod_)
        bnkHSPbak = Htopgiren * 1 - (Htopcikan * 1)

        ' Pending window messages are processed between the two sums, so UI event handlers may run
        ' here.
        Application.DoEvents()
        ver_bnkposbakiye(kod_)
        bnkPOSbak = Ptopgiren * 1 - Ptopcikan * 1
        Try

            ' "*" skips sonislemtar and updates only the two balances.
            If tarih_ = "*" Then
                strSqlx = " UPDATE tbl_bnkhsp SET pos_bakiye =" & Trim(Str(bnkPOSbak * 1)) & ",hsp_bakiye=  " & Trim(Str(bnkHSPbak * 1)) & " WHERE hsp_kod =@kod"
            Else
                strSqlx = " UPDATE tbl_bnkhsp SET sonislemtar = convert(datetime,@tarih,103), pos_bakiye =" & Trim(Str(bnkPOSbak * 1)) & ",hsp_bakiye=  " & Trim(Str(bnkHSPbak * 1)) & " WHERE hsp_kod =@kod"
            End If
            cmdrx = New SqlCommand(strSqlx, conR)
            prmekle(cmdrx, "@kod", kod_)
            prmekle(cmdrx, "@tarih", tarih_)
            cmdrx.ExecuteNonQuery()

        Catch MESAJ As Exception
            xmesaj("UPT bnkhsp", Err.Description, False)

        End Try
    End Sub
    Public Sub push_ggkart(ByVal kod_ As String, ByVal tarih_ As String)
        ' verggkbakiye fills the same topgiren/topcikan as verprsbakiye, so this subtraction must
        ' follow it directly.
        verggkbakiye(kod_)
        topbakiye = topgiren * 1 - topcikan * 1
        Try
            If tarih_ = "*" Then
                strSqlx = " UPDATE tbl_ggmst SET ggbakiye=  " & Trim(Str(topbakiye)) & " WHERE gg_kod =@kod"
            Else
                strSqlx = " UPDATE tbl_ggmst SET sonislemtar = convert(datetime,@tarih,103), ggbakiye=  " & Trim(Str(topbakiye)) & " WHERE gg_kod =@kod"
            End If

            cmdrx = New SqlCommand(strSqlx, conR)
            prmekle(cmdrx, "@kod", kod_)
            prmekle(cmdrx, "@tarih", tarih_)
            cmdrx.ExecuteNonQuery()

        Catch MESAJ As Exception
            xmesaj("UPT ggmst", Err.Description, False)
        End Try

    End Sub
    ''' <summary>
    ''' Totals are reset to "0" first. SUM over no rows yields NULL, mapped to "0", so a card
    ''' without movements gets balance 0. Any error also leaves "0", so callers can't tell a failure
    ''' from an empty ledger. It uses conS, which must be open, and the shared cmd3/dread3.
    ''' </summary>
    Public Sub verprsbakiye(ByVal prs_kod_ As String)
        topgiren = "0"
        topcikan = "0"
        Try
            cmd3 = New SqlCommand("select sum(borc) as borctop, sum(alacak) as alacaktop from tbl_prshrk where prs_kod =@kod", conS)
            prmekle(cmd3, "@kod", prs_kod_)
            dread3 = cmd3.ExecuteReader()
            ' An aggregate without GROUP BY always returns exactly one row, so the Read result
            ' isn't checked.
            dread3.Read()
            If IsDBNull(dread3("borctop")) Then
                topgiren = "0"
            Else
                topgiren = dread3("borctop").ToString
            End If
            If IsDBNull(dread3("alacaktop")) Then
                topcikan = "0"
            Else
                topcikan = dread3("alacaktop").ToString
            End If
            dread3.Close()
            cmd3.Dispose()
        Catch ex As Exception
            topgiren = "0"
            topcikan = "0"
            dread3.Close()
            cmd3.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Sums only poshrk = 1 rows of the account into the P totals; its behaviour on empty or
    ''' failing input matches verprsbakiye.
    ''' </summary>
    Public Sub ver_bnkposbakiye(ByVal hspkod_ As String)
        Ptopgiren = "0"
        Ptopcikan = "0"
        Try
            cmd3 = New SqlCommand("select sum(borc) as borctop, sum(alacak) as alacaktop from tbl_bnkdet where hsp_kod =@kod and poshrk =1", conS)
            prmekle(cmd3, "@kod", hspkod_)
            dread3 = cmd3.ExecuteReader()
            dread3.Read()
            If IsDBNull(dread3("borctop")) Then
                Ptopgiren = "0"
            Else
                Ptopgiren = dread3("borctop").ToString
            End If
            If IsDBNull(dread3("alacaktop")) Then
                Ptopcikan = "0"
            Else
                Ptopcikan = dread3("alacaktop").ToString
            End If
            dread3.Close()
            cmd3.Dispose()
        Catch ex As Exception
            Ptopgiren = "0"
            Ptopcikan = "0"
            dread3.Close()
            cmd3.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Sums only poshrk = 0 rows into the H totals, so POS rows never affect hsp_bakiye.
    ''' </summary>
    Public Sub ver_bnkhspbakiye(ByVal hspkod_ As String)
        Htopgiren = "0"
        Htopcikan = "0"
        Try
            cmd3 = New SqlCommand("select sum(borc) as borctop, sum(alacak) as alacaktop from tbl_bnkdet where hsp_kod =@kod and poshrk =0", conS)
            prmekle(cmd3, "@kod", hspkod_)
            dread3 = cmd3.ExecuteReader()
            dread3.Read()
            If IsDBNull(dread3("borctop")) Then
                Htopgiren = "0"
            Else
                Htopgiren = dread3("borctop").ToString
            End If
            If IsDBNull(dread3("alacaktop")) Then
                Htopcikan = "0"
            Else
                Htopcikan = dread3("alacaktop").ToString
            End If
            dread3.Close()
            cmd3.Dispose()
        Catch ex As Exception
            Htopgiren = "0"
            Htopcikan = "0"
            dread3.Close()
            cmd3.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Sums tbl_gghrk rows for gg_kod into topgiren/topcikan, with the same zero fallback as
    ''' verprsbakiye.
    ''' </summary>
    Public Sub verggkbakiye(ByVal gg_kod_ As String)
        topgiren = "0"
        topcikan = "0"
        Try
            cmd3 = New SqlCommand("select sum(borc) as borctop, sum(alacak) as alacaktop from tbl_gghrk where gg_kod =@kod", conS)
            prmekle(cmd3, "@kod", gg_kod_)
            dread3 = cmd3.ExecuteReader()
            dread3.Read()
            If IsDBNull(dread3("borctop")) Then
                topgiren = "0"
            Else
                topgiren = dread3("borctop").ToString
            End If
            If IsDBNull(dread3("alacaktop")) Then
                topcikan = "0"
            Else
                topcikan = dread3("alacaktop").ToString
            End If
            dread3.Close()
            cmd3.Dispose()
        Catch ex As Exception
            topgiren = "0"
            topcikan = "0"
            dread3.Close()
            cmd3.Dispose()
        End Try
    End Sub
End Module
