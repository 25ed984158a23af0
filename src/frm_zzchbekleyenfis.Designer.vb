<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_zzchbekleyenfis
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tstrip = New System.Windows.Forms.ToolStrip()
        Me.btnkapat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmbgrup = New System.Windows.Forms.ToolStripComboBox()
        Me.btnyenile = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlli_mesaj = New System.Windows.Forms.ToolStripLabel()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtarihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbelgenox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xplakax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaciklamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvadex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xborcx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xodenenx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkalanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvtoplam = New System.Windows.Forms.ListView()
        Me.xxaciklama = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxtoplam = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tstrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstrip
        '
        Me.tstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnkapat, Me.ToolStripSeparator1, Me.cmbgrup, Me.btnyenile, Me.ToolStripSeparator2, Me.tlli_mesaj})
        Me.tstrip.Location = New System.Drawing.Point(0, 0)
        Me.tstrip.Name = "tstrip"
        Me.tstrip.Size = New System.Drawing.Size(984, 25)
        Me.tstrip.TabIndex = 0
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Text = "Kapat"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.cmbgrup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgrup.Name = "cmbgrup"
        Me.cmbgrup.Size = New System.Drawing.Size(160, 25)
        Me.btnyenile.Name = "btnyenile"
        Me.btnyenile.Text = "Listele"
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.tlli_mesaj.Name = "tlli_mesaj"
        Me.tlli_mesaj.Text = "..."
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xchkodx, Me.xchadx, Me.xtarihx, Me.xbelgenox, Me.xplakax, Me.xaciklamax, Me.xvadex, Me.xborcx, Me.xodenenx, Me.xkalanx})
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(0, 25)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(984, 436)
        Me.lv1.TabIndex = 1
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        Me.xchkodx.Text = "C/H Kodu"
        Me.xchkodx.Width = 80
        Me.xchadx.Text = "C/H Adı"
        Me.xchadx.Width = 180
        Me.xtarihx.Text = "Tarih"
        Me.xtarihx.Width = 110
        Me.xbelgenox.Text = "Belge No"
        Me.xbelgenox.Width = 80
        Me.xplakax.Text = "Plaka"
        Me.xplakax.Width = 80
        Me.xaciklamax.Text = "Açıklama"
        Me.xaciklamax.Width = 150
        Me.xvadex.Text = "Vade"
        Me.xvadex.Width = 80
        Me.xborcx.Text = "Borç"
        Me.xborcx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xborcx.Width = 80
        Me.xodenenx.Text = "Ödenen"
        Me.xodenenx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xodenenx.Width = 80
        Me.xkalanx.Text = "Kalan"
        Me.xkalanx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xkalanx.Width = 80
        '
        'lvtoplam
        '
        Me.lvtoplam.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxaciklama, Me.xxtoplam})
        Me.lvtoplam.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lvtoplam.Location = New System.Drawing.Point(0, 461)
        Me.lvtoplam.Name = "lvtoplam"
        Me.lvtoplam.Size = New System.Drawing.Size(984, 100)
        Me.lvtoplam.TabIndex = 2
        Me.lvtoplam.UseCompatibleStateImageBehavior = False
        Me.lvtoplam.View = System.Windows.Forms.View.Details
        Me.xxaciklama.Text = "Açıklama"
        Me.xxaciklama.Width = 160
        Me.xxtoplam.Text = "Toplam"
        Me.xxtoplam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xxtoplam.Width = 140
        '
        'frm_zzchbekleyenfis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.lvtoplam)
        Me.Controls.Add(Me.tstrip)
        Me.Name = "frm_zzchbekleyenfis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ödenmemiş Borç Fişleri"
        Me.tstrip.ResumeLayout(False)
        Me.tstrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tstrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnkapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmbgrup As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents btnyenile As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlli_mesaj As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtarihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbelgenox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xplakax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaciklamax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvadex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xborcx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xodenenx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkalanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvtoplam As System.Windows.Forms.ListView
    Friend WithEvents xxaciklama As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxtoplam As System.Windows.Forms.ColumnHeader
End Class
