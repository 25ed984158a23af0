' Stand-in for System.Data.SqlServerCe.SqlCeCommand, SqlCeParameter and SqlCeParameterCollection
' (SQL Server Compact is a Windows component): the statement runs on the SQLite file of its
' SqlCeConnection, with its @name parameters.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlServerCe

    Public Class SqlCeCommand
        Implements IDisposable

        Private m_metin As String
        Private m_baglanti As SqlCeConnection
        Private ReadOnly m_parametreler As New SqlCeParameterCollection()
        Private m_okuyucukomut As SqliteCommand

        ''' <summary>
        ''' Unlike SqlCeCommand, this class has no CommandText or Connection property to set after
        ''' this constructor, so a command built this way has neither and fails as soon as it is
        ''' run.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
            m_metin = commandText
            m_baglanti = connection
        End Sub

        Public ReadOnly Property Parameters As SqlCeParameterCollection
            Get
                Return m_parametreler
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Using ic As SqliteCommand = iccommand()
                Return ic.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As SqlCeDataReader
            ' The SQLite command lives as long as its reader; Dispose lets it go.
            m_okuyucukomut = iccommand()
            Return New SqlCeDataReader(m_okuyucukomut.ExecuteReader())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If m_okuyucukomut IsNot Nothing Then m_okuyucukomut.Dispose()
            m_okuyucukomut = Nothing
        End Sub

        Private Function iccommand() As SqliteCommand
            Dim ic As SqliteCommand = m_baglanti.IcBaglanti.CreateCommand()
            ic.CommandText = m_metin
            For i As Integer = 0 To m_parametreler.Count - 1
                ic.Parameters.AddWithValue(m_parametreler(i).ParameterName, If(m_parametreler(i).Value, DBNull.Value))
            Next
            Return ic
        End Function
    End Class

    Public Class SqlCeParameter
        Public Property ParameterName As String
        Public Property Value As Object

        Public Sub New(ByVal parameterName As String, ByVal value As Object)
            Me.ParameterName = parameterName
            Me.Value = value
        End Sub
    End Class

    Public Class SqlCeParameterCollection
        Private ReadOnly m_liste As New List(Of SqlCeParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqlCeParameter
            Dim p As New SqlCeParameter(parameterName, value)
            m_liste.Add(p)
            Return p
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return m_liste.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As SqlCeParameter
            Get
                Return m_liste(index)
            End Get
        End Property
    End Class

End Namespace
