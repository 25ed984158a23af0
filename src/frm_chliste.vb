' Declares the controls and shared fields of a Windows Forms window, as designer-generated
' partial-class code. List-view column headers, two labels and three menu items are exposed as
' Friend WithEvents fields, and plain fields hold state that the class's methods can share,
' including a SQL command and reader.
Imports System.Data.SqlClient
Imports System.IO.StreamReader

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_chliste
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for the form's non-visual components, as in the standard designer pattern.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these headers through Handles clauses, and Friend makes
    ''' them reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xguncelalx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xguncelsatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xiskontox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsatirturu As System.Windows.Forms.ColumnHeader
    Friend WithEvents xisklifiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxyvrdnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xysbidx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xodetutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xodemiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkalantutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkalanmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents LBLALTUT As System.Windows.Forms.Label
    Friend WithEvents lblgekod As System.Windows.Forms.Label
    Friend WithEvents cmmyazdir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StandartListeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmsonodmee As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Class-level fields keep their values between method calls; numeric fields start at zero
    ''' until assigned.
    ''' </summary>
    Dim jsira, gusay, issay, v, nbi As Integer
    Dim cnode As TreeNode
    Dim ingCount, ingC1ount, ingC2ount As Integer
    Dim tarih1, tarihbugun As Date
    Dim sure1 As DateTime
    ''' <summary>
    ''' A reader opened here keeps its connection busy until it is closed.
    ''' </summary>
    Dim cmd4S As SqlCommand
    Dim dread4S As SqlDataReader
    ''' <summary>
    ''' String fields start as Nothing, not empty, until assigned.
    ''' </summary>
    Dim AramaTerimi, ArananNe, filt1, filt2, filgrup, filsinif As String
    Dim a1str, a2str, topchbak, topalabak, topbobak, topcekbak, gelenCHbakiye As String
    Dim strsql2, strsql1, genalalacak, topalacakch, ualacak, a1sql As String
    Dim odemeyuzde As String
    Dim A1DEGER As String
    Dim A2DEGER As String
    Dim yenibelgeid_ As String
    Dim lisborcu As String
    Dim Gelen_odenen As String
    Dim Gelen_kalan As String
    Dim Gelen_belgeid As String
    Dim Gelen_borc As String
    Dim ordstr As String

End Class
