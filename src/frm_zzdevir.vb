' Declares the designer half of a Windows Form, together with the state the form keeps for its
' data work. The form shows a date picker and holds two parallel sets of database settings. It
' also holds many SQL Server and OLE DB connections, commands and readers, plus many string fields
' for SQL text and intermediate values. Construction runs InitializeComponent after the field
' initializers have created the connection and command objects. Dispose releases the designer
' components and then always hands off to the base form.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.IO.File
Imports System.Math
Imports System.DateTime
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports C1.Win.C1Report
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports InposFinans.Net
Imports InposFinans
Imports InposExt.Net
Imports InposExt
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_zzdevir
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Date picker declared WithEvents, so handlers can bind to its events through Handles clauses.
    ''' </summary>
    Friend WithEvents dttarih As System.Windows.Forms.DateTimePicker

    ''' <summary>
    ''' Two OLE DB command and reader pairs, left as Nothing until code assigns them.
    ''' </summary>
    Dim CmdAc1 As OleDbCommand
    Dim CmdAc2 As OleDbCommand
    Dim DreadAC1 As OleDbDataReader
    Dim DreadAC2 As OleDbDataReader

    ''' <summary>
    ''' Two parallel groups of database, user, password and server strings, one group per prefix.
    ''' </summary>
    Dim fir2_db As String
    Dim fir1_db As String
    Dim fir2_dbuser As String
    Dim fir1_dbuser As String
    Dim fir2_dbpass As String
    Dim fir1_dbpass As String
    Dim fir2_server As String
    Dim fir1_server As String

    ''' <summary>
    ''' These amounts and balances are held as String, not numeric types, so arithmetic on them
    ''' needs an explicit conversion.
    ''' </summary>
    Dim akrmiktarLt As String
    Dim akrmiktarKG As String

    Dim emtmiktar As String
    Dim gelenpuanbak As String

    Dim gelprsbak As String
    Dim gelggkbak As String
    Dim gelbnkbak As String
    Dim gelcekturu As String
    Dim gelenkasarakami As String
    Dim aastr1 As String
    Dim topalacakch As String
    Dim topborcch As String

    Dim aktarimmiktari As String
    Dim gelchbak As String
    Dim strSql As String

    Dim gelcesid1 As String
    Dim yenichbelgeid As String
    Dim gelbarkod As String

    Dim sosatistutar As String
    Dim somaliyet As String
    Dim sokar As String

    Dim aaststk1 As String
    Dim strSqlS As String

    Dim strSqlCD As String
    Dim strb3 As String

    Dim akkostok As String
    Dim abstrPL As String
    Dim strSqlP As String
    Dim strSqlchh As String
    Dim aastr2 As String

    Dim aktabakiye As String
    Dim abstr1 As String
    Dim ka_belgeid As String

    Dim straa2 As String
    Dim prsbakiye As String

    Dim aastr3 As String
    Dim aprstr As String
    Dim strGG As String
    Dim aksayacendeks As String
    Dim strSqlD As String

    Dim bnkbakiye As String
    Dim strb2 As String
    Dim strb1 As String
    Dim scekst As String
    Dim strSql2 As String
    Dim sscekstr As String

    ''' <summary>
    ''' Declared without New, so these connections are Nothing until assigned, unlike the group
    ''' further down.
    ''' </summary>
    Dim coneski1 As SqlConnection
    Dim conyeni1 As SqlConnection
    Dim coneski2 As SqlConnection
    Dim innegsev As Integer
    Dim inbrmfdeg As Integer
    Dim inpmrkvrd As Integer
    Dim inppvd As Integer
    Dim inpvrsye As Integer

    Dim inch_satici As Integer
    Dim inch_vrsye As Integer
    Dim bagdene2 As Integer
    Dim cmd7s As SqlCommand
    Dim cmd4S As SqlCommand
    Dim dread7s As SqlDataReader
    Dim dread4S As SqlDataReader
    ''' <summary>
    ''' Two Boolean flags that start False.
    ''' </summary>
    Dim bageski As Boolean
    Dim bagyeni As Boolean
    Dim ingCount As Decimal

    ''' <summary>
    ''' Each connection here is created with New when the form is constructed, before
    ''' InitializeComponent runs, and starts closed with no connection string.
    ''' </summary>
    Dim DB As New SqlConnection
    Dim DBDNM2 As New SqlConnection
    Dim DBTRN1 As New SqlConnection
    Dim DBFDL1 As New SqlConnection
    Dim DBINS2 As New SqlConnection
    Dim DBINF1 As New SqlConnection
    Dim DBR1 As New SqlConnection
    Dim DBINC1 As New SqlConnection
    Dim DBINF4 As New SqlConnection
    Dim DBIND3 As New SqlConnection
    Dim DBINF6 As New SqlConnection
    Dim DBIND4 As New SqlConnection
    Dim DBINP2 As New SqlConnection
    Dim DBIND1 As New SqlConnection
    Dim DBING3 As New SqlConnection
    Dim DBIND6 As New SqlConnection
    Dim DBINP4 As New SqlConnection
    Dim DBIND5 As New SqlConnection

    ''' <summary>
    ''' Commands created empty, with no connection or text until code sets them.
    ''' </summary>
    Dim CmdSQL As New SqlCommand
    Dim CmdDNM2 As New SqlCommand
    Dim cmdTRN1 As New SqlCommand
    Dim cmdFDL1 As New SqlCommand
    Dim CMDINS2 As New SqlCommand
    Dim cmdINF1 As New SqlCommand
    Dim CmdSqlR1 As New SqlCommand
    Dim cmdIND1 As New SqlCommand
    Dim cmdINP2 As New SqlCommand
    Dim cmdIND3 As New SqlCommand
    Dim cmdINC1 As New SqlCommand
    Dim cmdINF6 As New SqlCommand
    Dim cmdING3 As New SqlCommand
    Dim cmdINF4 As New SqlCommand
    Dim cmdIND4 As New SqlCommand
    Dim cmdIND6 As New SqlCommand
    Dim cmdINP4 As New SqlCommand
    Dim cmdIND5 As New SqlCommand

    ''' <summary>
    ''' Public, so code outside the form can read this reader.
    ''' </summary>
    Public ReadSQL As SqlDataReader

    Dim satarih As Date

    ''' <summary>
    ''' InitializeComponent must run before any control on the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose itself even if disposing the component
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose call, and only if the designer
            ' created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
