' Stands in for SQL Server's network side: a TDS 7.4 server (MS-TDS) on 127.0.0.1 that Mono's
' managed System.Data.SqlClient logs in to. PRELOGIN is answered with encryption not supported
' (so nothing is encrypted), LOGIN7 with LOGINACK/ENVCHANGE/DONE (or error 4060 when MariaDB
' holds no such database), SQL batches and sp_executesql RPC requests with COLMETADATA/ROW/DONE
' tokens or ERROR tokens.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text
Imports System.Threading

Friend Class TdsSunucu
    Private ReadOnly port As Integer

    Public Sub New(port_ As Integer)
        port = port_
    End Sub

    ' Stands in for the SQL Server Browser (MC-SQLR) on UDP 1434, so that "host\INSTANCE" in a
    ' connection string finds this server's port whatever the instance name.
    Public Sub TarayiciDinle()
        Try
            Dim u As New UdpClient(New IPEndPoint(IPAddress.Loopback, 1434))
            While True
                Dim uzak As New IPEndPoint(IPAddress.Any, 0)
                Dim istek = u.Receive(uzak)
                If istek.Length = 0 OrElse Not (istek(0) = 2 OrElse istek(0) = 3 OrElse istek(0) = 4) Then Continue While
                Dim ornek = "MSSQLSERVER"
                If istek(0) = 4 AndAlso istek.Length > 1 Then ornek = Encoding.ASCII.GetString(istek, 1, istek.Length - 1).TrimEnd(ChrW(0))
                Dim b = Encoding.ASCII.GetBytes("ServerName;" & Environment.MachineName & ";InstanceName;" & ornek & ";IsClustered;No;Version;13.0.4224.16;tcp;" & port & ";;")
                Dim yanit(b.Length + 2) As Byte
                yanit(0) = 5 : yanit(1) = CByte(b.Length And &HFF) : yanit(2) = CByte(b.Length >> 8)
                Array.Copy(b, 0, yanit, 3, b.Length)
                u.Send(yanit, yanit.Length, uzak)
            End While
        Catch ex As SocketException
            Console.Error.WriteLine("SQL Browser stand-in (UDP 1434) not started: " & ex.Message)
        End Try
    End Sub

    Public Sub Dinle()
        Dim tarayici As New Thread(AddressOf TarayiciDinle)
        tarayici.IsBackground = True
        tarayici.Start()
        Dim l As New TcpListener(IPAddress.Loopback, port)
        l.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port & " (MariaDB on port " & Yurutucu.MariaPort & ")")
        While True
            Dim c = l.AcceptTcpClient()
            Dim t As New Thread(Sub() Call New TdsOturum(c).Calis())
            t.IsBackground = True
            t.Start()
        End While
    End Sub
End Class

' Token buffer with the little-endian writers that MS-TDS uses.
Friend Class TdsYazici
    Public ReadOnly Ms As New MemoryStream()
    Public Sub B(x As Integer)
        Ms.WriteByte(CByte(x And &HFF))
    End Sub
    Public Sub U16(x As Integer)
        B(x) : B(x >> 8)
    End Sub
    Public Sub I32(x As Integer)
        Ms.Write(BitConverter.GetBytes(x), 0, 4)
    End Sub
    Public Sub U32(x As UInteger)
        Ms.Write(BitConverter.GetBytes(x), 0, 4)
    End Sub
    Public Sub I64(x As Long)
        Ms.Write(BitConverter.GetBytes(x), 0, 8)
    End Sub
    Public Sub Bytes(b As Byte())
        Ms.Write(b, 0, b.Length)
    End Sub
    Public Sub Ucs2(s As String)
        Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub BVarchar(s As String)
        B(s.Length) : Ucs2(s)
    End Sub
    Public Sub UsVarchar(s As String)
        U16(s.Length) : Ucs2(s)
    End Sub
    Public ReadOnly Property Uzunluk As Integer
        Get
            Return CInt(Ms.Length)
        End Get
    End Property
End Class

