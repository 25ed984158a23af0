Option Strict Off
Option Explicit On

Imports System.Data.SqlServerCe
Imports System.Math
Imports InposExt.Framework
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_chyeni
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmmsecsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnyeninot As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnanal As System.Windows.Forms.Button
    Friend WithEvents txtchnot As System.Windows.Forms.TextBox
    Friend WithEvents lblresimyol As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' A class-level Dim is Private, so these fields are visible only inside this class. They are
    ''' Integer rather than Boolean, and they read 0 until something assigns them, so a reset has to
    ''' set each one back explicitly.
    ''' </summary>
    Dim xsatici, xsms, xwebary, xsahplk, xveresiye As Integer
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. Members of the String class, such as
    ''' Trim or Length, throw NullReferenceException on Nothing, while the VB operators and
    ''' functions like Len treat it as empty. The same applies to the fields declared on the next
    ''' two lines.
    ''' </summary>
    Dim gelenkod, gelengrup, gelensinif As String
    Dim satirkar, satirsat, satiral As String
    Dim avadetur, avadegun, gelenvadeduzeni As String

    ''' <summary>
    ''' These three are kept as String, so any arithmetic on them depends on implicit conversion,
    ''' which Option Strict Off allows. That conversion happens at run time and throws
    ''' InvalidCastException if the text is not a number the current culture can parse.
    ''' </summary>
    Dim glborc, glalacak, sayhrk As String
    ''' <summary>
    ''' It starts at 0. Adding to it without resetting it first carries
    ''' the old total over from the previous record.
    ''' </summary>
    Dim ingCount As Integer

End Class
