' Stand-in for System.Data.OleDb.OleDbTransaction (Mono has no OleDb provider): a local transaction
' on the backend connection its OleDbConnection opened (SQLite for a Jet file, SqlClient for SQLOLEDB).
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public Class OleDbTransaction
        Private m_baglanti As OleDbConnection
        Private m_islem As DbTransaction

        Friend Sub New(ByVal baglanti As OleDbConnection, ByVal islem As DbTransaction)
            m_baglanti = baglanti
            m_islem = islem
        End Sub

        ' The backend transaction while it is pending; Nothing after Commit or Rollback.
        Friend ReadOnly Property IcIslem As DbTransaction
            Get
                Return m_islem
            End Get
        End Property

        ' Nothing once the transaction has been committed or rolled back, as in OleDb.
        Public ReadOnly Property Connection As OleDbConnection
            Get
                Return m_baglanti
            End Get
        End Property

        Public Sub Commit()
            If m_islem Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            m_islem.Commit()
            bitir()
        End Sub

        Public Sub Rollback()
            If m_islem Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            m_islem.Rollback()
            bitir()
        End Sub

        Private Sub bitir()
            m_islem = Nothing
            m_baglanti = Nothing
        End Sub
    End Class

End Namespace
