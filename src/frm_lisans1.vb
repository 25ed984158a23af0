' Holds a Windows Forms dialog's construction, disposal and class-level state: WithEvents
' controls, a Timer, OleDb and SqlClient command and reader fields, and many String fields.
' Because these are fields rather than locals, every method of the class shares them, so a value
' or open reader set by one method stays visible to the next.
Imports System.Data.SqlClient
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_lisans1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Until InitializeComponent runs, the WithEvents control fields below are Nothing, so any code
    ''' touching them must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees the base form's Dispose still runs even if disposing the
        ' component container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; components stays Nothing if no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning a new object to one of
    ''' these fields moves its handlers to that object.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbtel As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtgsm As System.Windows.Forms.TextBox
    Friend WithEvents txtseri As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnbekle As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtaticevap As System.Windows.Forms.TextBox
    Friend WithEvents btndogrula As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents Labelayrac As System.Windows.Forms.Label
    Friend WithEvents lbldiser As System.Windows.Forms.Label
    Friend WithEvents Labeldisk As System.Windows.Forms.Label
    Friend WithEvents Labeldi As System.Windows.Forms.Label
    Friend WithEvents lblfirmaid As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lbsure As System.Windows.Forms.Label
    Friend WithEvents txtatiseri As System.Windows.Forms.TextBox
    Friend WithEvents cmbsun As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblatinetwork As System.Windows.Forms.Label

    ''' <summary>
    ''' These command and reader fields outlive a single call, so a reader left open keeps its
    ''' connection busy; without multiple active result sets, a connection allows only one open
    ''' reader at a time.
    ''' </summary>
    Dim CmdAc1 As OleDbCommand
    Dim CmdAc2 As OleDbCommand
    Dim DreadAC1 As OleDbDataReader
    Dim DreadAC2 As OleDbDataReader
    Dim fir_db, fir_dbuser, fir_dbpass, fir_server, fir_fids As String
    Dim diay1, diay2, diay3, diay4, diay5, diay6 As String
    Dim disk1, disk2, disk3, disk4, disk5, disk6 As String
    Dim dixx1, dixx2, dixx3, dixx4, dixx5, dixx6, fevv1, ceser1, ceser2, ceser3, ceser4, ceser5, ceser6, ceser7 As String
    Dim firid1, firid2, firid3, firid4, firid5, firid6 As String
    Dim fvr, strSql2 As String
    Dim cozulendiskno, afirmaidsag3 As String
    Dim cevv1, cevv2, cevv3, cevv4, cevv5, cevv6, fevv2, fevv3, fevv4, fevv5, fevv6, farid2, farid3, farid4, farid5, farid6 As String
    Dim couser, cofirma As String
    Dim xouser, xofirma As String
    Dim gelenfirmaad As String
    ''' <summary>
    ''' Declared As Object, so member calls on them are late-bound, which compiles only with Option
    ''' Strict Off.
    ''' </summary>
    Dim fileSystemObject, drive As Object
    ''' <summary>
    ''' Starts at 0 when the form is constructed.
    ''' </summary>
    Dim yanlisgiris As Integer

    Dim conati As SqlConnection
    Dim cmd As SqlCommand
    Dim dread As SqlDataReader
End Class