Friend Class TdsOturum
    Inherits Sonuc

    Private ReadOnly istemci As TcpClient
    Private ReadOnly ag As NetworkStream
    Private paketBoyu As Integer = 4096
    Private ReadOnly y As New TdsYazici()
    Private yurutucu As Yurutucu
    Private kullanici As String = ""
    Private rpcMi As Boolean
    Private acikSutunlar As List(Of SutunBilgi)
    Private bekleyenDone As Boolean
    Private doneDurum As Integer, doneKomut As Integer, doneSayi As Long
    Private hataOldu As Boolean

    ' Turkish_CI_AS (LCID 0x041F, code page 1254 for varchar data)
    Private Shared ReadOnly Harmanlama As Byte() = {&H1F, &H4, &HD0, &H0, &H0}

    Public Sub New(c As TcpClient)
        istemci = c
        istemci.NoDelay = True
        ag = c.GetStream()
    End Sub

    Public Sub Calis()
        Try
            While True
                Dim tur As Byte
                Dim veri = PaketOku(tur)
                If veri Is Nothing Then Exit While
                Select Case tur
                    Case &H12 : PreloginYanitla(veri)
                    Case &H10
                        If Not Giris(veri) Then Exit While
                    Case &H1 : Toplu(veri)
                    Case &H3 : RpcIsle(veri)
                    Case &H6
                        ' SQL Server stops the running batch on an attention and then sends DONE
                        ' with DONE_ATTN. Here each request has already finished before the next
                        ' packet is read, so only that acknowledgement is written.
                        y.B(&HFD) : y.U16(&H20) : y.U16(0) : y.I64(0)
                        Gonder()
                    Case &HE
                        ' transaction manager request: nothing to do for a single connection
                        DoneYaz(0, 0, 0)
                        Gonder()
                    Case Else
                        Exit While
                End Select
            End While
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine("session: " & ex.ToString())
        Finally
            If yurutucu IsNot Nothing Then yurutucu.Kapat()
            istemci.Close()
        End Try
    End Sub

    ' ---------------------------------------------------------------- packets
    Private Function TamOku(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim o = 0
        While o < n
            Dim r = ag.Read(b, o, n - o)
            If r <= 0 Then Return Nothing
            o += r
        End While
        Return b
    End Function

    ' Reads one message (packets up to the one with the EOM status bit).
    Private Function PaketOku(ByRef tur As Byte) As Byte()
        Dim ms As New MemoryStream()
        Do
            Dim h = TamOku(8)
            If h Is Nothing Then Return Nothing
            tur = h(0)
            Dim uz = (CInt(h(2)) << 8) Or h(3)
            Dim g = TamOku(uz - 8)
            If g Is Nothing Then Return Nothing
            ms.Write(g, 0, g.Length)
            If (h(1) And 1) = 1 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    ' Sends the token buffer as one tabular-result message, split into packets.
    Private Sub Gonder()
        Dim veri = y.Ms.ToArray()
        y.Ms.SetLength(0)
        Dim o = 0
        Dim no = 1
        Do
            Dim parca = Math.Min(paketBoyu - 8, veri.Length - o)
            Dim son = o + parca >= veri.Length
            Dim h(7) As Byte
            h(0) = 4
            h(1) = CByte(If(son, 1, 0))
            h(2) = CByte((parca + 8) >> 8)
            h(3) = CByte((parca + 8) And &HFF)
            h(6) = CByte(no And &HFF)
            ag.Write(h, 0, 8)
            ag.Write(veri, o, parca)
            o += parca
            no += 1
            If son Then Exit Do
        Loop
        ag.Flush()
    End Sub

    ' ---------------------------------------------------------------- PRELOGIN
    Private Sub PreloginYanitla(veri As Byte())
        ' options: VERSION, ENCRYPTION (ENCRYPT_NOT_SUP), INSTOPT, THREADID, MARS
        Dim secenekler As New List(Of (Kod As Byte, Deger As Byte()))
        secenekler.Add((0, New Byte() {13, 0, &H10, &H7C, 0, 0}))
        secenekler.Add((1, New Byte() {2}))
        secenekler.Add((2, New Byte() {0}))
        secenekler.Add((3, New Byte() {}))
        ' MARS is always reported as off, and the VERSION option above is fixed, not taken from
        ' any real server.
        secenekler.Add((4, New Byte() {0}))
        Dim bas = secenekler.Count * 5 + 1
        Dim o = bas
        For Each s In secenekler
            y.B(s.Kod) : y.B(o >> 8) : y.B(o) : y.B(s.Deger.Length >> 8) : y.B(s.Deger.Length)
            o += s.Deger.Length
        Next
        y.B(&HFF)
        For Each s In secenekler : y.Bytes(s.Deger) : Next
        Gonder()
    End Sub

    ' ---------------------------------------------------------------- LOGIN7
    Private Function Metin(veri As Byte(), konum As Integer) As String
        Dim ib = BitConverter.ToUInt16(veri, konum)
        Dim cch = BitConverter.ToUInt16(veri, konum + 2)
        If cch = 0 Then Return ""
        Return Encoding.Unicode.GetString(veri, ib, cch * 2)
    End Function

    Private Function Giris(veri As Byte()) As Boolean
        Dim istenenPaket = BitConverter.ToInt32(veri, 8)
        ' The password and the other LOGIN7 fields are never read, so any user name is accepted
        ' once the database opens. SQL Server authenticates the login instead.
        kullanici = Metin(veri, 40)
        Dim vt = Metin(veri, 68)
        If vt = "" Then vt = "master"
        yurutucu = New Yurutucu()
        Dim acildi As Boolean
        Try
            acildi = yurutucu.Ac(vt)
        Catch ex As Exception
            Console.Error.WriteLine("login: " & ex.Message)
            acildi = False
        End Try
        If Not acildi Then
            HataYaz(4060, "Cannot open database """ & vt & """ requested by the login. The login failed.", 11, 1)
            HataYaz(18456, "Login failed for user '" & kullanici & "'.", 14, 1)
            DoneYaz(2, 0, 0)
            Gonder()
            Return False
        End If
        If istenenPaket >= 512 AndAlso istenenPaket <= 32767 Then paketBoyu = istenenPaket
        ' ENVCHANGE database
        EnvDegisim(1, vt, "master")
        ' ENVCHANGE collation
        y.B(&HE3) : y.U16(1 + 1 + 5 + 1) : y.B(7) : y.B(5) : y.Bytes(Harmanlama) : y.B(0)
        ' ENVCHANGE language
        EnvDegisim(2, "us_english", "")
        ' INFO "Changed database context"
        BilgiYaz(5701, "Changed database context to '" & vt & "'.")
        ' LOGINACK
        Dim ad = "Microsoft SQL Server"
        y.B(&HAD) : y.U16(1 + 4 + 1 + ad.Length * 2 + 4)
        ' The TDS and program versions in LOGINACK are fixed bytes. A real server reports its own
        ' build here.
        y.B(1) : y.B(&H74) : y.B(0) : y.B(0) : y.B(4)
        y.BVarchar(ad)
        y.B(13) : y.B(0) : y.B(&H10) : y.B(&H7C)
        ' ENVCHANGE packet size
        EnvDegisim(4, paketBoyu.ToString(), "4096")
        DoneYaz(0, 0, 0)
        Gonder()
        Return True
    End Function

    Private Sub EnvDegisim(tur As Integer, yeni As String, eski As String)
        y.B(&HE3) : y.U16(1 + 1 + yeni.Length * 2 + 1 + eski.Length * 2)
        y.B(tur) : y.BVarchar(yeni) : y.BVarchar(eski)
    End Sub

    Private Sub BilgiYaz(numara As Integer, mesaj As String)
        MesajYaz(&HAB, numara, mesaj, 0, 1)
    End Sub

    Private Sub HataYaz(numara As Integer, mesaj As String, sinif As Byte, durum As Byte)
        MesajYaz(&HAA, numara, mesaj, sinif, durum)
    End Sub

    Private Sub MesajYaz(token As Byte, numara As Integer, mesaj As String, sinif As Byte, durum As Byte)
        If mesaj.Length > 4000 Then mesaj = mesaj.Substring(0, 4000)
        ' Every message carries this fixed server name, an empty procedure name and line number 1.
        ' SQL Server fills these from the failing statement.
        Dim sunucu = "SQLSTANDIN"
        y.B(token)
        y.U16(4 + 1 + 1 + 2 + mesaj.Length * 2 + 1 + sunucu.Length * 2 + 1 + 4)
        y.I32(numara) : y.B(durum) : y.B(sinif)
        y.UsVarchar(mesaj) : y.BVarchar(sunucu) : y.BVarchar("") : y.I32(1)
    End Sub

    Private Sub DoneYaz(durum As Integer, komut As Integer, sayi As Long, Optional token As Integer = &HFD)
        y.B(token) : y.U16(durum) : y.U16(komut) : y.I64(sayi)
    End Sub

    ' ---------------------------------------------------------------- requests
    Private Function BasliklarSonrasi(veri As Byte()) As Integer
        ' ALL_HEADERS (TDS 7.2+): its total length comes first
        If veri.Length >= 4 Then
            Dim uz = BitConverter.ToInt32(veri, 0)
            If uz >= 4 AndAlso uz <= veri.Length Then Return uz
        End If
        Return 0
    End Function

    Private Sub Toplu(veri As Byte())
        Dim o = BasliklarSonrasi(veri)
        Dim sql = Encoding.Unicode.GetString(veri, o, veri.Length - o)
        rpcMi = False
        Isle(sql, Nothing)
    End Sub

    Private Sub Isle(sql As String, prm As Dictionary(Of String, Object))
        bekleyenDone = False
        hataOldu = False
        Try
            yurutucu.Calistir(sql, prm, Me)
        Catch ex As Exception
            ' An exception that escapes the executor is reported as error 50000, class 16, with
            ' the exception's text, not with the number SQL Server would raise for that failure.
            Hata(50000, ex.Message, 16)
        End Try
        If rpcMi Then
            DoneBosalt(True)
            y.B(&H79) : y.I32(If(hataOldu, 1, 0))
            DoneYaz(If(hataOldu, 2, 0), &HE0, 0, &HFE)
        Else
            If Not bekleyenDone Then
                doneDurum = If(hataOldu, 2, 0) : doneKomut = 0 : doneSayi = 0 : bekleyenDone = True
            End If
            DoneBosalt(False)
        End If
        Gonder()
    End Sub

    ' Writes the DONE of the last statement; DONE_MORE when more tokens follow.
    Private Sub DoneBosalt(dahaVar As Boolean)
        If Not bekleyenDone Then Return
        bekleyenDone = False
        Dim durum = doneDurum Or If(dahaVar, 1, 0)
        DoneYaz(durum, doneKomut, doneSayi, If(rpcMi, &HFF, &HFD))
    End Sub

    Private Sub RpcIsle(veri As Byte())
        Dim o = BasliklarSonrasi(veri)
        Dim r As New Okuyucu(veri, o)
        Dim adUz = r.U16()
        Dim ad As String
        If adUz = &HFFFF Then
            Dim id = r.U16()
            ' Only procedure id 10 is recognised. Other well-known ids that SQL Server runs
            ' natively (prepare, execute, cursor calls) become "EXEC proc#id".
            ad = If(id = 10, "sp_executesql", "proc#" & id)
        Else
            ad = r.Ucs2(adUz)
        End If
        r.U16() ' option flags
        Dim prm As New List(Of KeyValuePair(Of String, Object))
        While r.Konum < veri.Length
            Dim b = veri(r.Konum)
            If b = &HFF OrElse b = &H80 Then Exit While
            Dim pad = r.Ucs2(r.B())
            ' The status byte, including the output flag, is skipped. No RETURNVALUE token is ever
            ' sent, so output parameters come back unchanged, unlike SQL Server.
            r.B() ' status flags
            prm.Add(New KeyValuePair(Of String, Object)(pad, r.TipliDeger()))
        End While
        rpcMi = True
        If ad.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) AndAlso prm.Count >= 1 Then
            Dim d As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            ' The second sp_executesql parameter (the declaration list) is never parsed. Values
            ' reach the executor with the types they arrived in, and named or extra parameters are
            ' not checked against the declarations.
            For j = 2 To prm.Count - 1
                Dim pn = prm(j).Key
                If Not pn.StartsWith("@") Then pn = "@" & pn
                d(pn) = prm(j).Value
            Next
            Isle(CStr(prm(0).Value), d)
        Else
            ' another procedure called by name: run it as EXEC name values
            Dim sb As New StringBuilder("EXEC " & ad)
            For j = 0 To prm.Count - 1
                ' Parameter names are dropped and the values are passed by position only, whereas
                ' SQL Server binds "@name = value" arguments by name.
                sb.Append(If(j = 0, " ", ", ")).Append(Ceviri.Literal(prm(j).Value).Yazi)
            Next
            Isle(sb.ToString(), Nothing)
        End If
    End Sub

    ' ---------------------------------------------------------------- Sonuc (results as tokens)
    Public Overrides Sub VeritabaniDegisti(eski As String, yeni As String)
        DoneBosalt(True)
        EnvDegisim(1, yeni, eski)
    End Sub

    Public Overrides Sub Hata(numara As Integer, mesaj As String, sinif As Byte)
        DoneBosalt(True)
        hataOldu = True
        HataYaz(numara, mesaj, sinif, 1)
        doneDurum = 2 : doneKomut = 0 : doneSayi = 0 : bekleyenDone = True
    End Sub

    Public Overrides Sub Bitti(sayi As Long, komut As Integer)
        DoneBosalt(True)
        doneDurum = If(sayi >= 0, &H10, 0)
        doneKomut = komut
        doneSayi = Math.Max(sayi, 0)
        bekleyenDone = True
    End Sub

    Public Overrides Sub Sutunlar(s As List(Of SutunBilgi))
        DoneBosalt(True)
        acikSutunlar = s
        y.B(&H81) : y.U16(s.Count)
        For Each c In s
            y.U32(0)                ' user type
            ' Every column is declared nullable whatever its definition. SQL Server reports the
            ' real nullability.
            y.U16(&H9)              ' nullable, updatable unknown
            Select Case TipKodu(c)
                Case "s"
                    ' All character data, varchar included, is sent as nvarchar with this one
                    ' collation. SQL Server keeps varchar (0xA7) and each column's own collation.
                    y.B(&HE7)
                    If c.Boyut > 0 AndAlso c.Boyut <= 4000 Then y.U16(c.Boyut * 2) Else y.U16(&HFFFF)
                    y.Bytes(Harmanlama)
                Case "i1" : y.B(&H26) : y.B(1)
                Case "i2" : y.B(&H26) : y.B(2)
                Case "i4" : y.B(&H26) : y.B(4)
                Case "i8" : y.B(&H26) : y.B(8)
                Case "b" : y.B(&H68) : y.B(1)
                Case "f4" : y.B(&H6D) : y.B(4)
                Case "f8" : y.B(&H6D) : y.B(8)
                Case "d"
                    y.B(&H6A) : y.B(17) : y.B(Duyarlik(c)) : y.B(Olcek(c))
                ' date, datetime2 and datetimeoffset values are all sent as 8-byte datetime. They
                ' lose precision beyond 1/300 s, and the offset is dropped in SatirYaz.
                Case "t" : y.B(&H6F) : y.B(8)
                Case "g" : y.B(&H24) : y.B(16)
                Case "x"
                    y.B(&HA5)
                    If c.Boyut > 0 AndAlso c.Boyut <= 8000 Then y.U16(c.Boyut) Else y.U16(&HFFFF)
            End Select
            y.BVarchar(c.Ad)
        Next
    End Sub

    Private Shared Function Duyarlik(c As SutunBilgi) As Integer
        ' MariaDB's reported precision can fall short of the digits a value holds: declare the most
        Return 38
    End Function
    Private Shared Function Olcek(c As SutunBilgi) As Integer
        Return Math.Min(28, Math.Max(0, c.Olcek))
    End Function

    Private Shared Function TipKodu(c As SutunBilgi) As String
        Dim t = c.Tip
        If t Is GetType(Integer) OrElse t Is GetType(UShort) Then Return "i4"
        ' COUNT(*) and sums of int columns: BIGINT(21) in MariaDB, int in SQL Server
        If t Is GetType(Long) AndAlso c.Boyut = 21 Then Return "i4"
        If t Is GetType(Long) OrElse t Is GetType(UInteger) OrElse t Is GetType(ULong) Then Return "i8"
        If t Is GetType(Short) OrElse t Is GetType(SByte) Then Return "i2"
        If t Is GetType(Byte) Then Return "i1"
        If t Is GetType(Boolean) Then Return "b"
        If t Is GetType(Single) Then Return "f4"
        If t Is GetType(Double) Then Return "f8"
        If t Is GetType(Decimal) Then Return "d"
        If t Is GetType(DateTime) OrElse t Is GetType(DateTimeOffset) OrElse t Is GetType(DateOnly) Then Return "t"
        If t Is GetType(Guid) Then Return "g"
        If t Is GetType(Byte()) Then Return "x"
        Return "s"
    End Function

    Public Overrides Sub Satir(d As Object())
        ' a value that can't be written drops the whole row, so the stream stays whole for the error
        Dim bas = y.Ms.Length
        Try
            SatirYaz(d)
        Catch
            y.Ms.SetLength(bas)
            Throw
        End Try
    End Sub

    Private Sub SatirYaz(d As Object())
        y.B(&HD1)
        For j = 0 To d.Length - 1
            Dim c = acikSutunlar(j)
            Dim v = d(j)
            Dim bos = v Is Nothing OrElse TypeOf v Is DBNull
            Select Case TipKodu(c)
                Case "s"
                    Dim plp = Not (c.Boyut > 0 AndAlso c.Boyut <= 4000)
                    Dim b As Byte() = If(bos, Nothing, Encoding.Unicode.GetBytes(MetinDeger(v)))
                    If plp Then
                        PlpYaz(b)
                    ElseIf bos Then
                        y.U16(&HFFFF)
                    Else
                        ' A string longer than the declared size is cut to fit, without the
                        ' truncation error SQL Server would raise.
                        If b.Length > c.Boyut * 2 Then ReDim Preserve b(c.Boyut * 2 - 1)
                        y.U16(b.Length) : y.Bytes(b)
                    End If
                Case "x"
                    Dim b As Byte() = If(bos, Nothing, CType(v, Byte()))
                    If Not (c.Boyut > 0 AndAlso c.Boyut <= 8000) Then
                        PlpYaz(b)
                    ElseIf bos Then
                        y.U16(&HFFFF)
                    Else
                        y.U16(b.Length) : y.Bytes(b)
                    End If
                Case "i1" : If bos Then y.B(0) Else y.B(1) : y.B(CInt(v))
                Case "i2" : If bos Then y.B(0) Else y.B(2) : y.U16(CInt(v))
                ' Out-of-range values for an int column are clamped to the int limits. SQL Server
                ' would fail the statement with an arithmetic overflow, for example on a COUNT
                ' above the int maximum.
                Case "i4" : If bos Then y.B(0) Else y.B(4) : y.I32(CInt(Math.Max(Math.Min(Convert.ToInt64(v), Integer.MaxValue), Integer.MinValue)))
                Case "i8" : If bos Then y.B(0) Else y.B(8) : y.I64(Convert.ToInt64(v))
                Case "b" : If bos Then y.B(0) Else y.B(1) : y.B(If(CBool(v), 1, 0))
                Case "f4" : If bos Then y.B(0) Else y.B(4) : y.Bytes(BitConverter.GetBytes(CSng(v)))
                Case "f8" : If bos Then y.B(0) Else y.B(8) : y.Bytes(BitConverter.GetBytes(CDbl(v)))
                Case "d"
                    If bos Then
                        y.B(0)
                    Else
                        OndalikYaz(CDec(v), Olcek(c))
                    End If
                Case "t"
                    If bos Then
                        y.B(0)
                    Else
                        Dim dt As DateTime
                        If TypeOf v Is DateOnly Then
                            dt = CType(v, DateOnly).ToDateTime(TimeOnly.MinValue)
                        ElseIf TypeOf v Is DateTimeOffset Then
                            dt = CType(v, DateTimeOffset).DateTime
                        Else
                            dt = CDate(v)
                        End If
                        y.B(8) : TarihYaz(dt)
                    End If
                Case "g"
                    If bos Then y.B(0) Else y.B(16) : y.Bytes(CType(v, Guid).ToByteArray())
            End Select
        Next
    End Sub

    Private Shared Function MetinDeger(v As Object) As String
        If TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(Nothing, Globalization.CultureInfo.InvariantCulture)
        Return v.ToString()
    End Function

    Private Sub PlpYaz(b As Byte())
        If b Is Nothing Then
            y.I64(-1)
            Return
        End If
        y.I64(b.Length)
        If b.Length > 0 Then
            y.I32(b.Length) : y.Bytes(b)
        End If
        y.I32(0)
    End Sub

    Private Sub TarihYaz(dt As DateTime)
        Dim gun = CInt((dt.Date - New DateTime(1900, 1, 1)).TotalDays)
        Dim tik = CLng(Math.Round(dt.TimeOfDay.Ticks / 10000000.0 * 300.0))
        If tik >= 300L * 86400 Then
            gun += 1 : tik = 0
        End If
        y.I32(gun) : y.U32(CUInt(tik))
    End Sub

    Private Sub OndalikYaz(v As Decimal, olcek As Integer)
        Dim bits = Decimal.GetBits(v)
        Dim negatif = bits(3) < 0
        Dim vOlcek = (bits(3) >> 16) And &HFF
        Dim m As BigInteger = (New BigInteger(CLng(bits(2)) And &HFFFFFFFFL) << 64) Or (New BigInteger(CLng(bits(1)) And &HFFFFFFFFL) << 32) Or New BigInteger(CLng(bits(0)) And &HFFFFFFFFL)
        If vOlcek < olcek Then
            m *= BigInteger.Pow(10, olcek - vOlcek)
        ElseIf vOlcek > olcek Then
            Dim bolen = BigInteger.Pow(10, vOlcek - olcek)
            Dim kalan As BigInteger
            m = BigInteger.DivRem(m, bolen, kalan)
            If kalan * 2 >= bolen Then m += 1
        End If
        Dim b = m.ToByteArray()
        Dim d(15) As Byte
        Array.Copy(b, d, Math.Min(b.Length, 16))
        y.B(17) : y.B(If(negatif AndAlso Not m.IsZero, 0, 1)) : y.Bytes(d)
    End Sub
End Class

' Reads the TYPE_INFO and value of an RPC parameter (MS-TDS 2.2.5.4 and 2.2.6.6).
Friend Class Okuyucu
    Private ReadOnly v As Byte()
    Public Konum As Integer

    Public Sub New(veri As Byte(), konum_ As Integer)
        v = veri : Konum = konum_
    End Sub

    Public Function B() As Integer
        Konum += 1
        Return v(Konum - 1)
    End Function
    Public Function U16() As Integer
        Konum += 2
        Return BitConverter.ToUInt16(v, Konum - 2)
    End Function
    Public Function I32() As Integer
        Konum += 4
        Return BitConverter.ToInt32(v, Konum - 4)
    End Function
    Public Function I64() As Long
        Konum += 8
        Return BitConverter.ToInt64(v, Konum - 8)
    End Function
    Public Function Al(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(v, Konum, b, 0, n)
        Konum += n
        Return b
    End Function
    Public Function Ucs2(n As Integer) As String
        Dim s = Encoding.Unicode.GetString(v, Konum, n * 2)
        Konum += n * 2
        Return s
    End Function

    Private Function Plp() As Byte()
        Dim toplam = I64()
        If toplam = -1 Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(Al(n), 0, n)
        Loop
        Return ms.ToArray()
    End Function

    Public Function TipliDeger() As Object
        Dim tip = B()
        Select Case tip
            Case &H1F : Return Nothing
            Case &H30 : Return CByte(B())
            Case &H32 : Return B() <> 0
            Case &H34 : Return BitConverter.ToInt16(Al(2), 0)
            Case &H38 : Return I32()
            Case &H7F : Return I64()
            Case &H3B : Return BitConverter.ToSingle(Al(4), 0)
            Case &H3E : Return BitConverter.ToDouble(Al(8), 0)
            Case &H3D : Return Tarih8(Al(8))
            Case &H3A : Return Tarih4(Al(4))
            Case &H3C : Return Para(Al(8))
            Case &H7A : Return Para(Al(4))
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                B() ' max length
                Dim n = B()
                If n = 0 Then Return Nothing
                Dim d = Al(n)
                Select Case tip
                    Case &H26
                        Select Case n
                            Case 1 : Return d(0)
                            Case 2 : Return BitConverter.ToInt16(d, 0)
                            Case 4 : Return BitConverter.ToInt32(d, 0)
                            Case Else : Return BitConverter.ToInt64(d, 0)
                        End Select
                    Case &H68 : Return d(0) <> 0
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(d, 0)), BitConverter.ToDouble(d, 0))
                    Case &H6E : Return Para(d)
                    Case &H6F : Return If(n = 4, Tarih4(d), Tarih8(d))
                    Case &H24 : Return New Guid(d)
                End Select
            Case &H6A, &H6C, &H37, &H3F
                B() : B() ' length, precision
                Dim olcek = B()
                Dim n = B()
                If n = 0 Then Return Nothing
                Dim d = Al(n)
                Dim m As New BigInteger(d.Skip(1).Concat(New Byte() {0}).ToArray())
                Dim sonuc = CDec(m) / CDec(BigInteger.Pow(10, olcek))
                sonuc = Decimal.Round(sonuc, olcek)
                Return If(d(0) = 0, -sonuc, sonuc)
            Case &H28
                Dim n = B()
                If n = 0 Then Return Nothing
                Return GunOku(Al(3))
            Case &H29, &H2A, &H2B
                Dim olcek = B()
                Dim n = B()
                If n = 0 Then Return Nothing
                Dim d = Al(n)
                Dim zUz = If(olcek <= 2, 3, If(olcek <= 4, 4, 5))
                Dim zb(7) As Byte
                Array.Copy(d, zb, zUz)
                Dim z = BitConverter.ToInt64(zb, 0) * CLng(Math.Pow(10, 7 - olcek))
                If tip = &H29 Then Return New DateTime(z)
                Dim g = GunOku(d.Skip(zUz).Take(3).ToArray())
                Return g.AddTicks(z)
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim maxUz = U16()
                Dim metin = tip = &HE7 OrElse tip = &HEF OrElse tip = &HA7 OrElse tip = &HAF
                Dim sayfa = 1252
                If metin Then
                    Dim h = Al(5)
                    sayfa = KodSayfasi(BitConverter.ToInt32(h, 0) And &HFFFFF)
                End If
                Dim d As Byte()
                If maxUz = &HFFFF Then
                    d = Plp()
                Else
                    Dim n = U16()
                    If n = &HFFFF Then Return Nothing
                    d = Al(n)
                End If
                If d Is Nothing Then Return Nothing
                If tip = &HE7 OrElse tip = &HEF Then Return Encoding.Unicode.GetString(d)
                If tip = &HA7 OrElse tip = &HAF Then Return Kodlama(sayfa).GetString(d)
                Return d
            Case &H23, &H63, &H22
                I32() ' max length
                If tip <> &H22 Then Al(5)
                Dim n = I32()
                If n = -1 Then Return Nothing
                Dim d = Al(n)
                If tip = &H63 Then Return Encoding.Unicode.GetString(d)
                If tip = &H23 Then Return Encoding.Latin1.GetString(d)
                Return d
        End Select
        ' Types with no case here, such as table-valued parameters, xml and sql_variant, are
        ' refused with this error, although SQL Server accepts them.
        Throw New TsqlHata(8009, "The incoming TDS RPC protocol stream is incorrect: parameter type 0x" & tip.ToString("X2") & " is not supported by this server.")
    End Function

    Private Shared Function KodSayfasi(lcid As Integer) As Integer
        If lcid = &H41F Then Return 1254
        Return 1252
    End Function

    Private Shared Function Kodlama(kod As Integer) As Encoding
        Try
            Return CodePagesEncodingProvider.Instance.GetEncoding(kod)
        Catch
            Return Encoding.Latin1
        End Try
    End Function

    Private Shared Function GunOku(d As Byte()) As DateTime
        Dim g = d(0) Or (CInt(d(1)) << 8) Or (CInt(d(2)) << 16)
        Return New DateTime(1, 1, 1).AddDays(g)
    End Function

    Private Shared Function Tarih8(d As Byte()) As DateTime
        Dim gun = BitConverter.ToInt32(d, 0)
        Dim tik = BitConverter.ToUInt32(d, 4)
        Return New DateTime(1900, 1, 1).AddDays(gun).AddMilliseconds(Math.Round(tik * 10.0 / 3.0))
    End Function

    Private Shared Function Tarih4(d As Byte()) As DateTime
        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(d, 0)).AddMinutes(BitConverter.ToUInt16(d, 2))
    End Function

    Private Shared Function Para(d As Byte()) As Decimal
        If d.Length = 4 Then Return BitConverter.ToInt32(d, 0) / 10000D
        Dim hi = BitConverter.ToInt32(d, 0)
        Dim lo = BitConverter.ToUInt32(d, 4)
        Return ((CLng(hi) << 32) Or lo) / 10000D
    End Function
End Class
