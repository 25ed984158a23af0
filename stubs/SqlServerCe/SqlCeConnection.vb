' Stand-in for System.Data.SqlServerCe.SqlCeConnection (SQL Server Compact is a Windows component):
' "Data Source=<file>.sdf" opens that file as a SQLite database through Mono.Data.Sqlite
' (backslashes read as "/", as MONO_IOMAP maps them). Like SQL Server Compact, a missing file is an
' error, not a new database.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlServerCe

    Public Class SqlCeConnection
        Private m_baglanti As SqliteConnection

        Public Property ConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Friend ReadOnly Property IcBaglanti As SqliteConnection
            Get
                If m_baglanti Is Nothing OrElse m_baglanti.State <> ConnectionState.Open Then
                    Throw New InvalidOperationException("ExecuteNonQuery requires an open and available Connection. The connection's current state is Closed.")
                End If
                Return m_baglanti
            End Get
        End Property

        Public Sub Open()
            Dim yol As String = ""
            For Each parca As String In If(ConnectionString, "").Split(";"c)
                Dim esit As Integer = parca.IndexOf("="c)
                If esit > 0 AndAlso parca.Substring(0, esit).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    yol = parca.Substring(esit + 1).Trim().Replace("\"c, "/"c)
                End If
            Next
            If Not File.Exists(yol) Then
                Throw New FileNotFoundException("The database file cannot be found. Check the path to the database. [ Data Source = " & yol & " ]", yol)
            End If
            Dim sb As New SqliteConnectionStringBuilder()
            sb.DataSource = yol
            sb.FailIfMissing = True
            m_baglanti = New SqliteConnection(sb.ConnectionString)
            m_baglanti.Open()
        End Sub

        Public Sub Close()
            If m_baglanti IsNot Nothing Then m_baglanti.Close()
        End Sub
    End Class

End Namespace
