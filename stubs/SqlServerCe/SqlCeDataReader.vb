' Stand-in for System.Data.SqlServerCe.SqlCeDataReader (SQL Server Compact is a Windows component):
' the rows of a SQLite reader.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlServerCe

    Public Class SqlCeDataReader
        Private ReadOnly m_ic As SqliteDataReader

        Friend Sub New(ByVal ic As SqliteDataReader)
            m_ic = ic
        End Sub

        Public Function Read() As Boolean
            Return m_ic.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return m_ic(name)
            End Get
        End Property

        Public Sub Close()
            m_ic.Close()
        End Sub
    End Class

End Namespace
