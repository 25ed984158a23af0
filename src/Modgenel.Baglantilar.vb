' Provides shared module routines that insert group rows into three SQL Server tables, write log
' lines, format numbers and open the program's shared SQL Server and OLE DB connections. Each
' group saver uses its own connection and command pair from the module fields and reports through
' a public integer flag: 1 after the insert, 0 after a failure. A failure is passed to xmesaj,
' which appends it to a daily log file and shows it on MDI1's status label. Each connection
' starter clears its flag, opens a new connection and sets the flag to 1 only on success, so
' callers check the flag after the call.
Imports System.Data.SqlClient
Imports System.IO

Partial Module Modgenel
    ''' <summary>
    ''' Filled by baglantiSTART with the Jet connection string that it then gives to conAC.
    ''' </summary>
    Dim strConStr As String
    ''' <summary>
    ''' Shared by texteyaz and xmesaj, so it only holds the path of the last file either of them
    ''' wrote.
    ''' </summary>
    Dim FileToWrite As String
    Dim yadosyaad As String
    Dim yazaman As String
    Public bag_start As Boolean
    ''' <summary>
    ''' These integer flags are 0 while a starter runs or after it fails, and 1 once its main
    ''' connection has opened.
    ''' </summary>
    Public intconSbag As Int32
    Public intconRbag As Int32
    Public conS As SqlConnection
    Public conV As SqlConnection
    Public conVOS As SqlConnection
    Public conV2 As SqlConnection
    Public ConMulti As SqlConnection
    Public intconMulti As Int32
    Public intconVOSbag As Int32
    ''' <summary>
    ''' Each group saver has its own connection and command, so clearing and adding parameters in
    ''' one saver never touches another saver's parameter list.
    ''' </summary>
    Dim DBIP1 As SqlConnection
    Dim DBIP2 As SqlConnection
    Dim DBIP3 As SqlConnection
    Dim cmdIP1 As SqlCommand
    Dim cmdIP2 As SqlCommand
    Dim cmdIP3 As SqlCommand
    Public conAC As OleDb.OleDbConnection
    ''' <summary>
    ''' Text values go in as parameters, but prim_, avma_ and sbidd_ are joined into the SQL text.
    ''' Each is converted to Double with the current culture, then written by Str, which uses a
    ''' period and a leading space that Trim removes. For example, "2,5" under a comma-decimal
    ''' culture becomes 2.5. This runs before the Try, so a non-numeric value raises to the caller
    ''' and leaves int_prskayit1 unchanged.
    ''' </summary>
    Public Sub save_prsgrp(ByVal grp_id_ As String, ByVal prs_grp_ As String, ByVal ilce_ As String, ByVal il_ As String, ByVal prim_ As String, ByVal avma_ As String, ByVal sbidd_ As String, ByVal CONNSTR As String)
        a1sql = "INSERT INTO [tbl_prsgrp] ([prsgrp_id],[prs_grp],[maxuye],[aciklama],[maasgunu],[ilce],[il],[prshesap],[prmtip],[prmyuzde],[avansmaasyz],[uyes],[grp_crt],[sahip],[sbid]) VALUES "
        ' aciklama gets today's short date as plain text, and grp_crt converts the same text with
        ' style 103 (dd/mm/yyyy). This only converts correctly when the culture's short date puts
        ' the day first.
        a2sql = "(@grp_id,@prs_grp,100,'" & Date.Today.ToShortDateString & "',1,@ilce,@il,'STD -Standart','PRMY -Pirim Uygulaması Yok'," & Trim(Str(CType(prim_, Double) * 1)) & "," & Trim(Str(CType(avma_, Double) * 1)) & ",0, convert(datetime,'" & Date.Today.ToShortDateString & "',103) , @sahip," & Trim(Str(CType(sbidd_, Double) * 1)) & ")"

        Try

            DBIP1.ConnectionString = CONNSTR
            cmdIP1.Connection = DBIP1
            cmdIP1.Parameters.Clear()
            cmdIP1.Parameters.AddWithValue("@grp_id", grp_id_)
            cmdIP1.Parameters.AddWithValue("@prs_grp", prs_grp_)
            cmdIP1.Parameters.AddWithValue("@ilce", ilce_)
            cmdIP1.Parameters.AddWithValue("@il", il_)
            ' The group owner is whatever user name MDI1's label shows at the time of the call.
            cmdIP1.Parameters.AddWithValue("@sahip", MDI1.lb_kullanici.Text)


            DBIP1.Open()

            ' The command text is set after Open, but this order is harmless because nothing runs
            ' until ExecuteNonQuery.
            cmdIP1.CommandText = a1sql & a2sql

            cmdIP1.ExecuteNonQuery()

            DBIP1.Close()


            ' This flag is set only once the insert has returned without an exception.
            int_prskayit1 = 1
        Catch ex As Exception
            int_prskayit1 = 0
            Call xmesaj("INS tbl_prsgrp", Err.Description)
            ' Closing again here is fine even when Open itself failed, because Close on a
            ' connection that is not open does nothing.
            DBIP1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same pattern as save_prsgrp for tbl_pchgrp, with extra_ as the only numeric
    ''' value joined into the SQL text.
    ''' </summary>
    Public Sub save_pchgrp(ByVal grp_id_ As String, ByVal pch_grp_ As String, ByVal ilce_ As String, ByVal il_ As String, ByVal extra_ As String, ByVal CONNSTR As String)
        a1sql = "INSERT INTO [tbl_pchgrp] ([pchgrp_id],[pch_grp],[maxuye],[aciklama],[ilce],[il],[uyes],[grp_crt],[sahip],[extra]) VALUES "

        ' extra_ goes through the same Double-and-Str conversion, outside the Try, so a
        ' non-numeric value raises to the caller.
        a2sql = "(@grp_id,@pch_grp,100,'" & Date.Today.ToShortDateString & "',@ilce,@il,0, convert(datetime,'" & Date.Today.ToShortDateString & "',103) , @sahip," & Trim(Str(CType(extra_, Double) * 1)) & ")"
        Try

            DBIP2.ConnectionString = CONNSTR
            cmdIP2.Connection = DBIP2
            cmdIP2.Parameters.Clear()
            cmdIP2.Parameters.AddWithValue("@grp_id", grp_id_)
            cmdIP2.Parameters.AddWithValue("@pch_grp", pch_grp_)
            cmdIP2.Parameters.AddWithValue("@ilce", ilce_)
            cmdIP2.Parameters.AddWithValue("@il", il_)
            cmdIP2.Parameters.AddWithValue("@sahip", MDI1.lb_kullanici.Text)

            DBIP2.Open()

            cmdIP2.CommandText = a1sql & a2sql

            cmdIP2.ExecuteNonQuery()

            DBIP2.Close()

            int_chkkayit1 = 1
        Catch ex As Exception
            int_chkkayit1 = 0
            Call xmesaj("INS tbl_pchgrp", Err.Description)
            DBIP2.Close()

        End Try
    End Sub
    ''' <summary>
    ''' Inserts into tbl_akrgrp with fixed values of 100 for maxuye, 0 for uyes and 10, 20 and 5 for
    ''' karlilik1 to 3.
    ''' </summary>
    Public Sub save_akrgrp(ByVal akrgrp_id_ As String, ByVal akr_grp_ As String, ByVal kesafet_ As String, ByVal kdv_ As String, ByVal minsvy_ As String, ByVal CONNSTR As String, ByVal sbidd_ As String)

        ' Names longer than 28 characters are cut, so a 35-character name keeps its first 28. Len
        ' of Nothing is 0, so Nothing passes through unchanged.
        If Len(akr_grp_) > 28 Then
            akr_grp_ = akr_grp_.Substring(0, 28)
        End If

        ' kesafet_, kdv_, minsvy_ and sbidd_ are converted before the Try, so a bad number raises
        ' to the caller and int_akrkayit1 is not set.
        a1sql = "INSERT INTO [tbl_akrgrp] ([akrgrp_id],[akr_grp],[maxuye],[aciklama],[kesafet],[kdv],[karlilik1],[karlilik2],[karlilik3],[minsvy],[uyes],[grp_crt],[sahip],[sbid]) VALUES (@akrgrp_id,@akr_grp,100,'" & Date.Today.ToShortDateString & "', " & Trim(Str(CType(kesafet_, Double) * 1)) & " , " & Trim(Str(CType(kdv_, Double) * 1)) & ",10,20,5," & Trim(Str(CType(minsvy_, Double) * 1)) & ",0, convert(datetime,'" & Date.Today.ToShortDateString & "',103) , @sahip," & Trim(Str(CType(sbidd_, Double) * 1)) & ")"

        Try

            DBIP3.ConnectionString = CONNSTR
            cmdIP3.Connection = DBIP3
            cmdIP3.Parameters.Clear()
            cmdIP3.Parameters.AddWithValue("@akrgrp_id", akrgrp_id_)
            cmdIP3.Parameters.AddWithValue("@akr_grp", akr_grp_)
            cmdIP3.Parameters.AddWithValue("@sahip", MDI1.lb_kullanici.Text)

            DBIP3.Open()

            ' Only a1sql is used here, because the whole statement is built in one string.
            cmdIP3.CommandText = a1sql

            cmdIP3.ExecuteNonQuery()

            DBIP3.Close()

            int_akrkayit1 = 1

        Catch ex As Exception
            int_akrkayit1 = 0
            Call xmesaj("INS tbl_akrgrp", Err.Description)
            DBIP3.Close()

        End Try
    End Sub
    ''' <summary>
    ''' Appends one line of user, branch and text, split by "|". AppendAllText creates the file if
    ''' it does not exist, and any write error is ignored.
    ''' </summary>
    Public Sub texteyaz(ByVal dosya_ As String, ByVal neyazilacak_ As String)
        FileToWrite = dosya_
        Try
            File.AppendAllText(FileToWrite, MDI1.lb_kullanici.Text & "|" & MDI1.lb_sube.Text & "|" & neyazilacak_ & vbCrLf)
        Catch e As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Only writes to the log when nerden_ is longer than two characters, but it always updates
    ''' MDI1's status label.
    ''' </summary>
    Public Sub xmesaj(ByVal nerden_ As String, ByVal meesaj_ As String, Optional ByVal uyari_ As Boolean = False)
        If Len(nerden_) > 2 Then
            yazaman = Now.ToString()
            ' Keeps the first 16 characters, which drops the seconds when the culture prints the
            ' time after the date as HH:mm:ss.
            If Len(yazaman) > 16 Then
                yazaman = yazaman.Substring(0, 16)
            End If
            yadosyaad = Date.Today.ToShortDateString
            ' Dots, spaces and colons become underscores so the date can be part of a file name,
            ' which gives one log file per day.
            yadosyaad = Replace(yadosyaad, ".", "_")
            yadosyaad = Replace(yadosyaad, " ", "_")
            yadosyaad = Replace(yadosyaad, ":", "_")
            ' AppendAllText does not create folders, so if ATI\LOG is missing under the startup
            ' path, the write fails and is ignored.
            FileToWrite = Application.StartupPath & "\ATI\LOG\LOG_" & yadosyaad & ".ati"
            Try
                File.AppendAllText(FileToWrite, yazaman & " " & nerden_ & "  | " & meesaj_ & vbCrLf)
            Catch e As Exception
            End Try
        End If
        ' A warning shows white text on red, and any other message uses the default control
        ' colours.
        If uyari_ = True Then
            MDI1.tlmesaj.BackColor = Color.Red
            MDI1.tlmesaj.ForeColor = Color.White
        Else
            MDI1.tlmesaj.BackColor = Color.FromKnownColor(KnownColor.Control)
            MDI1.tlmesaj.ForeColor = Color.Black
        End If
        MDI1.tlmesaj.Text = nerden_ & " : " & meesaj_
    End Sub
    ''' <summary>
    ''' Only covers TextBoxes placed directly on the form, because Controls does not include those
    ''' inside panels or group boxes.
    ''' </summary>
    Public Sub texttrim(ByVal form_ As System.Windows.Forms.Form)
        For Each t1 As TextBox In form_.Controls.OfType(Of TextBox)
            t1.Text = Trim(t1.Text)
        Next
    End Sub
    ''' <summary>
    ''' Has no declared return type, so it returns Object. kacli "2", "3" or "4" sets the number of
    ''' decimals, and any other value gives five. When yuvarlama_ is set, the trailing 0 forces that
    ''' fixed number of decimals, so with kacli "2", 1234.5 gives 1,234.50. Without it, trailing
    ''' zeros are dropped, giving 1,234.5. Separators follow the current culture.
    ''' </summary>
    Public Function paraformat(ByVal deger_ As String, ByVal kacli As String, Optional ByVal yuvarlama_ As Boolean = False)
        Try
            If yuvarlama_ Then
                If kacli = "2" Then
                    paraformat = Format(CType(deger_, Double) * 1, "#,##0.#0")
                ElseIf kacli = "3" Then
                    paraformat = Format(CType(deger_, Double) * 1, "#,##0.##0")
                ElseIf kacli = "4" Then
                    paraformat = Format(CType(deger_, Double) * 1, "#,##0.###0")
                Else
                    paraformat = Format(CType(deger_, Double) * 1, "#,##0.####0")
                End If
            Else
                If kacli = "2" Then
                    paraformat = Format(CType(deger_, Double) * 1, "#,##0.##")
                ElseIf kacli = "3" Then
                    paraformat = Format(CType(deger_, Double) * 1, "#,##0.###")
                ElseIf kacli = "4" Then
                    paraformat = Format(CType(deger_, Double) * 1, "#,##0.####")
                Else
                    paraformat = Format(CType(deger_, Double) * 1, "#,##0.#####")
                End If
            End If
        Catch e As Exception
            ' If the value cannot be converted, it is returned unchanged.
            paraformat = deger_
        End Try

    End Function
    ''' <summary>
    ''' A user name of "*" means Windows integrated security, and any other name is sent as a SQL
    ''' login with the given password.
    ''' </summary>
    Public Sub multiconnection(ByVal server_ As String, ByVal vt_ As String, ByVal kullanici_ As String, ByVal sifre_ As String)
        Try
            intconMulti = 0
            'DEĞER KONTROLÜ 
            If kullanici_ = "*" Then
                ConMulti = New SqlConnection("Data Source=" & server_ & ";Database=" & vt_ & ";Integrated Security=SSPI;")
                ConMulti.Open()
                intconMulti = 1
            Else
                ConMulti = New SqlConnection("Data Source=" & server_ & ";Database=" & vt_ & ";user=" & kullanici_ & ";password=" & sifre_ & ";")
                ConMulti.Open()
                intconMulti = 1
            End If
        Catch ex As Exception
            intconMulti = 0
            ' An Err.Number of 5 shows a user-or-password message, and any other error shows
            ' Err.Description as it is.
            If Err.Number = 5 Then
                MsgBox(server_ & " Bağlantı Hatası -ML" & vbCrLf & "Kullanıcı veya Şifre Hatası !", MsgBoxStyle.Exclamation)
            Else
                MsgBox(Err.Description)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Only the conR open decides intconRbag. conV and conV2 are opened to the same database
    ''' afterwards and their failures are ignored, so a flag of 1 says nothing about them.
    ''' </summary>
    Public Sub sqlDBstart_R(ByVal server_ As String, ByVal vt_ As String, ByVal kullanici_ As String, ByVal sifre_ As String)
        Try
            intconRbag = 0
            'DEĞER KONTROLÜ 
            If kullanici_ = "*" Then
                conR = New SqlConnection("Data Source=" & server_ & ";Database=" & vt_ & ";Integrated Security=SSPI;")
                conR.Open()
                intconRbag = 1
            Else
                conR = New SqlConnection("Data Source=" & server_ & ";Database=" & vt_ & ";user=" & kullanici_ & ";password=" & sifre_ & ";")
                conR.Open()
                intconRbag = 1
            End If
            Try
                'DEĞER KONTROLÜ 
                If kullanici_ = "*" Then
                    conV = New SqlConnection("Data Source=" & server_ & ";Database=" & vt_ & ";Integrated Security=SSPI;")
                    conV.Open()
                Else
                    conV = New SqlConnection("Data Source=" & server_ & ";Database=" & vt_ & ";user=" & kullanici_ & ";password=" & sifre_ & ";")
                    conV.Open()
                End If
            Catch ex As Exception

            End Try
            Try
                'DEĞER KONTROLÜ 
                If kullanici_ = "*" Then
                    conV2 = New SqlConnection("Data Source=" & server_ & ";Database=" & vt_ & ";Integrated Security=SSPI;")
                    conV2.Open()
                Else
                    conV2 = New SqlConnection("Data Source=" & server_ & ";Database=" & vt_ & ";user=" & kullanici_ & ";password=" & sifre_ & ";")
                    conV2.Open()
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception
            intconRbag = 0
            If Err.Number = 5 Then
                MsgBox(server_ & " Bağlantı Hatası -2" & vbCrLf & "Kullanıcı veya Şifre Hatası !", MsgBoxStyle.Exclamation)
            Else
                MsgBox(Err.Description)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Opens conVOS with the same "*" rule and sets intconVOSbag the same way.
    ''' </summary>
    Public Sub sqlDBstart_VOSTERMINAL(ByVal server_ As String, ByVal vt_ As String, ByVal kullanici_ As String, ByVal sifre_ As String)
        Try
            intconVOSbag = 0
            'DEĞER KONTROLÜ 
            If kullanici_ = "*" Then
                conVOS = New SqlConnection("Data Source=" & server_ & ";Database=" & vt_ & ";Integrated Security=SSPI;")
                conVOS.Open()
                intconVOSbag = 1
            Else
                conVOS = New SqlConnection("Data Source=" & server_ & ";Database=" & vt_ & ";user=" & kullanici_ & ";password=" & sifre_ & ";")
                conVOS.Open()
                intconVOSbag = 1
            End If
        Catch ex As Exception
            intconVOSbag = 0
            If Err.Number = 5 Then
                MsgBox(server_ & " Bağlantı Hatası -1" & vbCrLf & "Kullanıcı veya Şifre Hatası !", MsgBoxStyle.Exclamation)
            Else
                MsgBox(Err.Description)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Opens conS with the same "*" rule and sets intconSbag.
    ''' </summary>
    Public Sub sqlDBstart_S(ByVal server_ As String, ByVal vt_ As String, ByVal kullanici_ As String, ByVal sifre_ As String)
        Try
            intconSbag = 0
            'DEĞER KONTROLÜ 
            If kullanici_ = "*" Then
                conS = New SqlConnection("Data Source=" & server_ & ";Database=" & vt_ & ";Integrated Security=SSPI;")
                conS.Open()
                intconSbag = 1
            Else
                conS = New SqlConnection("Data Source=" & server_ & ";Database=" & vt_ & ";user=" & kullanici_ & ";password=" & sifre_ & ";")
                conS.Open()
                intconSbag = 1
            End If
        Catch ex As Exception
            intconSbag = 0
            If Err.Number = 5 Then
                MsgBox(server_ & " Bağlantı Hatası -1" & vbCrLf & "Kullanıcı veya Şifre Hatası !", MsgBoxStyle.Exclamation)
            Else
                MsgBox(Err.Description)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Opens PETGEN.MDB in the folder yol_ through the Jet provider and records the result in
    ''' bag_start. Only the ConnectionString of the existing conAC object is set, so conAC must
    ''' already hold an OleDbConnection.
    ''' </summary>
    Public Sub baglantiSTART(ByVal yol_ As String)

        strConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & yol_ & "\PETGEN.MDB;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"

        Try
            conAC.ConnectionString = strConStr
            conAC.Open()
            bag_start = True
        Catch ex As Exception
            bag_start = False
            MsgBox(Err.Description)
        End Try

    End Sub

End Module
