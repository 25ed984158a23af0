' Partial designer-marked form class declaring labels, a column header and context-menu items as
' WithEvents controls, plus form-level working fields that the rest of the class shares.
Imports System.Data.SqlServerCe
Imports C1.Win.C1Preview


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_fatal_akr
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other parts of this partial class attach handlers to these controls with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblilkchkod As System.Windows.Forms.Label
    Friend WithEvents lblekirsno As System.Windows.Forms.Label
    Friend WithEvents Contextsatir As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmlikaldir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsecsatduzenle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblirno As System.Windows.Forms.Label
    Friend WithEvents lblirsozelkod As System.Windows.Forms.Label

    ''' <summary>
    ''' One As String at the end of a Dim list types every name in that list as String, so these
    ''' totals need conversion before any arithmetic.
    ''' </summary>
    Dim chbakiye, stgelenalfiyat, satiraratutar, satirisklitutar, satirkdvtutar, satirotvtutar, satirasillitre, satiralfilitre As String
    Dim topara, topkdv, topotv, topara2, topiskonto, topiskontolu, topmasraf, topgenel, yeniaciklama, yenimasraftutar As String
    Dim mamastoplam, makdvtoplam, lmas_kdv, yuvtutar, normaltop, satirnormaltop, sonindoran As String
    Dim isfisecimek, aravadegun, sonvade, aravadeay As String
    Dim ingCount As Decimal
    ''' <summary>
    ''' Until assigned, this holds Date's default, midnight of 1 January 0001.
    ''' </summary>
    Dim biraysonrasi As Date

End Class
