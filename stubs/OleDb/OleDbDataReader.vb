' Stand-in for System.Data.OleDb.OleDbDataReader (Mono has no OleDb provider): reads the rows of the
' backend reader (SQLite or SqlClient). Like OleDb, a column read with no current row throws
' "No data exists for the row/column."
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader
        Private ReadOnly m_ic As DbDataReader
        Private m_satir As Boolean

        Friend Sub New(ByVal ic As DbDataReader)
            m_ic = ic
        End Sub

        Public Function Read() As Boolean
            m_satir = m_ic.Read()
            Return m_satir
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(m_ic.GetOrdinal(name))
            End Get
        End Property


        Public Function GetValue(ByVal ordinal As Integer) As Object
            If Not m_satir Then Throw New InvalidOperationException("No data exists for the row/column.")
            Return m_ic.GetValue(ordinal)
        End Function

        Public Sub Close()
            m_ic.Close()
        End Sub
    End Class

End Namespace
