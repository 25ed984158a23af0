' Declares the controls and private state of a Windows Forms form, marked with the
' designer-generated attribute and declared Partial so its members join the other Partial
' declarations of the same class. Controls are held as Friend WithEvents fields, so any method of
' the class can handle their events with a Handles clause, and code elsewhere in the assembly can
' reach them. Alongside the controls sit instance fields for string values, a SQL Server command
' and reader, a flag and a counter. Dim at class level makes these Private. The System.Math import
' lets Round, Abs and similar calls appear without the Math prefix.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports InposExt
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_vproislem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds non-visual components. It stays Nothing until something assigns it, and disposing an
    ''' IContainer disposes every component added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Assigning a new control to a WithEvents field moves any Handles-declared handlers from the
    ''' old control to the new one, so replacing a control at run time keeps its handlers working.
    ''' </summary>
    Friend WithEvents txtykasano As System.Windows.Forms.TextBox
    Friend WithEvents txttutar As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Labelekpukart As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Labelextrapuan As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Labelislempuan As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblstkkod As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Labelmiktar As System.Windows.Forms.Label
    Friend WithEvents Labelbfiyat As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Labelyenipuan As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btnkaydet1 As System.Windows.Forms.Button
    Friend WithEvents lblKMPno As System.Windows.Forms.Label
    Friend WithEvents Labelggad As System.Windows.Forms.Label
    Friend WithEvents lblBLGyazdir As System.Windows.Forms.Label
    Friend WithEvents lblYUZDE As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents btnyazdir3 As System.Windows.Forms.Button
    ''' <summary>
    ''' Controls whose ImageList property points to this list refer to its images by index or key,
    ''' so reordering images changes what those indexes show.
    ''' </summary>
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A ListView shows only the ColumnHeader objects in its Columns collection, so the header
    ''' fields declared here appear as columns only once they are added there.
    ''' </summary>
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xkartnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkullanicix As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtarihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbelgenox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkullanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkazanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xislemturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Labelbelgeno2 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lb_kamppuan2 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Labeltarih2 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lb_kampad2 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents btngeri4 As System.Windows.Forms.Button
    Friend WithEvents lvk2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cc_stkkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xx_pouanxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvk1 As System.Windows.Forms.ListView
    Friend WithEvents xadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xpuanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Labelkalanpuan As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Labelpubak As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnkaydet_5 As System.Windows.Forms.Button
    Friend WithEvents img32 As System.Windows.Forms.ImageList
    Friend WithEvents btncikart As System.Windows.Forms.Button
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents lbltopkul As System.Windows.Forms.Label
    Friend WithEvents xkulmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbirimfiyatxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyatxx As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Each of these String fields starts as Nothing for every new form instance, and code that
    ''' reads one before it is assigned gets Nothing back.
    ''' </summary>
    Dim extraYZD As String
    Dim MAXalisVERIS As String
    Dim MINalisVERIS As String
    Dim kackere As String
    Dim butvarmi As String
    Dim cchanvarmi As String
    Dim biladi As String
    Dim kultutar As String
    Dim kulmiktar As String
    Dim toppukul As String
    Dim musadine As String
    Dim gelenkartno As String
    ''' <summary>
    ''' With default connection settings, a SqlConnection allows only one open SqlDataReader at a
    ''' time. A reader kept in this field must therefore be closed before another command runs on
    ''' the same connection.
    ''' </summary>
    Dim cmdRF As SqlCommand
    Dim dreadKS As SqlDataReader
    ''' <summary>
    ''' This starts as False and this Integer as zero for each new form instance, so a reopened form
    ''' never inherits these values from a previous one.
    ''' </summary>
    Dim ozelurunmu As Boolean
    Dim ingCount As Integer
End Class
