' Stands in for SQL Server's T-SQL parser: turns the T-SQL that the program's statements use into
' MariaDB SQL (the SQL Server stand-in runs every statement on MariaDB). Only the forms that the
' program's own SQL and its company schema use are translated: [names], N'…', TOP n,
' convert(datetime, x, 103), '+' between strings, GETDATE, DATEDIFF, ISNULL, LEN, IDENTITY columns,
' the SQL Server column types of CREATE TABLE, dbo., WITH (NOLOCK), SysObjects.
Imports System.Globalization
Imports System.Text

Friend Enum TokTur
    Bosluk
    Metin       ' 'text' or N'text'; Deger holds the text
    Kimlik      ' [name] or "name"; Deger holds the name
    Sayi
    Kelime      ' word, @variable, @@name
    Isaret      ' operator or punctuation
End Enum

Friend Class Tok
    Public Tur As TokTur
    Public Yazi As String
    Public Deger As String
    Public Tarih As Boolean     ' a literal made from a date-time parameter value

    Public Sub New(tur_ As TokTur, yazi_ As String, Optional deger_ As String = Nothing)
        Tur = tur_ : Yazi = yazi_ : Deger = deger_
    End Sub

    Public Function Es(k As String) As Boolean
        Return (Tur = TokTur.Kelime OrElse Tur = TokTur.Isaret) AndAlso String.Equals(Yazi, k, StringComparison.OrdinalIgnoreCase)
    End Function

    Public Shared Function MetinTok(s As String) As Tok
        Return New Tok(TokTur.Metin, "'" & s.Replace("'", "''") & "'", s)
    End Function
End Class

' An error that SQL Server itself would raise (not MariaDB): number and message.
Friend Class TsqlHata
    Inherits Exception
    Public Numara As Integer
    Public Sub New(numara_ As Integer, mesaj As String)
        MyBase.New(mesaj)
        Numara = numara_
    End Sub
End Class

