' Stand-in for System.Data.OleDb.OleDbConnection (Mono has no OleDb provider: "OleDb is not implemented").
' Compiled into the program, so the program's OleDb code binds to this type.
' "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=...\PETGEN.MDB" opens a SQLite file at that path through
' Mono.Data.Sqlite (backslashes read as "/", as MONO_IOMAP maps them); a missing file is created from
' Sql/petgen.sql beside the program. "Provider=SQLOLEDB" hands on to System.Data.SqlClient with the same
' server, catalogue, user and password.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private m_baglanti As DbConnection

        Public Property ConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ' The open connection of the backend (SQLite or SqlClient); throws before Open and after Close.
        Friend ReadOnly Property IcBaglanti As DbConnection
            Get
                If m_baglanti Is Nothing OrElse m_baglanti.State <> ConnectionState.Open Then
                    Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is closed.")
                End If
                Return m_baglanti
            End Get
        End Property


        Public Sub Open()
            If m_baglanti IsNot Nothing AndAlso m_baglanti.State = ConnectionState.Open Then
                Throw New InvalidOperationException("The connection is already open.")
            End If
            Dim deger As Dictionary(Of String, String) = parcala(ConnectionString)
            Dim saglayici As String = bul(deger, "provider")
            If saglayici.StartsWith("Microsoft.Jet.OLEDB", StringComparison.OrdinalIgnoreCase) Then
                m_baglanti = jetac(bul(deger, "data source"))
            ElseIf saglayici.StartsWith("SQLOLEDB", StringComparison.OrdinalIgnoreCase) Then
                Dim sb As New SqlConnectionStringBuilder()
                sb.DataSource = bul(deger, "data source", "server", "address")
                Dim katalog As String = bul(deger, "initial catalog", "database")
                If katalog <> "" Then sb.InitialCatalog = katalog
                Dim guvenlik As String = bul(deger, "integrated security")
                If guvenlik.Equals("SSPI", StringComparison.OrdinalIgnoreCase) OrElse guvenlik.Equals("true", StringComparison.OrdinalIgnoreCase) Then
                    sb.IntegratedSecurity = True
                Else
                    sb.UserID = bul(deger, "user id", "uid")
                    sb.Password = bul(deger, "password", "pwd")
                End If
                Dim sqlbag As New SqlConnection(sb.ConnectionString)
                sqlbag.Open()
                m_baglanti = sqlbag
            Else
                Throw New InvalidOperationException("The '" & saglayici & "' provider is not registered on the local machine.")
            End If
        End Sub

        Public Sub Close()
            If m_baglanti IsNot Nothing Then m_baglanti.Close()
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Me, IcBaglanti.BeginTransaction())
        End Function

        ' Opens the SQLite file that stands for the Jet database; a missing file is made from the schema.
        Private Shared Function jetac(ByVal kaynak As String) As DbConnection
            Dim yol As String = kaynak.Replace("\"c, "/"c)
            Dim sb As New SqliteConnectionStringBuilder()
            sb.DataSource = yol
            If Not File.Exists(yol) Then
                ' The schema is read first, so a missing schema leaves no empty database behind.
                Dim sema As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Sql", "petgen.sql"))
                Dim klasor As String = Path.GetDirectoryName(Path.GetFullPath(yol))
                If klasor <> "" Then Directory.CreateDirectory(klasor)
                Using yeni As New SqliteConnection(sb.ConnectionString)
                    yeni.Open()
                    Using cmd As SqliteCommand = yeni.CreateCommand()
                        cmd.CommandText = sema
                        cmd.ExecuteNonQuery()
                    End Using
                    yeni.Close()
                End Using
            End If
            sb.FailIfMissing = True
            Dim bag As New SqliteConnection(sb.ConnectionString)
            bag.Open()
            Return bag
        End Function

        ' key=value;key=value, keys compared without case and surrounding spaces ("User ID =x").
        Private Shared Function parcala(ByVal metin As String) As Dictionary(Of String, String)
            Dim sonuc As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each parca As String In If(metin, "").Split(";"c)
                Dim esit As Integer = parca.IndexOf("="c)
                If esit > 0 Then
                    sonuc(parca.Substring(0, esit).Trim()) = parca.Substring(esit + 1).Trim()
                End If
            Next
            Return sonuc
        End Function

        Private Shared Function bul(ByVal deger As Dictionary(Of String, String), ByVal ParamArray anahtarlar() As String) As String
            For Each a As String In anahtarlar
                If deger.ContainsKey(a) Then Return deger(a)
            Next
            Return ""
        End Function
    End Class

End Namespace
