Partial Class frm_chhardok
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private DBCL1 As New System.Data.SqlClient.SqlConnection
    Private DBCL2 As New System.Data.SqlClient.SqlConnection
    Private DBCR1 As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection
    Private DBCR3 As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection
    Private DBCR4 As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection
    Private DBCR6 As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection
    Private DBCR7 As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection
    Private DBCR8 As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection
    Private DBCT1 As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection
    Private DBCT2 As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection
    Private DBCT3 As New System.Data.SqlClient.SqlConnection
    Private CmdCL1 As New System.Data.SqlClient.SqlCommand
    Private CmdCL2 As New System.Data.SqlClient.SqlCommand
    Private cmdCR1 As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand
    Private cmdCR3 As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand
    Private cmdCR4 As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand
    Private cmdCR6 As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand
    Private cmdCR7 As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand
    Private cmdCR8 As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand
    Private cmdCT1 As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand
    Private cmdCT2 As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand
    Private cmdCT3 As New System.Data.SqlClient.SqlCommand

End Class
