' Declares the designer-generated part of a Windows Forms form, with list column headers, a button
' and a context menu, plus private string, integer and SQL fields that the other parts of the
' partial class can share between methods.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_povardislem
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets code in the same assembly reach these controls and lets methods
    ''' handle their events through Handles clauses.
    ''' </summary>
    Friend WithEvents v_stkkod3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents v_mik3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents v_fiyat3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' The menu item below shows in this menu only once code adds it to the menu's Items
    ''' collection.
    ''' </summary>
    Friend WithEvents ContextPRSDEG As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmsorperdeg As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' At class level Dim declares a Private field, the same as the Private declarations below.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' Each string field holds Nothing until it is assigned.
    ''' </summary>
    Private b2sql As String
    Private afperkod As String
    Private artmiazmi As String
    Private bnodgr As String
    Private guncelalfyt As String
    Private sayachrkmiktar As String
    Private gelen_islemtur As String
    Private gelen_kod As String
    Private gelen_hspkod As String
    Private gelenfis_id As String
    Private gelen_isktutar As String
    Private kisibasiackfzla As String
    Private deger_esat As String
    Private deger_prsavans As String
    Private deger_kkttahsil As String
    Private deger_kktgunson As String
    Private deger_pteslimat As String
    Private deger_gelir As String
    Private deger_gider As String
    Private deger_chvrs As String
    Private deger_prsvrs As String
    Private togirisler As String
    Private tocikislar As String
    Private aaftip As String
    Private aakasa As String
    Private deger_chtah As String
    Private deger_chodeme As String
    Private aakart As String
    ''' <summary>
    ''' Starts at zero.
    ''' </summary>
    Private nacik As Integer
    Private cmd2a As System.Data.SqlClient.SqlCommand
    ''' <summary>
    ''' An open SqlDataReader keeps its connection busy until it is closed.
    ''' </summary>
    Private dread2a As System.Data.SqlClient.SqlDataReader
End Class
