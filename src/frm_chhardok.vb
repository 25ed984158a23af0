' Declares the controls of a Windows Forms window and the state it keeps at form level between
' calls. The controls are labels, a list view with five columns, two date pickers, a combo box,
' two buttons, group boxes and context menu items. The shared state is ten SQL data readers, two
' integer counters, many string fields, one flag and one SQL command, all available to every
' member of the class.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_chhardok
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblistarih As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblisvade As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblisplaka As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblisbf1 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblisst1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblismiktar1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lbliskarsitur As System.Windows.Forms.Label
    Friend WithEvents lblisalacak As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblisborc As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmmislemdetay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The five column headers that follow belong to this list view, and each row's subitems line
    ''' up with the columns by index.
    ''' </summary>
    Friend WithEvents lvidetay As System.Windows.Forms.ListView
    Friend WithEvents xstkkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmmyonetici As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmyonsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblisaciklama As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btntarihdokum As System.Windows.Forms.Button
    Friend WithEvents dt2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblilk As System.Windows.Forms.Label
    Friend WithEvents cmmsecislemaktar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Groupitrans As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblkod1 As System.Windows.Forms.Label
    Friend WithEvents cmbkart1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btntrkaydet As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button

    ''' <summary>
    ''' These readers are fields rather than locals, so each stays open across calls until it is
    ''' closed. With SqlClient, one connection can serve only one open reader at a time unless
    ''' multiple active result sets are enabled.
    ''' </summary>
    Dim ReadCL1 As SqlDataReader
    Dim ReadCL2 As SqlDataReader
    Dim ReadCR3 As SqlDataReader
    Dim ReadCR4 As SqlDataReader
    Dim ReadCR6 As SqlDataReader
    Dim ReadCR7 As SqlDataReader
    Dim ReadCR8 As SqlDataReader
    Dim ReadCT1 As SqlDataReader
    Dim ReadCT2 As SqlDataReader
    Dim ReadCT3 As SqlDataReader

    ''' <summary>
    ''' Class-level Dim fields are Private, so the integers start at 0 and the strings below start
    ''' as Nothing until assigned.
    ''' </summary>
    Dim ingCount, ingDount As Integer
    Dim alactop, borctop, arabakiye, listeborc, listealacak, secislemturu As String
    Dim stokadi, seckarsikod, gelenstokkod, gelenmiktar, secbelgeid As String
    Dim mysql, oncekialacak, b1sql, b2sql, oncekiborc, liborctop, lialacaktop, gelenlibak, litopbukars As String
    ''' <summary>
    ''' The flag starts False on each new instance of the form.
    ''' </summary>
    Dim detayaeklendi As Boolean
    ''' <summary>
    ''' The command is Nothing until assigned, so it must be created before any of its members are
    ''' used.
    ''' </summary>
    Dim cmdc1S As SqlCommand
End Class
