<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_kampanLst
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_kampanLst))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tl_kapat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tl_yeni = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripLabel()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xxidxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xprmnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkmpadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxpuanlamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxbaslangix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxbitisx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaktifx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextTan = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmyen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmduzelt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1.SuspendLayout()
        Me.ContextTan.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_kapat, Me.ToolStripSeparator1, Me.tl_yeni, Me.ToolStripSeparator2, Me.tl_mesaj})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 452)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(825, 31)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tl_kapat
        '
        Me.tl_kapat.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tl_kapat.Image = CType(resources.GetObject("tl_kapat.Image"), System.Drawing.Image)
        Me.tl_kapat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tl_kapat.Name = "tl_kapat"
        Me.tl_kapat.Size = New System.Drawing.Size(65, 28)
        Me.tl_kapat.Text = "Kapat"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'tl_yeni
        '
        Me.tl_yeni.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tl_yeni.Image = CType(resources.GetObject("tl_yeni.Image"), System.Drawing.Image)
        Me.tl_yeni.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tl_yeni.Name = "tl_yeni"
        Me.tl_yeni.Size = New System.Drawing.Size(60, 28)
        Me.tl_yeni.Text = "Yeni "
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(170, 28)
        Me.tl_mesaj.Text = "0 Kampanya Tanımı Listelendi.."
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxidxx, Me.xprmnox, Me.xkmpadx, Me.xxpuanlamax, Me.xxbaslangix, Me.xxbitisx, Me.xaktifx})
        Me.lv1.ContextMenuStrip = Me.ContextTan
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(0, 0)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(825, 452)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 1
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xxidxx
        '
        Me.xxidxx.Tag = "String"
        Me.xxidxx.Text = "..."
        Me.xxidxx.Width = 28
        '
        'xprmnox
        '
        Me.xprmnox.Tag = "String"
        Me.xprmnox.Text = "No"
        '
        'xkmpadx
        '
        Me.xkmpadx.Tag = "String"
        Me.xkmpadx.Text = "Kampanya Tanımı"
        Me.xkmpadx.Width = 250
        '
        'xxpuanlamax
        '
        Me.xxpuanlamax.Tag = "String"
        Me.xxpuanlamax.Text = "Puanlama"
        Me.xxpuanlamax.Width = 200
        '
        'xxbaslangix
        '
        Me.xxbaslangix.Tag = "date"
        Me.xxbaslangix.Text = "Başlangıç"
        Me.xxbaslangix.Width = 100
        '
        'xxbitisx
        '
        Me.xxbitisx.Tag = "date"
        Me.xxbitisx.Text = "Bitiş"
        Me.xxbitisx.Width = 100
        '
        'xaktifx
        '
        Me.xaktifx.Tag = "String"
        Me.xaktifx.Text = "A/P"
        Me.xaktifx.Width = 50
        '
        'ContextTan
        '
        Me.ContextTan.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyen, Me.cmmduzelt, Me.ToolStripMenuItem1, Me.cmmsil})
        Me.ContextTan.Name = "ContextTan"
        Me.ContextTan.Size = New System.Drawing.Size(127, 76)
        '
        'cmmyen
        '
        Me.cmmyen.Image = CType(resources.GetObject("cmmyen.Image"), System.Drawing.Image)
        Me.cmmyen.Name = "cmmyen"
        Me.cmmyen.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmmyen.Size = New System.Drawing.Size(126, 22)
        Me.cmmyen.Text = "Yeni"
        '
        'cmmduzelt
        '
        Me.cmmduzelt.Name = "cmmduzelt"
        Me.cmmduzelt.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.cmmduzelt.Size = New System.Drawing.Size(126, 22)
        Me.cmmduzelt.Text = "Düzelt"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(123, 6)
        '
        'cmmsil
        '
        Me.cmmsil.Image = CType(resources.GetObject("cmmsil.Image"), System.Drawing.Image)
        Me.cmmsil.Name = "cmmsil"
        Me.cmmsil.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.cmmsil.Size = New System.Drawing.Size(126, 22)
        Me.cmmsil.Text = "Sil"
        '
        'frm_kampanLst
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(825, 483)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_kampanLst"
        Me.Text = "VPRO Kampanyaları"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ContextTan.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tl_kapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tl_yeni As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xxidxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprmnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkmpadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxpuanlamax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxbaslangix As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxbitisx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaktifx As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextTan As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmyen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmduzelt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
End Class
