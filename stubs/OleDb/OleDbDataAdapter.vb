' Stand-in for System.Data.OleDb.OleDbDataAdapter (Mono has no OleDb provider): fills a DataSet with the
' results of its OleDbCommand through the backend's own adapter (SQLite or SqlClient).
Imports System.Data.Common
Imports System.Data.SqlClient
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Private ReadOnly m_komut As OleDbCommand

        Public Sub New(ByVal selectCommand As OleDbCommand)
            m_komut = selectCommand
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using ic As DbCommand = m_komut.iccommand()
                Try
                    If TypeOf ic Is SqlCommand Then
                        Using da As New SqlDataAdapter(DirectCast(ic, SqlCommand))
                            Return da.Fill(dataSet, srcTable)
                        End Using
                    Else
                        Using da As New SqliteDataAdapter(DirectCast(ic, SqliteCommand))
                            Return da.Fill(dataSet, srcTable)
                        End Using
                    End If
                Catch ex As DbException
                    Throw New OleDbException(ex)
                End Try
            End Using
        End Function
    End Class

End Namespace
