<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_vprohavuz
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_vprohavuz))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.prbar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_sil = New System.Windows.Forms.ToolStripMenuItem()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkartnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnyenile2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbtur = New System.Windows.Forms.ComboBox()
        Me.dt2 = New System.Windows.Forms.DateTimePicker()
        Me.dt1 = New System.Windows.Forms.DateTimePicker()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.xy_kullanicix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtarihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.x_belgenx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkullanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkazanilanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xislemturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xurunx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xurmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xubrfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xurtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xplakax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xterminalxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.prbar, Me.ToolStripStatusLabel2, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 544)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1008, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'prbar
        '
        Me.prbar.Name = "prbar"
        Me.prbar.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(85, 17)
        Me.tl_mesaj.Text = "0 Fiş Listelendi"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip1.TabIndex = 34
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'cmkaismenu
        '
        Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_sil})
        Me.cmkaismenu.Name = "cmkaismenu"
        Me.cmkaismenu.Size = New System.Drawing.Size(60, 20)
        Me.cmkaismenu.Text = "İşlemler"
        '
        'cmm_sil
        '
        Me.cmm_sil.Enabled = False
        Me.cmm_sil.Image = CType(resources.GetObject("cmm_sil.Image"), System.Drawing.Image)
        Me.cmm_sil.Name = "cmm_sil"
        Me.cmm_sil.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.cmm_sil.Size = New System.Drawing.Size(155, 22)
        Me.cmm_sil.Text = "Seçili Fişi Sil"
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xtarihx, Me.xchkodx, Me.xkartnox, Me.xy_kullanicix, Me.x_belgenx, Me.xkullanx, Me.xkazanilanx, Me.xislemturx, Me.xurunx, Me.xurmiktarx, Me.xubrfiyatx, Me.xurtutarx, Me.xplakax, Me.xterminalxx})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 24)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(995, 478)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 35
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xchkodx
        '
        Me.xchkodx.Text = "C/H Kod"
        Me.xchkodx.Width = 100
        '
        'xkartnox
        '
        Me.xkartnox.Text = "Kart No"
        Me.xkartnox.Width = 100
        '
        'btnyenile2
        '
        Me.btnyenile2.Image = CType(resources.GetObject("btnyenile2.Image"), System.Drawing.Image)
        Me.btnyenile2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyenile2.Location = New System.Drawing.Point(410, 508)
        Me.btnyenile2.Name = "btnyenile2"
        Me.btnyenile2.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnyenile2.Size = New System.Drawing.Size(109, 30)
        Me.btnyenile2.TabIndex = 40
        Me.btnyenile2.Text = "Listeyi Yenile"
        Me.btnyenile2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyenile2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbtur)
        Me.GroupBox1.Controls.Add(Me.dt2)
        Me.GroupBox1.Controls.Add(Me.dt1)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 502)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(396, 39)
        Me.GroupBox1.TabIndex = 39
        Me.GroupBox1.TabStop = False
        '
        'cmbtur
        '
        Me.cmbtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbtur.FormattingEnabled = True
        Me.cmbtur.Location = New System.Drawing.Point(188, 11)
        Me.cmbtur.Name = "cmbtur"
        Me.cmbtur.Size = New System.Drawing.Size(198, 22)
        Me.cmbtur.TabIndex = 10
        '
        'dt2
        '
        Me.dt2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt2.Location = New System.Drawing.Point(96, 11)
        Me.dt2.Name = "dt2"
        Me.dt2.Size = New System.Drawing.Size(86, 23)
        Me.dt2.TabIndex = 9
        '
        'dt1
        '
        Me.dt1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt1.Location = New System.Drawing.Point(6, 11)
        Me.dt1.Name = "dt1"
        Me.dt1.Size = New System.Drawing.Size(86, 23)
        Me.dt1.TabIndex = 8
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(926, 508)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 30)
        Me.btnkapat.TabIndex = 38
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'xy_kullanicix
        '
        Me.xy_kullanicix.Text = "Kullanıcı"
        Me.xy_kullanicix.Width = 200
        '
        'xtarihx
        '
        Me.xtarihx.Text = "Tarih"
        Me.xtarihx.Width = 134
        '
        'x_belgenx
        '
        Me.x_belgenx.Text = "Belge No"
        Me.x_belgenx.Width = 90
        '
        'xkullanx
        '
        Me.xkullanx.Text = "Kullanılan"
        Me.xkullanx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xkullanx.Width = 70
        '
        'xkazanilanx
        '
        Me.xkazanilanx.Text = "Kazanılan"
        Me.xkazanilanx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xkazanilanx.Width = 70
        '
        'xislemturx
        '
        Me.xislemturx.Text = "İşlem"
        Me.xislemturx.Width = 100
        '
        'xurunx
        '
        Me.xurunx.Text = "Ürün"
        Me.xurunx.Width = 100
        '
        'xurmiktarx
        '
        Me.xurmiktarx.Text = "Ü. Miktar"
        Me.xurmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xurmiktarx.Width = 0
        '
        'xubrfiyatx
        '
        Me.xubrfiyatx.Text = "Brm.Fiyat"
        Me.xubrfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xubrfiyatx.Width = 0
        '
        'xurtutarx
        '
        Me.xurtutarx.Text = "Tutar"
        Me.xurtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xurtutarx.Width = 80
        '
        'xplakax
        '
        Me.xplakax.Text = "Plaka"
        Me.xplakax.Width = 110
        '
        'xterminalxx
        '
        Me.xterminalxx.Text = "Terminal"
        Me.xterminalxx.Width = 120
        '
        'frm_vprohavuz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 566)
        Me.Controls.Add(Me.btnyenile2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_vprohavuz"
        Me.Text = "VPRO İşlem Havuzu"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents prbar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cmkaismenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_sil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkartnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnyenile2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbtur As System.Windows.Forms.ComboBox
    Friend WithEvents dt2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents xy_kullanicix As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtarihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents x_belgenx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkullanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkazanilanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xislemturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xurunx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xurmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xubrfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xurtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xplakax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xterminalxx As System.Windows.Forms.ColumnHeader
End Class
