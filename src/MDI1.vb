' Part of a Windows Forms form that declares designer-created controls, exposed WithEvents so the
' form's methods can attach handlers through Handles clauses, along with private string, flag,
' integer and date fields and SQL Server connection, command and reader fields.
Imports System.ComponentModel
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Imports C1.Win.C1Report
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MDI1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend scope lets other code in the same assembly read and change these controls directly.
    ''' </summary>
    Friend WithEvents lblsms_yetkiligsm As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem67 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmsmsgon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem68 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmvdetayvsatanal4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblvt As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblstrCN As System.Windows.Forms.Label
    Friend WithEvents EcrSerialNoComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ListenIP As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' Its Value is a Decimal held within the control's Minimum and Maximum.
    ''' </summary>
    Friend WithEvents ListenPort As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' Like every field below, these start as Nothing, False, zero or the default Date until
    ''' assigned.
    ''' </summary>
    Private menuimage1 As String
    Private menutext1 As String
    Private menutag1 As String
    Private kommut As String

    Private gelen_vrdid As String
    Private gelen_ada As String
    Private gelen_vkasa As String
    Private gelen_vkasiyer As String
    Private aayasakkod As String
    Private a1tarih1 As String
    Private as_aktgel As String
    Private cozulenaktgel As String
    Private ATISTRCN As String

    Private AASTR3 As String

    ''' <summary>
    ''' Dim at class level declares a private field, the same as Private.
    ''' </summary>
    Dim cmd5 As SqlCommand
    Dim dread5 As SqlDataReader


    ''' <summary>
    ''' While a reader on one of these connections stays open, that connection cannot run another
    ''' command unless multiple active result sets are enabled.
    ''' </summary>
    Private DBINQ1 As SqlConnection
    Private DBQ1 As SqlConnection
    Private CmdSQLQ1 As SqlCommand
    Private cmdINQ1 As SqlCommand
    Private ReadSQLQ1 As SqlDataReader

    Private strSqlP As String

    Private INPOSCSERI As String
    Private INPOSMAKIPADRES As String
    Private INPOSPORT As String

    Private akttammam As Boolean

    Private selCol As Integer
    Private isik1 As Integer
    Private isikMod As Integer

    Private listarih As Date
    Private akbitistarih As Date

End Class
