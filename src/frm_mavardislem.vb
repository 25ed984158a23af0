' Declares the controls and the form-level variables of a Windows Forms form whose event code sits
' in its other partial parts. The controls are a combo box, two date-time pickers, two buttons, a
' tab control with three pages, four list views with their column headers, a progress bar, two
' text boxes and labels. The plain fields below them carry state between that event code, and the
' SqlCommand and SqlDataReader fields let one method open a query that others can reach.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_mavardislem
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers elsewhere in the class attach through Handles clauses, and
    ''' assigning a new control to one of these fields moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbkasa As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents dtkaptarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtsaat As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents TabC1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lvkm As System.Windows.Forms.ListView
    Friend WithEvents xmsgbx As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtbozuk As System.Windows.Forms.TextBox
    Friend WithEvents txtteslim As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblgiderkod As System.Windows.Forms.Label
    Friend WithEvents lblaftur As System.Windows.Forms.Label
    Friend WithEvents prbar As System.Windows.Forms.ProgressBar
    Friend WithEvents lvtah As System.Windows.Forms.ListView
    Friend WithEvents xxislemturxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xodemeturux As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xposhesapnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xggkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xggadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xposkomisyonx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xposvadex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xislemidxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lvsi As System.Windows.Forms.ListView
    Friend WithEvents xgrpx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xguncelals As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsaia As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvvs As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmveriyenile As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Class-level Dim is Private, so these fields are visible only inside this form's partial
    ''' parts; each string starts as Nothing until code assigns it.
    ''' </summary>
    Dim ngirisler As String
    Dim ncikislar As String
    Dim b2sql As String
    ''' <summary>
    ''' One As clause covers every name in the list, so all four are String.
    ''' </summary>
    Dim embelgeno, kappatarih, vrsfisid, vrsfisno As String
    ''' <summary>
    ''' Starts as False until the form's code sets it.
    ''' </summary>
    Dim vkapandi As Boolean
    ''' <summary>
    ''' Both are Integer and start at zero.
    ''' </summary>
    Dim ingCount, ingSount As Integer

    ''' <summary>
    ''' Each of these two fields holds only one reference, so assigning a new command or reader
    ''' replaces the earlier one; a reader should be read to the end and closed before another
    ''' method reassigns these fields.
    ''' </summary>
    Dim cmd2a As SqlCommand
    Dim dread2a As SqlDataReader
End Class
