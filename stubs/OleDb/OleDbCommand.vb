' Stand-in for System.Data.OleDb.OleDbCommand, OleDbParameter and OleDbParameterCollection
' (Mono has no OleDb provider). The command runs on the backend its OleDbConnection opened
' (SQLite for a Jet file, SqlClient for SQLOLEDB); the "?" marks of OleDb, bound by position,
' become the named parameters @p0, @p1, ... of the backend in the same order.
Imports System.Data.Common
Imports System.Text

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Implements IDisposable

        Private m_metin As String
        Private m_baglanti As OleDbConnection
        Private ReadOnly m_parametreler As New OleDbParameterCollection()
        Private m_okuyucukomut As DbCommand

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            m_metin = cmdText
            m_baglanti = connection
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
            Me.New(cmdText, connection)
            Me.Transaction = transaction
        End Sub

        Public Property Transaction As OleDbTransaction

        Public ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return m_parametreler
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Using ic As DbCommand = iccommand()
                Try
                    Return ic.ExecuteNonQuery()
                Catch ex As DbException
                    Throw New OleDbException(ex)
                End Try
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Dim ic As DbCommand = iccommand()
            ' The backend command lives as long as its reader; Dispose lets it go.
            m_okuyucukomut = ic
            Try
                Return New OleDbDataReader(ic.ExecuteReader(behavior))
            Catch ex As DbException
                Throw New OleDbException(ex)
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If m_okuyucukomut IsNot Nothing Then m_okuyucukomut.Dispose()
            m_okuyucukomut = Nothing
        End Sub

        ' The backend command with the statement and the parameters in the order they were added.
        Friend Function iccommand() As DbCommand
            Dim ic As DbCommand = m_baglanti.IcBaglanti.CreateCommand()
            ic.CommandText = soruisaret(m_metin)
            ' With Transaction unset, the statement runs outside any pending transaction on the
            ' connection. Real OleDb instead throws InvalidOperationException when the connection
            ' has a pending local transaction.
            If Transaction IsNot Nothing AndAlso Transaction.IcIslem IsNot Nothing Then ic.Transaction = Transaction.IcIslem
            For i As Integer = 0 To m_parametreler.Count - 1
                Dim p As DbParameter = ic.CreateParameter()
                p.ParameterName = "@p" & i
                ' A Nothing value is sent as DBNull here, whereas real OleDb treats a parameter
                ' with no value as not supplied and fails the command.
                p.Value = If(m_parametreler(i).Value, DBNull.Value)
                ic.Parameters.Add(p)
            Next
            Return ic
        End Function

        ' Each ? outside quotes and brackets becomes @p0, @p1, ...
        Private Shared Function soruisaret(ByVal sql As String) As String
            Dim sb As New StringBuilder()
            Dim sira As Integer = 0
            Dim kapanis As Char = Nothing
            For Each c As Char In sql
                If kapanis <> Nothing Then
                    If c = kapanis Then kapanis = Nothing
                    sb.Append(c)
                ElseIf c = "'"c OrElse c = """"c Then
                    kapanis = c
                    sb.Append(c)
                ElseIf c = "["c Then
                    kapanis = "]"c
                    sb.Append(c)
                ElseIf c = "?"c Then
                    sb.Append("@p").Append(sira)
                    sira += 1
                Else
                    sb.Append(c)
                End If
            Next
            Return sb.ToString()
        End Function
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly m_liste As New List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter(parameterName, value)
            m_liste.Add(p)
            Return p
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return m_liste.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return m_liste(index)
            End Get
        End Property
    End Class

End Namespace