Friend Module Ceviri

    Private ReadOnly DegismezKultur As CultureInfo = CultureInfo.InvariantCulture

    ' ---------------------------------------------------------------- tokens
    Public Function Parcala(sql As String) As List(Of Tok)
        Dim l As New List(Of Tok)
        Dim i As Integer = 0
        Dim n As Integer = sql.Length
        While i < n
            Dim c As Char = sql(i)
            If Char.IsWhiteSpace(c) Then
                Dim j = i
                While j < n AndAlso Char.IsWhiteSpace(sql(j)) : j += 1 : End While
                l.Add(New Tok(TokTur.Bosluk, " "))
                i = j
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                Dim j = sql.IndexOf(vbLf, i)
                If j < 0 Then j = n
                l.Add(New Tok(TokTur.Bosluk, " "))
                i = j
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim j = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                If j < 0 Then j = n Else j += 2
                l.Add(New Tok(TokTur.Bosluk, " "))
                i = j
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c AndAlso (i = 0 OrElse Not KelimeHarfi(sql(i - 1)))) Then
                If c <> "'"c Then i += 1
                Dim sb As New StringBuilder
                Dim j = i + 1
                While j < n
                    If sql(j) = "'"c Then
                        If j + 1 < n AndAlso sql(j + 1) = "'"c Then
                            sb.Append("'"c) : j += 2
                        Else
                            Exit While
                        End If
                    Else
                        sb.Append(sql(j)) : j += 1
                    End If
                End While
                If j >= n Then Throw New TsqlHata(105, "Unclosed quotation mark after the character string '" & sb.ToString() & "'.")
                l.Add(Tok.MetinTok(sb.ToString()))
                i = j + 1
            ElseIf c = "["c Then
                Dim sb As New StringBuilder
                Dim j = i + 1
                While j < n
                    If sql(j) = "]"c Then
                        If j + 1 < n AndAlso sql(j + 1) = "]"c Then
                            sb.Append("]"c) : j += 2
                        Else
                            Exit While
                        End If
                    Else
                        sb.Append(sql(j)) : j += 1
                    End If
                End While
                ' An unclosed [ takes the rest of the batch as the name without any error, and an
                ' unclosed double quote below does the same. SQL Server rejects such a batch.
                l.Add(New Tok(TokTur.Kimlik, KimlikYaz(sb.ToString()), sb.ToString()))
                i = j + 1
            ElseIf c = """"c Then
                Dim j = sql.IndexOf(""""c, i + 1)
                If j < 0 Then j = n
                Dim ad = sql.Substring(i + 1, j - i - 1)
                l.Add(New Tok(TokTur.Kimlik, KimlikYaz(ad), ad))
                i = j + 1
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                Dim j = i
                If c = "0"c AndAlso i + 1 < n AndAlso (sql(i + 1) = "x"c OrElse sql(i + 1) = "X"c) Then
                    j = i + 2
                    While j < n AndAlso Uri.IsHexDigit(sql(j)) : j += 1 : End While
                Else
                    While j < n AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c) : j += 1 : End While
                    If j < n AndAlso (sql(j) = "e"c OrElse sql(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(sql(j + 1)) OrElse ((sql(j + 1) = "-"c OrElse sql(j + 1) = "+"c) AndAlso j + 2 < n AndAlso Char.IsDigit(sql(j + 2)))) Then
                        j += 2
                        While j < n AndAlso Char.IsDigit(sql(j)) : j += 1 : End While
                    End If
                End If
                l.Add(New Tok(TokTur.Sayi, sql.Substring(i, j - i)))
                i = j
            ElseIf KelimeHarfi(c) OrElse c = "@"c OrElse c = "#"c Then
                Dim j = i + 1
                While j < n AndAlso (KelimeHarfi(sql(j)) OrElse sql(j) = "@"c OrElse sql(j) = "#"c OrElse sql(j) = "$"c) : j += 1 : End While
                l.Add(New Tok(TokTur.Kelime, sql.Substring(i, j - i)))
                i = j
            Else
                Dim iki = If(i + 1 < n, sql.Substring(i, 2), "")
                If iki = "<>" OrElse iki = "!=" OrElse iki = ">=" OrElse iki = "<=" OrElse iki = "+=" OrElse iki = "-=" Then
                    l.Add(New Tok(TokTur.Isaret, iki))
                    i += 2
                Else
                    l.Add(New Tok(TokTur.Isaret, c.ToString()))
                    i += 1
                End If
            End If
        End While
        Return l
    End Function

    Private Function KelimeHarfi(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c
    End Function

    Public Function KimlikYaz(ad As String) As String
        Return "`" & ad.Replace("`", "``") & "`"
    End Function

    ' Significant tokens only (spaces dropped).
    Public Function Anlamli(l As List(Of Tok)) As List(Of Tok)
        Return l.Where(Function(t) t.Tur <> TokTur.Bosluk).ToList()
    End Function

    ' Joins tokens back into SQL text with spaces where MariaDB needs or allows them.
    Public Function Birlestir(l As List(Of Tok)) As String
        Dim sb As New StringBuilder
        Dim onceki As Tok = Nothing
        For Each t In l
            If t.Tur = TokTur.Bosluk Then Continue For
            If onceki IsNot Nothing Then
                Dim bosluk = True
                If t.Yazi = "." OrElse onceki.Yazi = "." Then bosluk = False
                If t.Yazi = "," OrElse t.Yazi = ")" Then bosluk = False
                If onceki.Yazi = "(" Then bosluk = False
                If t.Yazi = "(" AndAlso (onceki.Tur = TokTur.Kelime OrElse onceki.Tur = TokTur.Kimlik) Then bosluk = False
                If bosluk Then sb.Append(" "c)
            End If
            sb.Append(t.Yazi)
            onceki = t
        Next
        Return sb.ToString()
    End Function

    ' ---------------------------------------------------------------- batches
    ' Splits a batch into statements: at ';' and where a new statement's first word stands at the
    ' outer level (T-SQL needs no ';' between statements).
    Public Function Ayir(l As List(Of Tok)) As List(Of List(Of Tok))
        Dim sonuc As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim derinlik = 0
        Dim ilk As String = Nothing
        Dim onceki As Tok = Nothing
        Dim values = False
        Dim bitir = Sub()
                        If cur.Count > 0 Then sonuc.Add(cur)
                        cur = New List(Of Tok)
                        ilk = Nothing
                        onceki = Nothing
                        values = False
                    End Sub
        For Each t In Anlamli(l)
            If t.Yazi = "(" Then derinlik += 1
            If t.Yazi = ")" Then derinlik -= 1
            If t.Tur = TokTur.Isaret AndAlso t.Yazi = ";" AndAlso derinlik <= 0 Then
                bitir()
                Continue For
            End If
            If derinlik = 0 AndAlso ilk IsNot Nothing AndAlso t.Tur = TokTur.Kelime AndAlso YeniKomutMu(t, If(values, "INSERT…VALUES", ilk), onceki) Then
                bitir()
            End If
            If derinlik = 0 AndAlso (t.Es("VALUES") OrElse (t.Es("SELECT") AndAlso ilk = "INSERT")) Then values = True
            If ilk Is Nothing Then ilk = t.Yazi.ToUpperInvariant()
            cur.Add(t)
            onceki = t
        Next
        bitir()
        Return sonuc
    End Function

    Private Function YeniKomutMu(t As Tok, ilk As String, onceki As Tok) As Boolean
        Dim k = t.Yazi.ToUpperInvariant()
        Dim o = If(onceki Is Nothing, "", onceki.Yazi.ToUpperInvariant())
        Select Case k
            Case "DECLARE", "BACKUP", "USE", "PRINT", "GO"
                Return True
            Case "CREATE", "DROP", "ALTER", "EXEC", "EXECUTE", "INSERT", "DELETE"
                Return True
            Case "UPDATE"
                Return o <> "ON" AndAlso o <> "FOR"
            Case "SET"
                Return ilk <> "UPDATE" AndAlso ilk <> "ALTER" AndAlso ilk <> "CREATE" AndAlso o <> "ON" AndAlso o <> "NULL" AndAlso o <> "CHARACTER"
            Case "SELECT"
                If ilk = "INSERT" OrElse ilk = "CREATE" OrElse ilk = "ALTER" Then Return False
                Return o <> "UNION" AndAlso o <> "ALL" AndAlso o <> "EXCEPT" AndAlso o <> "INTERSECT"
        End Select
        Return False
    End Function

    ' ---------------------------------------------------------------- statements
    ' Puts each @variable's value in place as a literal.
    Public Function DegiskenKoy(l As List(Of Tok), degiskenler As Dictionary(Of String, Object)) As List(Of Tok)
        Dim s As New List(Of Tok)
        For Each t In l
            If t.Tur = TokTur.Kelime AndAlso t.Yazi.StartsWith("@") AndAlso Not t.Yazi.StartsWith("@@") Then
                Dim v As Object = Nothing
                If Not degiskenler.TryGetValue(t.Yazi, v) Then
                    Throw New TsqlHata(137, "Must declare the scalar variable """ & t.Yazi & """.")
                End If
                s.Add(Literal(v))
            Else
                s.Add(t)
            End If
        Next
        Return s
    End Function

    Public Function Literal(v As Object) As Tok
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return New Tok(TokTur.Kelime, "NULL")
        Select Case True
            Case TypeOf v Is String
                Return Tok.MetinTok(CStr(v))
            Case TypeOf v Is DateTime
                Dim t = New Tok(TokTur.Kelime, "CAST('" & CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", DegismezKultur) & "' AS DATETIME(3))")
                t.Tarih = True
                Return t
            Case TypeOf v Is Boolean
                Return New Tok(TokTur.Sayi, If(CBool(v), "1", "0"))
            Case TypeOf v Is Byte()
                Dim b = CType(v, Byte())
                Return New Tok(TokTur.Kelime, "X'" & BitConverter.ToString(b).Replace("-", "") & "'")
            Case TypeOf v Is Guid
                Return Tok.MetinTok(v.ToString().ToUpperInvariant())
            Case TypeOf v Is Double
                Return New Tok(TokTur.Sayi, CDbl(v).ToString("R", DegismezKultur))
            Case TypeOf v Is Single
                Return New Tok(TokTur.Sayi, CSng(v).ToString("R", DegismezKultur))
            Case TypeOf v Is IFormattable
                Return New Tok(TokTur.Sayi, CType(v, IFormattable).ToString(Nothing, DegismezKultur))
        End Select
        Return Tok.MetinTok(v.ToString())
    End Function

    ' Translates one statement (significant tokens, variables already in place) into MariaDB SQL.
    Public Function Cevir(l As List(Of Tok), Optional uzunMetin As Boolean = False) As String
        Dim t = New List(Of Tok)(l)
        Dim ddl = t.Count >= 2 AndAlso (t(0).Es("CREATE") OrElse t(0).Es("ALTER")) AndAlso t(1).Es("TABLE")
        t = Duzle(t, ddl, uzunMetin)
        t = TopCevir(t)
        Return Birlestir(t)
    End Function

    ' Index of the token that closes the parenthesis opened at index i.
    Private Function Kapanis(t As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To t.Count - 1
            If t(j).Yazi = "(" AndAlso t(j).Tur = TokTur.Isaret Then d += 1
            If t(j).Yazi = ")" AndAlso t(j).Tur = TokTur.Isaret Then
                d -= 1
                If d = 0 Then Return j
            End If
        Next
        Throw New TsqlHata(102, "Incorrect syntax near '('.")
    End Function

    ' The arguments of a call whose '(' is at index i: lists of tokens split at the outer commas.
    Private Function Argumanlar(t As List(Of Tok), i As Integer, ByRef son As Integer) As List(Of List(Of Tok))
        son = Kapanis(t, i)
        Dim a As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim d = 0
        For j = i + 1 To son - 1
            Dim x = t(j)
            If x.Yazi = "(" Then d += 1
            If x.Yazi = ")" Then d -= 1
            If x.Yazi = "," AndAlso x.Tur = TokTur.Isaret AndAlso d = 0 Then
                a.Add(cur) : cur = New List(Of Tok)
            Else
                cur.Add(x)
            End If
        Next
        If cur.Count > 0 OrElse a.Count > 0 Then a.Add(cur)
        Return a
    End Function

    Private Function K(yazi As String) As Tok
        Return New Tok(TokTur.Kelime, yazi)
    End Function
    Private Function Isr(yazi As String) As Tok
        Return New Tok(TokTur.Isaret, yazi)
    End Function

    ' Rewrites names, literals, functions, '+' between strings and (in CREATE/ALTER TABLE) types.
    Private Function Duzle(t As List(Of Tok), ddl As Boolean, uzunMetin As Boolean) As List(Of Tok)
        Dim s As New List(Of Tok)
        Dim i = 0
        While i < t.Count
            Dim x = t(i)
            Dim sonraki As Tok = If(i + 1 < t.Count, t(i + 1), Nothing)
            Dim cagri = sonraki IsNot Nothing AndAlso sonraki.Yazi = "(" AndAlso sonraki.Tur = TokTur.Isaret
            ' dbo.name -> name
            If (x.Es("dbo") OrElse (x.Tur = TokTur.Kimlik AndAlso String.Equals(x.Deger, "dbo", StringComparison.OrdinalIgnoreCase))) AndAlso sonraki IsNot Nothing AndAlso sonraki.Yazi = "." AndAlso (s.Count = 0 OrElse s(s.Count - 1).Yazi <> ".") Then
                i += 2 : Continue While
            End If
            If (x.Es("CLUSTERED") OrElse x.Es("NONCLUSTERED")) AndAlso (ddl OrElse (sonraki IsNot Nothing AndAlso sonraki.Es("INDEX"))) Then
                i += 1 : Continue While
            End If
            ' WITH (NOLOCK)
            If x.Es("WITH") AndAlso cagri AndAlso i + 3 < t.Count AndAlso t(i + 2).Es("NOLOCK") AndAlso t(i + 3).Yazi = ")" Then
                i += 4 : Continue While
            End If
            If ddl Then
                ' column types: a type word (or [type]) standing after a column name
                Dim tip = TipAdi(x)
                If tip IsNot Nothing AndAlso s.Count > 0 AndAlso (s(s.Count - 1).Tur = TokTur.Kimlik OrElse s(s.Count - 1).Tur = TokTur.Kelime) AndAlso Not s(s.Count - 1).Es("TABLE") Then
                    Dim uzunluk As List(Of List(Of Tok)) = Nothing
                    Dim son = i
                    If cagri Then uzunluk = Argumanlar(t, i + 1, son)
                    s.AddRange(TipCevir(tip, uzunluk, uzunMetin))
                    i = son + 1
                    Continue While
                End If
                If x.Es("IDENTITY") Then
                    Dim son = i
                    ' The seed and step of IDENTITY(seed, step) are skipped, so numbering follows
                    ' MariaDB's own start and increment rather than the ones SQL Server would use.
                    If cagri Then son = Kapanis(t, i + 1)
                    s.Add(K("AUTO_INCREMENT"))
                    ' MariaDB needs the column to be a key
                    Dim anahtar = False
                    Dim d = 0
                    For j = son + 1 To t.Count - 1
                        If t(j).Yazi = "(" Then d += 1
                        If t(j).Yazi = ")" Then d -= 1
                        If d < 0 OrElse (d = 0 AndAlso t(j).Yazi = ",") Then Exit For
                        If t(j).Es("PRIMARY") OrElse t(j).Es("UNIQUE") Then anahtar = True
                    Next
                    ' The added UNIQUE makes the column refuse a repeated value, which a bare SQL
                    ' Server IDENTITY column allows, for example through IDENTITY_INSERT.
                    If Not anahtar Then s.Add(K("UNIQUE"))
                    i = son + 1
                    Continue While
                End If
                ' The named collation is dropped, so the column takes the table's default
                ' collation in MariaDB rather than the one SQL Server would apply.
                If x.Es("COLLATE") Then i += 2 : Continue While
                If (x.Es("ON") OrElse x.Es("TEXTIMAGE_ON")) AndAlso sonraki IsNot Nothing AndAlso (sonraki.Es("PRIMARY") OrElse (sonraki.Tur = TokTur.Kimlik AndAlso String.Equals(sonraki.Deger, "PRIMARY", StringComparison.OrdinalIgnoreCase))) Then
                    i += 2 : Continue While
                End If
            End If
            If x.Tur = TokTur.Kelime AndAlso cagri Then
                Dim ad = x.Yazi.ToUpperInvariant()
                Dim son As Integer
                Select Case ad
                    Case "GETDATE"
                        son = Kapanis(t, i + 1)
                        s.Add(K("NOW")) : s.Add(Isr("(")) : s.Add(New Tok(TokTur.Sayi, "3")) : s.Add(Isr(")"))
                        i = son + 1 : Continue While
                    Case "SCOPE_IDENTITY"
                        son = Kapanis(t, i + 1)
                        ' LAST_INSERT_ID gives the first value that a multi-row INSERT generated,
                        ' whereas SCOPE_IDENTITY gives the last one.
                        s.Add(K("LAST_INSERT_ID")) : s.Add(Isr("(")) : s.Add(Isr(")"))
                        i = son + 1 : Continue While
                    Case "ISNULL"
                        ' IFNULL keeps the full replacement value, while SQL Server's ISNULL
                        ' converts it to the type of the first argument. For a varchar(2) column,
                        ' ISNULL(col, 'abc') gives 'ab' there.
                        s.Add(K("IFNULL")) : i += 1 : Continue While
                    Case "LEN"
                        ' CHAR_LENGTH counts trailing spaces and SQL Server's LEN does not: for
                        ' 'ab  ' this gives 4, where SQL Server gives 2.
                        s.Add(K("CHAR_LENGTH")) : i += 1 : Continue While
                    Case "CONVERT"
                        Dim a = Argumanlar(t, i + 1, son)
                        If a.Count >= 2 Then
                            Dim tipTok = a(0)(0)
                            Dim deger = Duzle(a(1), False, uzunMetin)
                            Dim stil = If(a.Count >= 3, Birlestir(a(2)), "")
                            s.AddRange(Donustur(tipTok, a(0), deger, stil))
                            i = son + 1 : Continue While
                        End If
                    Case "CAST"
                        Dim a = Argumanlar(t, i + 1, son)
                        If a.Count = 1 Then
                            Dim ic = a(0)
                            Dim asI = -1
                            Dim d = 0
                            For j = 0 To ic.Count - 1
                                If ic(j).Yazi = "(" Then d += 1
                                If ic(j).Yazi = ")" Then d -= 1
                                If d = 0 AndAlso ic(j).Es("AS") Then asI = j
                            Next
                            If asI > 0 Then
                                Dim deger = Duzle(ic.GetRange(0, asI), False, uzunMetin)
                                Dim tipL = ic.GetRange(asI + 1, ic.Count - asI - 1)
                                s.AddRange(Donustur(tipL(0), tipL, deger, ""))
                                i = son + 1 : Continue While
                            End If
                        End If
                    Case "DATEDIFF"
                        Dim a = Argumanlar(t, i + 1, son)
                        If a.Count = 3 Then
                            s.AddRange(TarihFarki(a(0)(0).Yazi.ToLowerInvariant(), Duzle(a(1), False, uzunMetin), Duzle(a(2), False, uzunMetin)))
                            i = son + 1 : Continue While
                        End If
                    Case "DATEADD"
                        Dim a = Argumanlar(t, i + 1, son)
                        If a.Count = 3 Then
                            s.Add(K("DATE_ADD")) : s.Add(Isr("("))
                            s.AddRange(Duzle(a(2), False, uzunMetin)) : s.Add(Isr(",")) : s.Add(K("INTERVAL"))
                            s.AddRange(Duzle(a(1), False, uzunMetin)) : s.Add(K(BirimAdi(a(0)(0).Yazi)))
                            s.Add(Isr(")"))
                            i = son + 1 : Continue While
                        End If
                End Select
            End If
            ' SysObjects -> a derived table over information_schema
            If (x.Es("sysobjects") OrElse (x.Tur = TokTur.Kimlik AndAlso String.Equals(x.Deger, "sysobjects", StringComparison.OrdinalIgnoreCase))) AndAlso s.Count > 0 AndAlso (s(s.Count - 1).Es("FROM") OrElse s(s.Count - 1).Es("JOIN") OrElse s(s.Count - 1).Yazi = ",") Then
                ' Every row here has id 0 and uid 1, and only tables, views and procedures appear.
                ' SQL Server's sysobjects gives each object its own id and lists other kinds of
                ' object too.
                s.Add(K("(SELECT TABLE_NAME AS name, CASE TABLE_TYPE WHEN 'VIEW' THEN 'V' ELSE 'U' END AS xtype, CASE TABLE_TYPE WHEN 'VIEW' THEN 'V' ELSE 'U' END AS type, 0 AS id, 1 AS uid, CREATE_TIME AS crdate FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() UNION ALL SELECT ROUTINE_NAME, 'P', 'P', 0, 1, CREATED FROM information_schema.ROUTINES WHERE ROUTINE_SCHEMA = DATABASE() AND ROUTINE_TYPE = 'PROCEDURE')"))
                s.Add(K(KimlikYaz(If(x.Deger, x.Yazi))))
                i += 1 : Continue While
            End If
            s.Add(x)
            i += 1
        End While
        Return ArtiCevir(s)
    End Function

    Private Function BirimAdi(b As String) As String
        Select Case b.ToLowerInvariant()
            Case "yy", "yyyy", "year" : Return "YEAR"
            Case "qq", "q", "quarter" : Return "QUARTER"
            Case "mm", "m", "month" : Return "MONTH"
            Case "wk", "ww", "week" : Return "WEEK"
            Case "hh", "hour" : Return "HOUR"
            Case "mi", "n", "minute" : Return "MINUTE"
            Case "ss", "s", "second" : Return "SECOND"
            Case "ms", "millisecond" : Return "MICROSECOND"
        End Select
        ' Any other unit, a misspelt one included, falls back to DAY here, where SQL Server
        ' rejects a datepart it does not recognise.
        Return "DAY"
    End Function

    ' T-SQL DATEDIFF counts the boundaries crossed between the two dates.
    Private Function TarihFarki(birim As String, a As List(Of Tok), b As List(Of Tok)) As List(Of Tok)
        Dim sql As String
        Dim sa = "(" & Birlestir(a) & ")", sb = "(" & Birlestir(b) & ")"
        Select Case BirimAdi(birim)
            Case "DAY" : sql = "DATEDIFF(" & sb & ", " & sa & ")"
            Case "YEAR" : sql = "(YEAR(" & sb & ") - YEAR(" & sa & "))"
            Case "MONTH" : sql = "((YEAR(" & sb & ") * 12 + MONTH(" & sb & ")) - (YEAR(" & sa & ") * 12 + MONTH(" & sa & ")))"
            Case "HOUR" : sql = "TIMESTAMPDIFF(HOUR, DATE_FORMAT(" & sa & ", '%Y-%m-%d %H:00:00'), DATE_FORMAT(" & sb & ", '%Y-%m-%d %H:00:00'))"
            Case "MINUTE" : sql = "TIMESTAMPDIFF(MINUTE, DATE_FORMAT(" & sa & ", '%Y-%m-%d %H:%i:00'), DATE_FORMAT(" & sb & ", '%Y-%m-%d %H:%i:00'))"
            ' TIMESTAMPDIFF counts whole intervals, not boundaries. From 10:00:00.900 to
            ' 10:00:01.100, DATEDIFF(second, …) gives 0 here and 1 in SQL Server, and weeks and
            ' quarters differ the same way.
            Case Else : sql = "TIMESTAMPDIFF(" & BirimAdi(birim) & ", " & sa & ", " & sb & ")"
        End Select
        Return New List(Of Tok) From {K(sql)}
    End Function

    ' CONVERT(type, value[, style]) and CAST(value AS type).
    Private Function Donustur(tipTok As Tok, tipL As List(Of Tok), deger As List(Of Tok), stil As String) As List(Of Tok)
        Dim tip = If(tipTok.Tur = TokTur.Kimlik, tipTok.Deger, tipTok.Yazi).ToLowerInvariant()
        Dim l As New List(Of Tok)
        Select Case tip
            Case "datetime", "smalldatetime", "date", "datetime2"
                Dim tek = deger.Count = 1 AndAlso deger(0).Tur = TokTur.Metin
                If tek Then
                    Dim d = TarihCoz(deger(0).Deger, stil)
                    If d Is Nothing Then Throw New TsqlHata(241, "Conversion failed when converting date and/or time from character string.")
                    Dim t = Tok.MetinTok(CDate(d).ToString(If(tip = "date", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss.fff"), DegismezKultur))
                    l.Add(K("CAST")) : l.Add(Isr("(")) : l.Add(t) : l.Add(K("AS")) : l.Add(K(If(tip = "date", "DATE", "DATETIME(3)"))) : l.Add(Isr(")"))
                    Return l
                End If
                If deger.Count = 1 AndAlso (deger(0).Es("NULL") OrElse deger(0).Tarih) Then Return deger
                Dim v = "(" & Birlestir(deger) & ")"
                Dim n = "REPLACE(REPLACE(" & v & ", '.', '/'), '-', '/')"
                Dim ifade As String
                If stil = "103" OrElse stil = "104" OrElse stil = "105" Then
                    ifade = "IF(" & v & " IS NULL OR " & v & " LIKE '____-__-__%', CAST(" & v & " AS DATETIME(3)), COALESCE(STR_TO_DATE(" & n & ", '%d/%m/%Y %H:%i:%s.%f'), STR_TO_DATE(" & n & ", '%d/%m/%Y %H:%i:%s'), STR_TO_DATE(" & n & ", '%d/%m/%Y %H:%i'), STR_TO_DATE(" & n & ", '%d/%m/%Y')))"
                Else
                    ifade = "CAST(" & v & " AS DATETIME(3))"
                End If
                If tip = "date" Then ifade = "DATE(" & ifade & ")"
                l.Add(K(ifade))
                Return l
            Case "varchar", "nvarchar", "char", "nchar", "text", "ntext"
                Dim v = Birlestir(deger)
                Select Case stil
                    ' Styles other than 103, 104 and 108 are ignored, and any varchar(n) length is
                    ' dropped. So CONVERT(varchar(8), d, 112) yields the date's default text here
                    ' instead of SQL Server's yyyymmdd.
                    Case "103" : l.Add(K("DATE_FORMAT(" & v & ", '%d/%m/%Y')"))
                    Case "104" : l.Add(K("DATE_FORMAT(" & v & ", '%d.%m.%Y')"))
                    Case "108" : l.Add(K("DATE_FORMAT(" & v & ", '%H:%i:%s')"))
                    Case Else : l.Add(K("CAST(" & v & " AS CHAR)"))
                End Select
                Return l
            Case "int", "bigint", "smallint", "tinyint"
                ' Every integer type becomes SIGNED, so a value outside the int, smallint or
                ' tinyint range passes here, where SQL Server raises an arithmetic overflow.
                l.Add(K("CAST(" & Birlestir(deger) & " AS SIGNED)"))
                Return l
            Case "bit"
                l.Add(K("(" & Birlestir(deger) & " <> 0)"))
                Return l
            Case "float", "real"
                l.Add(K("CAST(" & Birlestir(deger) & " AS DOUBLE)"))
                Return l
            Case "decimal", "numeric", "money", "smallmoney"
                Dim tipMetni = Birlestir(TipCevir(tip, If(tipL.Count > 1, ArgListe(tipL), Nothing), False))
                l.Add(K("CAST(" & Birlestir(deger) & " AS " & tipMetni & ")"))
                Return l
        End Select
        ' Any other target type, such as time or uniqueidentifier, yields text here, where SQL
        ' Server returns a value of that type.
        l.Add(K("CAST(" & Birlestir(deger) & " AS CHAR)"))
        Return l
    End Function

    Private Function ArgListe(tipL As List(Of Tok)) As List(Of List(Of Tok))
        Dim son As Integer
        Return Argumanlar(tipL, 1, son)
    End Function

    ' Day/month/year text (dots, slashes or dashes), with or without a time; or ISO text.
    Public Function TarihCoz(s As String, stil As String) As Date?
        s = s.Trim()
        If s = "" Then Return New Date(1900, 1, 1)
        Dim bicimler = {"yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff", "yyyyMMdd", "yyyyMMdd HH:mm:ss"}
        Dim d As Date
        If Date.TryParseExact(s, bicimler, DegismezKultur, DateTimeStyles.None, d) Then Return d
        Dim n = s.Replace("."c, "/"c).Replace("-"c, "/"c)
        ' Two-digit years follow the invariant calendar's cutoff of 2029, so '1/1/35' reads as
        ' 1935. SQL Server's default cutoff of 2049 gives 2035.
        Dim gun = {"d/M/yyyy", "d/M/yyyy H:mm", "d/M/yyyy H:mm:ss", "d/M/yyyy H:mm:ss.fff", "d/M/yyyy H:mm:ss.ff", "d/M/yyyy H:mm:ss.f", "d/M/yy", "d/M/yyyy H:m", "d/M/yyyy H:m:s"}
        If stil = "101" Then gun = {"M/d/yyyy", "M/d/yyyy H:mm", "M/d/yyyy H:mm:ss"}
        If Date.TryParseExact(n, gun, DegismezKultur, DateTimeStyles.None, d) Then Return d
        Return Nothing
    End Function

    ' ---- column types
    Private ReadOnly Tipler As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "nvarchar", "varchar", "nchar", "char", "ntext", "text", "int", "bigint", "smallint", "tinyint", "bit",
        "float", "real", "decimal", "numeric", "money", "smallmoney", "datetime", "smalldatetime", "date",
        "datetime2", "time", "uniqueidentifier", "image", "varbinary", "binary", "xml", "sysname"}

    Private Function TipAdi(x As Tok) As String
        Dim ad As String = Nothing
        If x.Tur = TokTur.Kelime Then ad = x.Yazi
        If x.Tur = TokTur.Kimlik Then ad = x.Deger
        If ad IsNot Nothing AndAlso Tipler.Contains(ad) Then Return ad.ToLowerInvariant()
        Return Nothing
    End Function

    Private Function TipCevir(tip As String, uzunluk As List(Of List(Of Tok)), uzunMetin As Boolean) As List(Of Tok)
        Dim u As String = Nothing
        If uzunluk IsNot Nothing AndAlso uzunluk.Count > 0 Then u = Birlestir(uzunluk(0))
        Dim max = u IsNot Nothing AndAlso u.Equals("max", StringComparison.OrdinalIgnoreCase)
        Dim sonuc As String
        Select Case tip
            Case "nvarchar", "varchar", "sysname"
                If tip = "sysname" Then u = "128"
                If max Then
                    sonuc = "LONGTEXT"
                ElseIf uzunMetin AndAlso Val(If(u, "1")) > 50 Then
                    sonuc = "TEXT"
                Else
                    sonuc = "VARCHAR(" & If(u, "1") & ")"
                End If
            Case "nchar", "char" : sonuc = "CHAR(" & If(u, "1") & ")"
            Case "ntext", "text", "xml" : sonuc = "LONGTEXT"
            Case "int" : sonuc = "INT"
            Case "bigint" : sonuc = "BIGINT"
            Case "smallint" : sonuc = "SMALLINT"
            Case "tinyint" : sonuc = "TINYINT UNSIGNED"
            Case "bit" : sonuc = "TINYINT(1)"
            Case "float"
                sonuc = If(u IsNot Nothing AndAlso Val(u) <= 24, "FLOAT", "DOUBLE")
            Case "real" : sonuc = "FLOAT"
            Case "decimal", "numeric"
                If uzunluk Is Nothing Then
                    sonuc = "DECIMAL(18,0)"
                Else
                    sonuc = "DECIMAL(" & String.Join(",", uzunluk.Select(Function(a) Birlestir(a))) & ")"
                End If
            Case "money" : sonuc = "DECIMAL(19,4)"
            Case "smallmoney" : sonuc = "DECIMAL(10,4)"
            ' datetime2 keeps only milliseconds here, whereas its SQL Server default keeps seven
            ' fractional digits.
            Case "datetime", "datetime2" : sonuc = "DATETIME(3)"
            Case "smalldatetime" : sonuc = "DATETIME"
            Case "date" : sonuc = "DATE"
            ' TIME(3) drops the fourth to seventh fractional digits that SQL Server's time type
            ' keeps by default.
            Case "time" : sonuc = "TIME(3)"
            Case "uniqueidentifier" : sonuc = "CHAR(36)"
            Case "image" : sonuc = "LONGBLOB"
            ' A varbinary column with no length becomes LONGBLOB here, while SQL Server's column
            ' default is varbinary(1).
            Case "varbinary", "binary" : sonuc = If(max OrElse u Is Nothing, "LONGBLOB", "VARBINARY(" & u & ")")
            Case Else : sonuc = tip
        End Select
        Return New List(Of Tok) From {K(sonuc)}
    End Function

    ' ---- '+' between strings -> CONCAT (two literals are joined at once)
    Private Function ArtiCevir(t As List(Of Tok)) As List(Of Tok)
        Dim i = 0
        While i < t.Count
            If t(i).Tur = TokTur.Isaret AndAlso t(i).Yazi = "+" AndAlso i > 0 Then
                Dim bas = IsleneBasi(t, i - 1)
                If bas >= 0 AndAlso Not (bas > 0 AndAlso OperatorMu(t(bas - 1))) Then
                    ' collect the chain a + b + c at this level
                    Dim parcalar As New List(Of List(Of Tok))
                    parcalar.Add(t.GetRange(bas, i - bas))
                    Dim j = i
                    Dim tamam = True
                    While j < t.Count AndAlso t(j).Tur = TokTur.Isaret AndAlso t(j).Yazi = "+"
                        Dim son = IsleneSonu(t, j + 1)
                        If son < 0 Then tamam = False : Exit While
                        parcalar.Add(t.GetRange(j + 1, son - j))
                        j = son + 1
                    End While
                    ' A chain with no string literal, such as two text columns joined by '+',
                    ' stays '+'. MariaDB then adds them as numbers, where SQL Server concatenates
                    ' them.
                    Dim metinVar = tamam AndAlso parcalar.Any(Function(p) p.Count = 1 AndAlso p(0).Tur = TokTur.Metin)
                    If metinVar AndAlso (j >= t.Count OrElse Not OperatorMu(t(j))) Then
                        Dim yeni As New List(Of Tok)
                        If parcalar.All(Function(p) p.Count = 1 AndAlso p(0).Tur = TokTur.Metin) Then
                            Dim birlesik = Tok.MetinTok(String.Concat(parcalar.Select(Function(p) p(0).Deger)))
                            birlesik.Tarih = parcalar(0)(0).Tarih
                            yeni.Add(birlesik)
                        Else
                            ' One string literal is enough to make the whole chain CONCAT: 'No ' +
                            ' 5 gives 'No 5' here, while SQL Server converts 'No ' to int and
                            ' fails.
                            yeni.Add(K("CONCAT")) : yeni.Add(Isr("("))
                            For pi = 0 To parcalar.Count - 1
                                If pi > 0 Then yeni.Add(Isr(","))
                                yeni.AddRange(parcalar(pi))
                            Next
                            yeni.Add(Isr(")"))
                        End If
                        t.RemoveRange(bas, j - bas)
                        t.InsertRange(bas, yeni)
                        i = bas + yeni.Count
                        Continue While
                    End If
                End If
            End If
            i += 1
        End While
        Return t
    End Function

    Private Function OperatorMu(x As Tok) As Boolean
        If x.Tur <> TokTur.Isaret Then Return False
        Return x.Yazi = "*" OrElse x.Yazi = "/" OrElse x.Yazi = "-" OrElse x.Yazi = "%" OrElse x.Yazi = "."
    End Function

    ' Start index of the operand that ends at index e (a literal, a name a.b, a call f(...), (...)).
    Private Function IsleneBasi(t As List(Of Tok), e As Integer) As Integer
        Dim x = t(e)
        If x.Yazi = ")" AndAlso x.Tur = TokTur.Isaret Then
            Dim d = 0
            For j = e To 0 Step -1
                If t(j).Yazi = ")" Then d += 1
                If t(j).Yazi = "(" Then
                    d -= 1
                    If d = 0 Then
                        If j > 0 AndAlso t(j - 1).Tur = TokTur.Kelime Then Return j - 1
                        Return j
                    End If
                End If
            Next
            Return -1
        End If
        If x.Tur = TokTur.Metin OrElse x.Tur = TokTur.Sayi OrElse x.Tur = TokTur.Kimlik OrElse (x.Tur = TokTur.Kelime AndAlso Not AnahtarKelime(x)) Then
            Dim b = e
            While b >= 2 AndAlso t(b - 1).Yazi = "." AndAlso (t(b - 2).Tur = TokTur.Kimlik OrElse t(b - 2).Tur = TokTur.Kelime)
                b -= 2
            End While
            Return b
        End If
        Return -1
    End Function

    ' End index of the operand that starts at index b.
    Private Function IsleneSonu(t As List(Of Tok), b As Integer) As Integer
        If b >= t.Count Then Return -1
        Dim x = t(b)
        If x.Yazi = "(" AndAlso x.Tur = TokTur.Isaret Then Return Kapanis(t, b)
        If x.Tur = TokTur.Kelime AndAlso b + 1 < t.Count AndAlso t(b + 1).Yazi = "(" Then Return Kapanis(t, b + 1)
        If x.Tur = TokTur.Metin OrElse x.Tur = TokTur.Sayi OrElse x.Tur = TokTur.Kimlik OrElse (x.Tur = TokTur.Kelime AndAlso Not AnahtarKelime(x)) Then
            Dim e = b
            While e + 2 < t.Count AndAlso t(e + 1).Yazi = "." AndAlso (t(e + 2).Tur = TokTur.Kimlik OrElse t(e + 2).Tur = TokTur.Kelime)
                e += 2
            End While
            Return e
        End If
        Return -1
    End Function

    Private ReadOnly Anahtarlar As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "SET", "VALUES", "AS", "ON", "BY", "ORDER", "GROUP",
        "HAVING", "IN", "LIKE", "IS", "THEN", "ELSE", "WHEN", "CASE", "END", "INTO", "UPDATE", "INSERT", "DELETE", "RETURN"}

    Private Function AnahtarKelime(x As Tok) As Boolean
        Return Anahtarlar.Contains(x.Yazi)
    End Function

    ' ---- SELECT TOP n / TOP (n) -> LIMIT n at the end of that SELECT
    Private Function TopCevir(t As List(Of Tok)) As List(Of Tok)
        Dim i = 0
        While i < t.Count
            If t(i).Es("TOP") AndAlso i > 0 AndAlso (t(i - 1).Es("SELECT") OrElse t(i - 1).Es("DISTINCT") OrElse t(i - 1).Es("ALL") OrElse t(i - 1).Es("DELETE") OrElse t(i - 1).Es("UPDATE")) Then
                Dim n As List(Of Tok)
                Dim son As Integer
                If i + 1 < t.Count AndAlso t(i + 1).Yazi = "(" Then
                    son = Kapanis(t, i + 1)
                    n = t.GetRange(i + 2, son - i - 2)
                Else
                    son = i + 1
                    n = New List(Of Tok) From {t(i + 1)}
                End If
                Dim yuzde = son + 1 < t.Count AndAlso t(son + 1).Es("PERCENT")
                ' SQL Server returns that percentage of the rows, whereas here any TOP … PERCENT
                ' is refused.
                If yuzde Then Throw New TsqlHata(102, "TOP PERCENT is not supported by this server.")
                t.RemoveRange(i, son - i + 1)
                ' the end of this SELECT: a ')' closing its level, or a UNION at its level, or the end
                Dim d = 0
                Dim e = t.Count
                For j = i To t.Count - 1
                    If t(j).Yazi = "(" Then d += 1
                    If t(j).Yazi = ")" Then
                        d -= 1
                        If d < 0 Then e = j : Exit For
                    End If
                    If d = 0 AndAlso (t(j).Es("UNION") OrElse t(j).Es("EXCEPT") OrElse t(j).Es("INTERSECT")) Then e = j : Exit For
                Next
                Dim ek As New List(Of Tok) From {K("LIMIT")}
                ek.AddRange(n)
                ' MariaDB takes no LIMIT in an IN (…) subquery: wrap it in a derived table
                Dim ac = -1
                If e < t.Count Then
                    d = 0
                    For j = i - 1 To 0 Step -1
                        If t(j).Yazi = ")" Then d += 1
                        If t(j).Yazi = "(" Then
                            If d = 0 Then ac = j : Exit For
                            d -= 1
                        End If
                    Next
                End If
                If ac > 0 AndAlso (t(ac - 1).Es("IN") OrElse t(ac - 1).Es("ANY") OrElse t(ac - 1).Es("ALL") OrElse t(ac - 1).Es("SOME")) Then
                    ek.Add(Isr(")")) : ek.Add(K("AS")) : ek.Add(K("`_top`"))
                    t.InsertRange(e, ek)
                    t.InsertRange(ac + 1, {K("SELECT"), Isr("*"), K("FROM"), Isr("(")})
                    i += 4
                    Continue While
                End If
                t.InsertRange(e, ek)
                Continue While
            End If
            i += 1
        End While
        Return t
    End Function

End Module
