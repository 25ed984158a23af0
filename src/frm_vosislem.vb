' Declares the controls and class-level state of a Windows form whose other part carries the
' designer attribute. The controls include combo boxes, text boxes, labels, buttons, tab pages, a
' list view with six columns and a report preview. No methods appear here, so every field only
' holds state that the form's event handlers can share. Data access state uses both OleDb and SQL
' Server client types.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_vosislem
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents makes each control visible across the assembly and lets methods subscribe
    ''' with Handles clauses; assigning a new instance to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Combopersonel As System.Windows.Forms.ComboBox
    Friend WithEvents txtteslimalan As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Combostok As System.Windows.Forms.ComboBox
    Friend WithEvents txtarackm As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txttutar As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Labelbfiyat As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Labelmiktar As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnkaydet1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents lblstkkod As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblstgrpint As System.Windows.Forms.Label
    Friend WithEvents lblstguncelal As System.Windows.Forms.Label
    Friend WithEvents lblstguncelsat As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents c1r As C1.Win.C1Report.C1Report
    Friend WithEvents C1PrintPreviewControl1 As C1.Win.C1Preview.C1PrintPreviewControl
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents cmmbaslan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents btnyazdir3 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Each of the list view's six column headers has its own field, so code can refer to a column
    ''' directly instead of by index.
    ''' </summary>
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xkartnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xplakaxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkullanicix As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfisnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xurunx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' The OleDb command and reader are kept at class level, so a reader opened in one handler
    ''' stays referenced after that handler returns, until it is closed or replaced.
    ''' </summary>
    Dim CmdAc2 As OleDb.OleDbCommand
    Dim DreadAC2 As OleDb.OleDbDataReader


#Region "MSSQLdekiler"

    ''' <summary>
    ''' By default a SQL Server connection allows only one open data reader, so reusing a connection
    ''' needs the earlier reader closed first.
    ''' </summary>
    Dim dread1S As SqlDataReader
    Dim dreadKS As SqlDataReader 'karttaki kullanılabilir birimleri içine alan veri okuyucu
    Dim cmd1S As SqlCommand
    Dim cmdRF As SqlCommand
#End Region


    ''' <summary>
    ''' At class level Dim and Private give the same access, so every field here is visible only
    ''' inside this form; each String field starts as Nothing.
    ''' </summary>
    Private kartsub As String
    Private FFkullanici As String
    Private FFsifre As String
    Private kullanicisifresi As String
    Private KMvarmi As String
    Private kartDURUM As String
    Private SSmesaj As String
    Dim musadine As String
    Dim gelenkartsub As String
    Dim gelenkartno As String
    Dim barboy As String
    Dim yenikartno As String
    Dim aranankartno As String
    Dim geplak As String
    'çıkartılan menu den gelenler 
    Dim meski As Integer
    ''' <summary>
    ''' The Date field starts at Date.MinValue until it is assigned, and ingCount starts at zero.
    ''' </summary>
    Dim yenivade As Date
    Dim ingCount As Integer



End Class
