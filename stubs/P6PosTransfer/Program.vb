' Stand-in for P6PosTransfer.exe, the tool that the market shift form (frm_mavardislem, button
' btn_posveri) starts from the application folder to fetch the POS terminals' data. There is no
' POS terminal on this machine: the stand-in says so, notes its start in P6PosTransfer.log beside
' itself and ends, so the button starts a program as it does with the real tool.
Imports System.IO

Module Program
    Function Main(ByVal args() As String) As Integer
        Dim satir As String = Now.ToString("dd.MM.yyyy HH:mm:ss") & " P6PosTransfer (stand-in) started: no POS terminal here, nothing transferred."
        Console.WriteLine(satir)
        ' The program starts it by a Windows path ("…\P6PosTransfer.exe"), which Mono keeps as given.
        Dim klasor As String = Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location.Replace("\"c, Path.DirectorySeparatorChar))
        File.AppendAllText(Path.Combine(klasor, "P6PosTransfer.log"), satir & Environment.NewLine)
        Return 0
    End Function
End Module
