' Stand-in for System.Data.OleDb.OleDbException, OleDbError and OleDbErrorCollection (Mono has no OleDb
' provider): an error of the backend (SQLite or SqlClient) as OleDb reports it, one OleDbError per error.
Imports System.Collections.ObjectModel
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public Class OleDbException
        Inherits DbException

        Private ReadOnly m_hatalar As OleDbErrorCollection

        Friend Sub New(ByVal ic As DbException)
            MyBase.New(ic.Message, ic)
            ' This always holds exactly one OleDbError, with only message and source. Real OleDb
            ' errors also carry NativeError and SQLState.
            m_hatalar = New OleDbErrorCollection(New List(Of OleDbError) From {New OleDbError(ic.Message, ic.Source)})
        End Sub

        Public ReadOnly Property Errors As OleDbErrorCollection
            Get
                Return m_hatalar
            End Get
        End Property
    End Class

    Public Class OleDbError
        Private ReadOnly m_mesaj As String
        Private ReadOnly m_kaynak As String

        Friend Sub New(ByVal mesaj As String, ByVal kaynak As String)
            m_mesaj = mesaj
            m_kaynak = kaynak
        End Sub

        Public ReadOnly Property Message As String
            Get
                Return m_mesaj
            End Get
        End Property

        Public ReadOnly Property Source As String
            Get
                Return m_kaynak
            End Get
        End Property
    End Class

    Public Class OleDbErrorCollection
        Inherits ReadOnlyCollection(Of OleDbError)

        Friend Sub New(ByVal liste As IList(Of OleDbError))
            MyBase.New(liste)
        End Sub
    End Class

End Namespace
