' Stands in for SQL Server's batch execution: runs each T-SQL statement of a batch (or of an
' sp_executesql call) on MariaDB through MySqlConnector, after Ceviri has translated it, and hands
' result sets, row counts and errors to a Sonuc (the TDS writer, or the console in --load mode).
' Also stands in for the statements that have no MariaDB counterpart: DECLARE/SELECT @v = /SET @v =,
' USE, CREATE DATABASE … ON PRIMARY, BACKUP DATABASE … TO DISK, sp_help.
Imports System.Data.Common
Imports System.IO
Imports MySqlConnector

Friend Class SutunBilgi
    Public Ad As String
    Public Tip As Type
    Public Boyut As Integer
    Public Duyarlik As Integer
    Public Olcek As Integer
End Class

' Where the results of a batch go.
Friend MustInherit Class Sonuc
    Public MustOverride Sub Sutunlar(s As List(Of SutunBilgi))
    Public MustOverride Sub Satir(degerler As Object())
    ' komut: 0xC1 select, 0xC3 insert, 0xC4 delete, 0xC5 update, 0 others; sayi < 0: no count
    Public MustOverride Sub Bitti(sayi As Long, komut As Integer)
    Public MustOverride Sub Hata(numara As Integer, mesaj As String, sinif As Byte)
    Public Overridable Sub VeritabaniDegisti(eski As String, yeni As String)
    End Sub
End Class

Friend Class Yurutucu
    Public Baglanti As MySqlConnection
    Public Veritabani As String          ' name as the client knows it ("master" for none)
    Public Shared MariaPort As Integer = 3307
    Public Shared MariaSoket As String = ""
    Public Shared ReadOnly LisansVeritabanlari As String() = {"lisans_db1", "lisans_db2", "demo_ms", "demo_db2"}

    Public Shared Function BaglantiMetni(vt As String) As String
        Dim b As New MySqlConnectionStringBuilder()
        b.Server = "127.0.0.1"
        b.Port = CUInt(MariaPort)
        b.UserID = "root"
        b.Password = ""
        If vt IsNot Nothing Then b.Database = vt
        b.AllowUserVariables = True
        b.ConvertZeroDateTime = True
        b.GuidFormat = MySqlGuidFormat.None
        b.CharacterSet = "utf8mb4"
        b.DefaultCommandTimeout = 0
        b.IgnoreCommandTransaction = True
        b.SslMode = MySqlSslMode.None
        b.AllowPublicKeyRetrieval = True
        Return b.ConnectionString
    End Function

    Public Shared Function MasterMi(vt As String) As Boolean
        Return String.IsNullOrEmpty(vt) OrElse vt.Equals("master", StringComparison.OrdinalIgnoreCase)
    End Function

    ' Opens the MariaDB side of a login. Returns False when SQL Server would refuse the database.
    Public Function Ac(vt As String) As Boolean
        If String.IsNullOrEmpty(vt) Then vt = "master"
        If Not VarMi(vt) Then Return False
        Baglanti = New MySqlConnection(BaglantiMetni(If(MasterMi(vt), Nothing, vt)))
        Baglanti.Open()
        Using c As New MySqlCommand("SET SESSION sql_mode = 'ANSI_QUOTES,NO_BACKSLASH_ESCAPES,NO_ENGINE_SUBSTITUTION'", Baglanti)
            c.ExecuteNonQuery()
        End Using
        Veritabani = vt
        Return True
    End Function

    Public Shared Function VarMi(vt As String) As Boolean
        If MasterMi(vt) Then Return True
        If LisansVeritabanlari.Any(Function(l) l.Equals(vt, StringComparison.OrdinalIgnoreCase)) Then Return False
        Using b As New MySqlConnection(BaglantiMetni(Nothing))
            b.Open()
            Using c As New MySqlCommand("SELECT COUNT(*) FROM information_schema.SCHEMATA WHERE SCHEMA_NAME = @ad", b)
                c.Parameters.AddWithValue("@ad", vt)
                Return CLng(c.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    Public Sub Kapat()
        Try
            If Baglanti IsNot Nothing Then Baglanti.Dispose()
        Catch
        End Try
    End Sub

    ' Runs a batch. Stops at the first error (reported to s). Returns False on error.
    Public Function Calistir(sql As String, parametreler As Dictionary(Of String, Object), s As Sonuc) As Boolean
        Dim degiskenler As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        If parametreler IsNot Nothing Then
            For Each kv In parametreler : degiskenler(kv.Key) = kv.Value : Next
        End If
        Dim komutlar As List(Of List(Of Tok))
        Try
            komutlar = Ceviri.Ayir(Ceviri.Parcala(sql))
        Catch ex As TsqlHata
            s.Hata(ex.Numara, ex.Message, 15)
            Return False
        End Try
        ' Every error ends the batch here, unlike SQL Server, which goes on with the next
        ' statement after a statement-level error such as a constraint violation unless XACT_ABORT
        ' is on.
        For Each k In komutlar
            Try
                KomutCalistir(k, degiskenler, s)
            Catch ex As TsqlHata
                s.Hata(ex.Numara, ex.Message, 16)
                Return False
            Catch ex As MySqlException
                ' MariaDB's own error number reaches the client unchanged, so a duplicate key
                ' arrives as 1062, where SQL Server would send 2627.
                s.Hata(ex.Number, ex.Message, 16)
                Return False
            Catch ex As Exception
                s.Hata(50000, ex.Message, 16)
                Return False
            End Try
        Next
        Return True
    End Function

    Private Sub KomutCalistir(k As List(Of Tok), degiskenler As Dictionary(Of String, Object), s As Sonuc)
        Dim ilk = k(0).Yazi.ToUpperInvariant()
        Select Case ilk
            ' PRINT sends nothing here, whereas SQL Server returns the printed text to the client
            ' as an informational message.
            Case "GO", "PRINT"
                Return
            Case "DECLARE"
                ' DECLARE @a type [= value] [, @b type [= value]]
                Dim i = 1
                While i < k.Count
                    Dim ad = k(i).Yazi
                    degiskenler(ad) = Nothing
                    Dim d = 0
                    Dim j = i + 1
                    Dim esitI = -1
                    While j < k.Count
                        If k(j).Yazi = "(" Then d += 1
                        If k(j).Yazi = ")" Then d -= 1
                        If d = 0 AndAlso k(j).Yazi = "," Then Exit While
                        If d = 0 AndAlso k(j).Yazi = "=" AndAlso esitI < 0 Then esitI = j
                        j += 1
                    End While
                    If esitI > 0 Then
                        degiskenler(ad) = Deger(k.GetRange(esitI + 1, j - esitI - 1), degiskenler)
                    End If
                    i = j + 1
                End While
                Return
            Case "SET"
                If k.Count >= 3 AndAlso k(1).Yazi.StartsWith("@") AndAlso Not k(1).Yazi.StartsWith("@@") AndAlso k(2).Yazi = "=" Then
                    If Not degiskenler.ContainsKey(k(1).Yazi) Then Throw New TsqlHata(137, "Must declare the scalar variable """ & k(1).Yazi & """.")
                    degiskenler(k(1).Yazi) = Deger(k.GetRange(3, k.Count - 3), degiskenler)
                End If
                ' SET NOCOUNT, SET DATEFORMAT … : session options that change nothing here
                Return
            Case "USE"
                Dim vt = Ad(k(1))
                VeritabaniDegistir(vt, s)
                s.Bitti(-1, 0)
                Return
            Case "BEGIN"
                If k.Count >= 2 AndAlso (k(1).Es("TRAN") OrElse k(1).Es("TRANSACTION")) Then
                    ' MariaDB's START TRANSACTION commits any transaction already open, so a
                    ' nested BEGIN TRAN here ends the outer one, while SQL Server only raises
                    ' @@TRANCOUNT and keeps the outer transaction.
                    Yurut("START TRANSACTION", s, 0)
                    Return
                End If
            Case "COMMIT", "ROLLBACK"
                Yurut(ilk, s, 0)
                Return
            Case "BACKUP"
                Yedekle(k, degiskenler, s)
                Return
            Case "EXEC", "EXECUTE"
                k = k.GetRange(1, k.Count - 1)
                ilk = k(0).Yazi.ToUpperInvariant()
        End Select
        If ilk = "SP_HELP" OrElse (k(0).Tur = TokTur.Kimlik AndAlso k(0).Deger.Equals("sp_help", StringComparison.OrdinalIgnoreCase)) Then
            SpHelp(If(k.Count > 1, Ad(k(1)), Nothing), degiskenler, s)
            Return
        End If
        If k(0).Tur = TokTur.Kelime AndAlso ilk.StartsWith("SP_") Then
            ' Apart from sp_help, any sp_ name written as a plain word is reported as not found,
            ' even the system procedures that SQL Server would run.
            Throw New TsqlHata(2812, "Could not find stored procedure '" & k(0).Yazi & "'.")
        End If
        ' SELECT @a = expr, @b = expr [FROM …]
        If ilk = "SELECT" AndAlso k.Count >= 3 AndAlso k(1).Yazi.StartsWith("@") AndAlso Not k(1).Yazi.StartsWith("@@") AndAlso k(2).Yazi = "=" Then
            DegiskenSec(k, degiskenler)
            s.Bitti(-1, 0)
            Return
        End If
        k = Ceviri.DegiskenKoy(k, degiskenler)
        If ilk = "CREATE" AndAlso k.Count >= 3 AndAlso k(1).Es("DATABASE") Then
            ' CREATE DATABASE [x] ON PRIMARY (…) LOG ON (…): the files are MariaDB's business
            Yurut("CREATE DATABASE " & Ceviri.KimlikYaz(Ad(k(2))) & " CHARACTER SET utf8mb4 COLLATE utf8mb4_turkish_ci", s, 0)
            Return
        End If
        Dim komut = 0
        Select Case ilk
            Case "SELECT" : komut = &HC1
            Case "INSERT" : komut = &HC3
            Case "DELETE" : komut = &HC4
            Case "UPDATE" : komut = &HC5
        End Select
        Dim cevrilen = Ceviri.Cevir(k)
        If ilk = "CREATE" AndAlso k.Count > 1 AndAlso k(1).Es("TABLE") Then
            Try
                Yurut(cevrilen, s, komut)
            Catch ex As MySqlException When ex.Number = 1118 OrElse ex.Number = 1074
                ' row too large for MariaDB: long strings go off the row as TEXT
                Yurut(Ceviri.Cevir(k, True), s, komut)
            End Try
        Else
            Yurut(cevrilen, s, komut)
        End If
    End Sub

    Private Function Ad(t As Tok) As String
        If t.Tur = TokTur.Kimlik OrElse t.Tur = TokTur.Metin Then Return t.Deger
        Return t.Yazi
    End Function

    ' The value of an expression, worked out by MariaDB.
    Private Function Deger(ifade As List(Of Tok), degiskenler As Dictionary(Of String, Object)) As Object
        Dim l As New List(Of Tok) From {New Tok(TokTur.Kelime, "SELECT")}
        l.AddRange(Ceviri.DegiskenKoy(ifade, degiskenler))
        Using c As New MySqlCommand(Ceviri.Cevir(l), Baglanti)
            Dim v = c.ExecuteScalar()
            If TypeOf v Is DBNull Then Return Nothing
            Return v
        End Using
    End Function

    Private Sub DegiskenSec(k As List(Of Tok), degiskenler As Dictionary(Of String, Object))
        ' split the select list into @name = expr parts, up to FROM at the outer level
        Dim adlar As New List(Of String)
        Dim l As New List(Of Tok) From {k(0)}
        Dim i = 1
        Dim d = 0
        While i < k.Count
            If d = 0 AndAlso (i = 1 OrElse k(i - 1).Yazi = ",") AndAlso k(i).Yazi.StartsWith("@") AndAlso i + 1 < k.Count AndAlso k(i + 1).Yazi = "=" Then
                If Not degiskenler.ContainsKey(k(i).Yazi) Then Throw New TsqlHata(137, "Must declare the scalar variable """ & k(i).Yazi & """.")
                adlar.Add(k(i).Yazi)
                i += 2
                Continue While
            End If
            If k(i).Yazi = "(" Then d += 1
            If k(i).Yazi = ")" Then d -= 1
            l.Add(k(i))
            i += 1
        End While
        l = Ceviri.DegiskenKoy(l, degiskenler)
        Using c As New MySqlCommand(Ceviri.Cevir(l), Baglanti)
            Using r = c.ExecuteReader()
                While r.Read()
                    For j = 0 To adlar.Count - 1
                        Dim v = r.GetValue(j)
                        degiskenler(adlar(j)) = If(TypeOf v Is DBNull, Nothing, v)
                    Next
                End While
            End Using
        End Using
    End Sub

    Public Sub VeritabaniDegistir(vt As String, s As Sonuc)
        If Not VarMi(vt) Then Throw New TsqlHata(911, "Database '" & vt & "' does not exist. Make sure that the name is entered correctly.")
        If Not MasterMi(vt) Then
            Baglanti.ChangeDatabase(vt)
        End If
        Dim eski = Veritabani
        Veritabani = vt
        s.VeritabaniDegisti(eski, vt)
    End Sub

    ' Runs one MariaDB statement and hands on its result sets or its row count.
    Private Sub Yurut(sql As String, s As Sonuc, komut As Integer)
        Using c As New MySqlCommand(sql, Baglanti)
            Using r = c.ExecuteReader()
                Dim sonucVar = False
                Do
                    If r.FieldCount > 0 Then
                        sonucVar = True
                        SonucYaz(r, s)
                    End If
                Loop While r.NextResult()
                If Not sonucVar Then
                    If komut = &HC3 OrElse komut = &HC4 OrElse komut = &HC5 Then
                        s.Bitti(r.RecordsAffected, komut)
                    Else
                        s.Bitti(-1, 0)
                    End If
                End If
            End Using
        End Using
    End Sub

    Private Sub SonucYaz(r As DbDataReader, s As Sonuc)
        Dim sema = r.GetColumnSchema()
        Dim sutunlar As New List(Of SutunBilgi)
        For j = 0 To r.FieldCount - 1
            Dim b As New SutunBilgi With {.Ad = r.GetName(j), .Tip = r.GetFieldType(j)}
            Dim c = sema(j)
            b.Boyut = If(c.ColumnSize, 0)
            b.Duyarlik = If(c.NumericPrecision, 0)
            b.Olcek = If(c.NumericScale, 0)
            sutunlar.Add(b)
        Next
        s.Sutunlar(sutunlar)
        Dim n As Long = 0
        While r.Read()
            Dim d(r.FieldCount - 1) As Object
            For j = 0 To r.FieldCount - 1
                d(j) = r.GetValue(j)
            Next
            s.Satir(d)
            n += 1
        End While
        s.Bitti(n, &HC1)
    End Sub

    ' BACKUP DATABASE [x] TO DISK = 'path' | @var: a mariadb-dump of the database into that file.
    Private Sub Yedekle(k As List(Of Tok), degiskenler As Dictionary(Of String, Object), s As Sonuc)
        If k.Count < 6 OrElse Not k(1).Es("DATABASE") Then Throw New TsqlHata(102, "Incorrect syntax near 'BACKUP'.")
        Dim vt = Ad(k(2))
        ' Only the database name and the path after DISK are read: WITH options such as INIT or
        ' COMPRESSION are ignored, and the file gets a SQL text dump, not a SQL Server backup set
        ' that RESTORE DATABASE could read.
        Dim diskI = k.FindIndex(Function(t) t.Es("DISK"))
        If diskI < 0 OrElse diskI + 2 >= k.Count Then Throw New TsqlHata(102, "Incorrect syntax near 'TO'.")
        Dim yolTok = Ceviri.DegiskenKoy(New List(Of Tok) From {k(diskI + 2)}, degiskenler)(0)
        Dim yol = If(yolTok.Deger, "")
        If Not VarMi(vt) OrElse MasterMi(vt) Then Throw New TsqlHata(911, "Database '" & vt & "' does not exist. Make sure that the name is entered correctly.")
        ' a Windows path as Mono's MONO_IOMAP reads it: no drive letter, '/' for '\'
        Dim yerel = yol.Replace("\"c, "/"c)
        If yerel.Length >= 2 AndAlso yerel(1) = ":"c Then yerel = yerel.Substring(2)
        Dim klasor = Path.GetDirectoryName(yerel)
        If klasor <> "" AndAlso Not Directory.Exists(klasor) Then
            Throw New TsqlHata(3201, "Cannot open backup device '" & yol & "'. Operating system error 3(The system cannot find the path specified.).")
        End If
        Dim p As New ProcessStartInfo("mariadb-dump")
        For Each a In {"-h", "127.0.0.1", "-P", MariaPort.ToString(), "-u", "root", "--single-transaction", "--routines", "--result-file=" & yerel, vt.ToLowerInvariant()}
            p.ArgumentList.Add(a)
        Next
        p.RedirectStandardError = True
        p.UseShellExecute = False
        Using pr = Process.Start(p)
            Dim hata = pr.StandardError.ReadToEnd()
            pr.WaitForExit()
            If pr.ExitCode <> 0 Then Throw New TsqlHata(3013, "BACKUP DATABASE is terminating abnormally. " & hata.Trim())
        End Using
        s.Bitti(-1, 0)
    End Sub

    ' sp_help [name]: the object, its columns, its identity column (as SQL Server's first result sets).
    Private Sub SpHelp(ad As String, degiskenler As Dictionary(Of String, Object), s As Sonuc)
        If ad Is Nothing Then
            ' With no name only tables and views are listed, each with owner dbo, where SQL
            ' Server's sp_help lists every object of the database.
            Yurut("SELECT TABLE_NAME AS Name, 'dbo' AS Owner, CASE TABLE_TYPE WHEN 'VIEW' THEN 'view' ELSE 'user table' END AS Object_type FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() ORDER BY TABLE_NAME", s, &HC1)
            Return
        End If
        If ad.StartsWith("@") Then ad = CStr(degiskenler(ad))
        Dim lit = Ceviri.Literal(ad).Yazi
        Using c As New MySqlCommand("SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = " & lit, Baglanti)
            If CLng(c.ExecuteScalar()) = 0 Then
                Throw New TsqlHata(15009, "The object '" & ad & "' does not exist in database '" & Veritabani & "' or is invalid for this operation.")
            End If
        End Using
        Yurut("SELECT TABLE_NAME AS Name, 'dbo' AS Owner, CASE TABLE_TYPE WHEN 'VIEW' THEN 'view' ELSE 'user table' END AS Type, CREATE_TIME AS Created_datetime FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = " & lit, s, &HC1)
        Yurut("SELECT COLUMN_NAME AS Column_name, DATA_TYPE AS Type, 'no' AS Computed, CAST(COALESCE(CHARACTER_OCTET_LENGTH, NUMERIC_PRECISION, 8) AS SIGNED) AS Length, CAST(NUMERIC_PRECISION AS CHAR) AS Prec, CAST(NUMERIC_SCALE AS CHAR) AS Scale, IF(IS_NULLABLE = 'YES', 'yes', 'no') AS Nullable, 'no' AS TrimTrailingBlanks, 'no' AS FixedLenNullInSource, COLLATION_NAME AS Collation FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = " & lit & " ORDER BY ORDINAL_POSITION", s, &HC1)
        Using c As New MySqlCommand("SELECT COUNT(*) FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = " & lit & " AND EXTRA LIKE '%auto_increment%'", Baglanti)
            If CLng(c.ExecuteScalar()) = 0 Then
                Yurut("SELECT 'No identity column defined.' AS `Identity`, NULL AS Seed, NULL AS Increment, NULL AS `Not For Replication`", s, &HC1)
            Else
                ' Seed and increment are reported as 1 whatever the column's AUTO_INCREMENT starts
                ' at, unlike SQL Server, which reports the IDENTITY column's own seed and
                ' increment.
                Yurut("SELECT COLUMN_NAME AS `Identity`, 1 AS Seed, 1 AS Increment, 0 AS `Not For Replication` FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = " & lit & " AND EXTRA LIKE '%auto_increment%'", s, &HC1)
            End If
        End Using
    End Sub
End Class
