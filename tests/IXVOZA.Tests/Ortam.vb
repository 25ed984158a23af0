Imports System.Data.SqlClient
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The state the program is in after a successful login, made once for all tests: the SQL Server
''' stand-in runs, a fresh company database is loaded from src/Sql/company.sql, the module
''' connections are opened by the program's own sqlDBstart_S/R, and MDI1 holds what the login
''' hands it (frm_login.sifrebasarili). Tests begin behind the login's licence check.
''' Message boxes and the password prompt (Dialog1) are answered by a watcher thread.
''' </summary>
Friend Module Ortam
    Public Const Sunucu As String = "127.0.0.1"
    Private ReadOnly VtKok As String = If(Environment.GetEnvironmentVariable("IXVOZA_TEST_DB"), "ixvoza_test")
    ' The database the tests of the current class work on: each class gets its own.
    Public Vt As String
    Public Const YetkiSifresi As String = "1234"
    ''' <summary>The answer given to the next Yes/No message boxes.</summary>
    Public Cevap As DialogResult = DialogResult.Yes
    ''' <summary>Titles and texts of the message boxes seen.</summary>
    Public Mesajlar As New List(Of String)
    ''' <summary>The texts typed into the next input boxes (InputBox), in order.</summary>
    Public Girdiler As New Queue(Of String)
    Private gorulenGirdi As Form
    Private hazir As Boolean

    ''' <summary>The program's default form instances (My.Forms).</summary>
    Public ReadOnly Property F As IXVOZA.My.MyProject.MyForms
        Get
            Return IXVOZA.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Baglanti As String
        Get
            Return "Data Source=" & Sunucu & ";Database=" & Vt & ";user=sa;password=sa;"
        End Get
    End Property

    Public Sub Hazirla(alan As String)
        Cevap = DialogResult.Yes
        Mesajlar.Clear()
        Girdiler.Clear()
        If Vt = VtKok & "_" & alan Then Exit Sub
        Vt = VtKok & "_" & alan
        Dim kok = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../.."))
        If Not hazir Then
            Kabuk(IO.Path.Combine(kok, "stubs/SqlServer/run.sh"), "start")
            ' The master database is made anew from its schema on the first connection.
            IO.File.Delete(IO.Path.Combine(Application.StartupPath, "Zeta", "PETGEN.MDB"))
        End If
        Using c As New SqlConnection("Data Source=" & Sunucu & ";Database=master;user=sa;password=sa;")
            c.Open()
            Dim k As New SqlCommand("DROP DATABASE IF EXISTS " & Vt, c)
            k.ExecuteNonQuery()
        End Using
        Kabuk(IO.Path.Combine(kok, "stubs/SqlServer/run.sh"), "load " & Vt)
        sqlDBstart_S(Sunucu, Vt, "sa", "sa")
        sqlDBstart_R(Sunucu, Vt, "sa", "sa")
        F.MDI1.lblstrCN.Text = Baglanti
        F.MDI1.Labelcon.Text = "Provider=SQLOLEDB.1;Data Source=" & Sunucu & ";initial catalog=" & Vt & ";User ID =sa;Password =sa"
        F.MDI1.Labeldb.Text = Vt
        F.MDI1.Labeldb_use.Text = "sa"
        F.MDI1.Labeldb_pas.Text = "sa"
        F.MDI1.lb_sube.Text = "1"
        F.MDI1.lb_kullanici.Text = "test"
        F.MDI1.Labelkullid.Text = "1"
        F.MDI1.lblyetsifre.Text = YetkiSifresi
        If hazir Then Exit Sub
        F.MDI1.Show()
        Dim izleyici As New Thread(AddressOf Izle) With {.IsBackground = True}
        izleyici.Start()
        hazir = True
    End Sub

    Private Sub Kabuk(dosya As String, arg As String)
        Dim p = Process.Start(New ProcessStartInfo("bash", dosya & " " & arg) With {.UseShellExecute = False})
        p.WaitForExit()
        If p.ExitCode <> 0 Then Throw New Exception(dosya & " " & arg & " failed")
    End Sub

    ''' <summary>Clicks the answer of every message box and fills the password prompt.</summary>
    Private Sub Izle()
        Do
            Thread.Sleep(100)
            Try
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If f.GetType().Name = "MessageBoxForm" OrElse TypeOf f Is Dialog1 OrElse
                       (f.GetType() Is GetType(Form) AndAlso f.Controls.OfType(Of TextBox).Any() AndAlso Girdiler.Count > 0) Then
                        f.BeginInvoke(New Action(Sub() Yanitla(f)))
                    End If
                Next
            Catch
            End Try
        Loop
    End Sub

    Private Sub Yanitla(f As Form)
        If Not f.Visible Then Exit Sub
        If f.GetType() Is GetType(Form) Then
            ' An InputBox (a plain form under Mono) is answered on the round after it shows, once
            ' it has set its own default text.
            If f IsNot gorulenGirdi Then gorulenGirdi = f : Exit Sub
            f.Controls.OfType(Of TextBox).First().Text = Girdiler.Dequeue()
            f.Controls.OfType(Of Button).First(Function(b) b.DialogResult = DialogResult.OK).PerformClick()
            Exit Sub
        End If
        If TypeOf f Is Dialog1 Then
            CType(f, Dialog1).txtsifre.Text = YetkiSifresi
            CType(f, Dialog1).OK_Button.PerformClick()
            Exit Sub
        End If
        Dim metinAlani = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Mesajlar.Add(f.Text & ": " & If(metinAlani Is Nothing, "", CStr(metinAlani.GetValue(f))))
        Dim dugmeler = f.Controls.OfType(Of Button)().ToList()
        Dim d = If(dugmeler.FirstOrDefault(Function(b) b.DialogResult = Cevap OrElse b.Text.Replace("&", "") = Cevap.ToString()), dugmeler.FirstOrDefault())
        If d IsNot Nothing Then d.PerformClick()
    End Sub

    ''' <summary>The first value of a query on the test database.</summary>
    Public Function Deger(sql As String, ParamArray p() As Object) As Object
        Using c As New SqlConnection(Baglanti)
            c.Open()
            Dim k As New SqlCommand(sql, c)
            For i = 0 To p.Length - 1
                k.Parameters.AddWithValue("@p" & i, p(i))
            Next
            Return k.ExecuteScalar()
        End Using
    End Function

    ''' <summary>The first value of a query as a number, 0 where there is none.</summary>
    Public Function Sayi(sql As String, ParamArray p() As Object) As Double
        Dim d = Deger(sql, p)
        Return If(d Is Nothing OrElse IsDBNull(d), 0, CDbl(d))
    End Function

    ''' <summary>Raises a control's Click, as a mouse click does (a list view has no PerformClick).</summary>
    Public Sub Tikla(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Lets the forms handle their pending messages (loads, timers).</summary>
    Public Sub Bekle(Optional ms As Integer = 200)
        Dim bitis = Now.AddMilliseconds(ms)
        Do While Now < bitis
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub
End Module
