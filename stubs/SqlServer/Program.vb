' Stands in for Microsoft SQL Server (the instance the program's connection strings name): starts
' the TDS server of TdsSunucu.vb on 127.0.0.1, backed by MariaDB.
'   SqlServerStandIn [--port 1433] [--mariadb-port 3307]
'   SqlServerStandIn --load DBNAME FILE [--mariadb-port 3307]
'       creates the database DBNAME from the T-SQL script FILE (batches split at GO lines) when
'       MariaDB does not hold it yet; does nothing when it does.
' The ports may also come from the settings SQLSERVER_PORT and MARIADB_PORT (environment).
Imports System.IO
Imports System.Text.RegularExpressions

Module Program

    Function Main(args As String()) As Integer
        Dim port = 1433
        If Environment.GetEnvironmentVariable("SQLSERVER_PORT") <> "" Then port = CInt(Environment.GetEnvironmentVariable("SQLSERVER_PORT"))
        If Environment.GetEnvironmentVariable("MARIADB_PORT") <> "" Then Yurutucu.MariaPort = CInt(Environment.GetEnvironmentVariable("MARIADB_PORT"))
        Dim yukleVt As String = Nothing, yukleDosya As String = Nothing
        Dim i = 0
        While i < args.Length
            Select Case args(i)
                Case "--port" : port = CInt(args(i + 1)) : i += 1
                Case "--mariadb-port" : Yurutucu.MariaPort = CInt(args(i + 1)) : i += 1
                Case "--load" : yukleVt = args(i + 1) : yukleDosya = args(i + 2) : i += 2
            End Select
            i += 1
        End While
        If yukleVt IsNot Nothing Then Return Yukle(yukleVt, yukleDosya)
        Call New TdsSunucu(port).Dinle()
        Return 0
    End Function

    ' Results of --load go to the console.
    Private Class KonsolSonuc
        Inherits Sonuc
        Public Hatalar As Integer
        Public Overrides Sub Sutunlar(s As List(Of SutunBilgi))
        End Sub
        Public Overrides Sub Satir(degerler As Object())
        End Sub
        Public Overrides Sub Bitti(sayi As Long, komut As Integer)
        End Sub
        Public Overrides Sub Hata(numara As Integer, mesaj As String, sinif As Byte)
            Hatalar += 1
            Console.Error.WriteLine("Msg " & numara & ": " & mesaj)
        End Sub
    End Class

    Private Function Yukle(vt As String, dosya As String) As Integer
        If Yurutucu.VarMi(vt) Then
            Console.WriteLine("database " & vt & " exists; not loaded")
            Return 0
        End If
        Dim y As New Yurutucu()
        y.Ac("master")
        Dim s As New KonsolSonuc()
        y.Calistir("CREATE DATABASE [" & vt.Replace("]", "]]") & "]", Nothing, s)
        If s.Hatalar > 0 Then Return 1
        y.VeritabaniDegistir(vt, s)
        Dim metin = File.ReadAllText(dosya)
        Dim parcalar = Regex.Split(metin, "^\s*GO\s*;?\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
        For Each p In parcalar
            If p.Trim() = "" Then Continue For
            y.Calistir(p, Nothing, s)
        Next
        y.Kapat()
        Console.WriteLine("database " & vt & " created from " & dosya & If(s.Hatalar > 0, " with " & s.Hatalar & " errors", ""))
        Return If(s.Hatalar > 0, 1, 0)
    End Function
End Module
