' Stand-in for the SMS gateway that the program posts its XML to (XMLPOST to My.Settings.SmsApiUrl,
' by default http://127.0.0.1:8089/api?islem=sms). A small HTTP listener on this machine: it
' accepts the posted <BILGI>…</BILGI><ISLEM><YOLLA><MESAJ>…</MESAJ><NO>…</NO></YOLLA>…</ISLEM>,
' keeps every post as a file and every message as a line of mesajlar.txt in its folder, and
' answers as a gateway does, with HTTP 200 and a line of text: "OK <gönderim no> <mesaj sayısı>",
' or "HATA <kod> <açıklama>".
' Usage: mono SmsGateway.exe [prefix, default http://127.0.0.1:8089/] [folder, default ./sms-gelen]
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

Module Program
    Dim klasor As String
    Dim gonderimno As Integer

    Function Main(ByVal args() As String) As Integer
        Dim onek As String = If(args.Length > 0, args(0), "http://127.0.0.1:8089/")
        klasor = Path.GetFullPath(If(args.Length > 1, args(1), "sms-gelen"))
        Directory.CreateDirectory(klasor)
        Dim dinleyici As New HttpListener()
        dinleyici.Prefixes.Add(onek)
        dinleyici.Start()
        Console.WriteLine("SMS gateway stand-in: " & onek & " -> " & klasor)
        While True
            Dim ctx As HttpListenerContext = dinleyici.GetContext()
            Dim durum As Integer = 200
            Dim cevap As String
            Try
                cevap = isle(ctx.Request)
            Catch ex As Exception
                durum = 500
                cevap = "HATA 99 " & ex.Message
            End Try
            Dim b() As Byte = Encoding.UTF8.GetBytes(cevap)
            ctx.Response.StatusCode = durum
            ctx.Response.ContentType = "text/plain; charset=utf-8"
            ctx.Response.ContentLength64 = b.Length
            ctx.Response.OutputStream.Write(b, 0, b.Length)
            ctx.Response.Close()
            Console.WriteLine(Now.ToString("HH:mm:ss") & " " & ctx.Request.HttpMethod & " " & ctx.Request.RawUrl & " -> " & cevap)
        End While
        Return 0
    End Function

    Function etiket(ByVal metin As String, ByVal ad As String) As String
        Dim m As Match = Regex.Match(metin, "<" & ad & ">(.*?)</" & ad & ">", RegexOptions.Singleline)
        Return If(m.Success, m.Groups(1).Value, "")
    End Function

    Function isle(ByVal istek As HttpListenerRequest) As String
        Dim govde As String
        Using okuyucu As New StreamReader(istek.InputStream, If(istek.ContentEncoding, Encoding.UTF8))
            govde = okuyucu.ReadToEnd()
        End Using
        gonderimno += 1
        Dim ad As String = Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & gonderimno
        File.WriteAllText(Path.Combine(klasor, ad & ".xml"), istek.HttpMethod & " " & istek.RawUrl & vbLf & govde, Encoding.UTF8)

        Dim kullanici As String = etiket(govde, "KULLANICI_ADI")
        If kullanici = "" OrElse etiket(govde, "SIFRE") = "" Then
            Return "HATA 01 Kullanıcı adı veya şifre eksik"
        End If
        Dim baslik As String = etiket(govde, "BASLIK")
        Dim mesajlar As MatchCollection = Regex.Matches(govde, "<YOLLA>\s*<MESAJ>(.*?)</MESAJ>\s*<NO>(.*?)</NO>\s*</YOLLA>", RegexOptions.Singleline)
        If mesajlar.Count = 0 Then
            Return "HATA 02 Gönderilecek mesaj yok"
        End If
        Using yazici As New StreamWriter(Path.Combine(klasor, "mesajlar.txt"), True, Encoding.UTF8)
            For Each m As Match In mesajlar
                yazici.WriteLine(String.Join(vbTab, {Now.ToString("dd.MM.yyyy HH:mm:ss"), gonderimno.ToString(), kullanici, baslik, m.Groups(2).Value.Trim(), m.Groups(1).Value.Replace(vbCr, " ").Replace(vbLf, " ")}))
            Next
        End Using
        Return "OK " & gonderimno & " " & mesajlar.Count
    End Function
End Module
