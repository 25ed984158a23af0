' Declares the designer-managed controls of a Windows Forms form (a list view with two column
' headers, labels, two context menus with items and separators, and a button) plus form-level
' working fields, all of them String except one Decimal counter.
Imports System.Data.SqlServerCe
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_fatal_emt
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in any part of this partial class attach to these controls' events
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents lvilk As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblekirsno As System.Windows.Forms.Label
    Friend WithEvents lblirsozelkod As System.Windows.Forms.Label
    Friend WithEvents Contextsatir As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmlikaldir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsecsatduzenle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblirno As System.Windows.Forms.Label
    Friend WithEvents Contextalt As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cma_isk As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cma_yuv As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnxc1 As System.Windows.Forms.Button

    ''' <summary>
    ''' Class-level Dim fields are Private to the form and shared by all of its methods; each String
    ''' starts as Nothing until assigned.
    ''' </summary>
    Dim chbakiye As String
    Dim stgelenalfiyat As String
    Dim satirisklitutar As String
    Dim satiraratutar As String
    Dim satirkdvtutar As String
    Dim satirotvtutar As String
    Dim satiralfiadet As String
    Dim topara As String
    Dim topiskontolu As String
    Dim topgenel As String
    Dim topiskonto As String
    Dim satiraladet As String
    Dim topmasraf As String
    Dim topkdv As String
    Dim topotv As String
    Dim topara2 As String
    Dim yeniaciklama As String
    Dim lmas_kdv As String
    Dim mamastoplam As String
    Dim makdvtoplam As String
    Dim yenimasraftutar As String
    Dim normaltop As String
    Dim satirnormaltop As String
    Dim sonindoran As String
    Dim isfisecimek As String
    Dim yuvtutar As String
    ''' <summary>
    ''' Unlike the fields above, this one is numeric, and it starts at zero.
    ''' </summary>
    Dim ingCount As Decimal
End Class
