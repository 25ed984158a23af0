<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_chfisfat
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_chfisfat))
        Me.im24 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolyeni = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbtbfis = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.cmbdonem2 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnyenile = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlwmesaj = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.lv4 = New System.Windows.Forms.ListView()
        Me.xkimxlikx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchgrp = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxxsnfx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaralikx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbasfatnum = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfattarih = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmugerivesil = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip2.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'im24
        '
        Me.im24.ImageStream = CType(resources.GetObject("im24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.im24.TransparentColor = System.Drawing.Color.Transparent
        Me.im24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.im24.Images.SetKeyName(1, "p7_receipt_export.png")
        Me.im24.Images.SetKeyName(2, "p7_script_text.png")
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3, Me.ToolStripSeparator3, Me.toolyeni, Me.ToolStripSeparator4, Me.tbtbfis, Me.ToolStripLabel1, Me.cmbdonem2, Me.ToolStripSeparator2, Me.btnyenile, Me.ToolStripSeparator5, Me.tlwmesaj, Me.ToolStripSeparator1})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 502)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(876, 31)
        Me.ToolStrip2.TabIndex = 18
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(68, 28)
        Me.ToolStripButton3.Text = "Kapat "
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'toolyeni
        '
        Me.toolyeni.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.toolyeni.Image = CType(resources.GetObject("toolyeni.Image"), System.Drawing.Image)
        Me.toolyeni.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolyeni.Name = "toolyeni"
        Me.toolyeni.Size = New System.Drawing.Size(143, 28)
        Me.toolyeni.Text = "Yeni Fişlerden Fatura"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 31)
        '
        'tbtbfis
        '
        Me.tbtbfis.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tbtbfis.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtbfis.Name = "tbtbfis"
        Me.tbtbfis.Size = New System.Drawing.Size(121, 28)
        Me.tbtbfis.Text = "Fiş Kontrolü (Detaylı)"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(52, 28)
        Me.ToolStripLabel1.Text = "Dönem :"
        '
        'cmbdonem2
        '
        Me.cmbdonem2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbdonem2.Name = "cmbdonem2"
        Me.cmbdonem2.Size = New System.Drawing.Size(121, 31)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'btnyenile
        '
        Me.btnyenile.Image = CType(resources.GetObject("btnyenile.Image"), System.Drawing.Image)
        Me.btnyenile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnyenile.Name = "btnyenile"
        Me.btnyenile.Size = New System.Drawing.Size(69, 28)
        Me.btnyenile.Text = "Göster"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'tlwmesaj
        '
        Me.tlwmesaj.Name = "tlwmesaj"
        Me.tlwmesaj.Size = New System.Drawing.Size(123, 28)
        Me.tlwmesaj.Text = "0 Uygulama Listelendi"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'lv4
        '
        Me.lv4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkimxlikx, Me.xchgrp, Me.xxxsnfx, Me.xaralikx, Me.xbasfatnum, Me.xfattarih})
        Me.lv4.ContextMenuStrip = Me.ContextMenuStrip2
        Me.lv4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv4.FullRowSelect = True
        Me.lv4.GridLines = True
        Me.lv4.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lv4.HideSelection = False
        Me.lv4.Location = New System.Drawing.Point(0, 0)
        Me.lv4.Name = "lv4"
        Me.lv4.Size = New System.Drawing.Size(876, 502)
        Me.lv4.SmallImageList = Me.im24
        Me.lv4.TabIndex = 23
        Me.lv4.UseCompatibleStateImageBehavior = False
        Me.lv4.View = System.Windows.Forms.View.Details
        '
        'xkimxlikx
        '
        Me.xkimxlikx.Text = "Kimlik"
        Me.xkimxlikx.Width = 130
        '
        'xchgrp
        '
        Me.xchgrp.Text = "C/H Grup"
        Me.xchgrp.Width = 120
        '
        'xxxsnfx
        '
        Me.xxxsnfx.Text = "C/H Sınıf"
        Me.xxxsnfx.Width = 120
        '
        'xaralikx
        '
        Me.xaralikx.Text = "Fiş Tarih Aralığı"
        Me.xaralikx.Width = 200
        '
        'xbasfatnum
        '
        Me.xbasfatnum.Text = "Ft.Baş.No"
        Me.xbasfatnum.Width = 90
        '
        'xfattarih
        '
        Me.xfattarih.Text = "Fatura Tarihi"
        Me.xfattarih.Width = 120
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmugerivesil})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(206, 26)
        '
        'cmugerivesil
        '
        Me.cmugerivesil.Image = CType(resources.GetObject("cmugerivesil.Image"), System.Drawing.Image)
        Me.cmugerivesil.Name = "cmugerivesil"
        Me.cmugerivesil.Size = New System.Drawing.Size(205, 22)
        Me.cmugerivesil.Text = "Uygulamayı Geri Al ve Sil"
        '
        'frm_chfisfat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(876, 533)
        Me.Controls.Add(Me.lv4)
        Me.Controls.Add(Me.ToolStrip2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_chfisfat"
        Me.Text = "Fişlerden Fatura Uygulamaları"
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents im24 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolyeni As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbtbfis As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmbdonem2 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlwmesaj As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnyenile As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lv4 As System.Windows.Forms.ListView
    Friend WithEvents xkimxlikx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchgrp As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxxsnfx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaralikx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbasfatnum As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfattarih As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmugerivesil As System.Windows.Forms.ToolStripMenuItem
End Class
