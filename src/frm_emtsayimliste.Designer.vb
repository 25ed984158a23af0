<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_emtsayimliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_emtsayimliste))
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.tstrip = New System.Windows.Forms.ToolStrip()
        Me.btnkapat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnyeni = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btndetay = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlli_mesaj = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblilk = New System.Windows.Forms.ToolStripLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panelsol = New System.Windows.Forms.Panel()
        Me.tv1 = New System.Windows.Forms.TreeView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbllivarsa = New System.Windows.Forms.Label()
        Me.lvtoplam = New System.Windows.Forms.ListView()
        Me.xxaciklama = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxtoplsm = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xsymnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtrhx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaciklamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xackmikx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xacktutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdrmx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xackfzturzx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdepox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextAKL = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmyenisayim = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmkartdetay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmsecsill = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmexcell = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmyazdir = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmsaysablon = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmsaybilgi = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrip.SuspendLayout()
        Me.Panelsol.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ContextAKL.SuspendLayout()
        Me.SuspendLayout()
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "lock.png")
        Me.img24.Images.SetKeyName(2, "ui-color-picker.png")
        Me.img24.Images.SetKeyName(3, "ui-toolbar.png")
        Me.img24.Images.SetKeyName(4, "ui-accordion.png")
        '
        'img16
        '
        Me.img16.ImageStream = CType(resources.GetObject("img16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img16.TransparentColor = System.Drawing.Color.Transparent
        Me.img16.Images.SetKeyName(0, "_bullet_arrow_down.png")
        Me.img16.Images.SetKeyName(1, "_bullet_arrow_up.png")
        Me.img16.Images.SetKeyName(2, "_bullet_blue.png")
        Me.img16.Images.SetKeyName(3, "ui_layered_pane.png")
        Me.img16.Images.SetKeyName(4, "ui-button.png")
        Me.img16.Images.SetKeyName(5, "ui-button-navigation.png")
        Me.img16.Images.SetKeyName(6, "ui-buttons.png")
        Me.img16.Images.SetKeyName(7, "ui-button-toggle.png")
        Me.img16.Images.SetKeyName(8, "navigation-000-button-white.png")
        '
        'tstrip
        '
        Me.tstrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tstrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnkapat, Me.ToolStripSeparator1, Me.btnyeni, Me.ToolStripSeparator2, Me.btndetay, Me.ToolStripSeparator3, Me.tlli_mesaj, Me.ToolStripSeparator4, Me.ToolStripSeparator5, Me.lblilk})
        Me.tstrip.Location = New System.Drawing.Point(0, 583)
        Me.tstrip.Name = "tstrip"
        Me.tstrip.Size = New System.Drawing.Size(1120, 31)
        Me.tstrip.TabIndex = 2
        Me.tstrip.Text = "ToolStrip1"
        '
        'btnkapat
        '
        Me.btnkapat.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(65, 28)
        Me.btnkapat.Text = "Kapa&t"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'btnyeni
        '
        Me.btnyeni.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(92, 28)
        Me.btnyeni.Text = "&Yeni Sayım"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'btndetay
        '
        Me.btndetay.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btndetay.Image = CType(resources.GetObject("btndetay.Image"), System.Drawing.Image)
        Me.btndetay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btndetay.Name = "btndetay"
        Me.btndetay.Size = New System.Drawing.Size(103, 28)
        Me.btndetay.Text = "Sayım &Detayı"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'tlli_mesaj
        '
        Me.tlli_mesaj.Name = "tlli_mesaj"
        Me.tlli_mesaj.Size = New System.Drawing.Size(98, 28)
        Me.tlli_mesaj.Text = "0 Kayıt Listelendi."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'lblilk
        '
        Me.lblilk.Name = "lblilk"
        Me.lblilk.Size = New System.Drawing.Size(13, 28)
        Me.lblilk.Text = "0"
        Me.lblilk.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 579)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1120, 4)
        Me.Panel4.TabIndex = 18
        '
        'Panelsol
        '
        Me.Panelsol.Controls.Add(Me.tv1)
        Me.Panelsol.Controls.Add(Me.Panel2)
        Me.Panelsol.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panelsol.Location = New System.Drawing.Point(0, 0)
        Me.Panelsol.Name = "Panelsol"
        Me.Panelsol.Size = New System.Drawing.Size(220, 579)
        Me.Panelsol.TabIndex = 19
        '
        'tv1
        '
        Me.tv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tv1.FullRowSelect = True
        Me.tv1.HideSelection = False
        Me.tv1.ImageIndex = 0
        Me.tv1.ImageList = Me.img16
        Me.tv1.Location = New System.Drawing.Point(0, 0)
        Me.tv1.Name = "tv1"
        Me.tv1.SelectedImageIndex = 8
        Me.tv1.Size = New System.Drawing.Size(220, 394)
        Me.tv1.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lbllivarsa)
        Me.Panel2.Controls.Add(Me.lvtoplam)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 394)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(220, 185)
        Me.Panel2.TabIndex = 4
        '
        'lbllivarsa
        '
        Me.lbllivarsa.AutoSize = True
        Me.lbllivarsa.Location = New System.Drawing.Point(142, 58)
        Me.lbllivarsa.Name = "lbllivarsa"
        Me.lbllivarsa.Size = New System.Drawing.Size(13, 13)
        Me.lbllivarsa.TabIndex = 39
        Me.lbllivarsa.Text = "0"
        Me.lbllivarsa.Visible = False
        '
        'lvtoplam
        '
        Me.lvtoplam.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxaciklama, Me.xxtoplsm})
        Me.lvtoplam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvtoplam.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvtoplam.FullRowSelect = True
        Me.lvtoplam.GridLines = True
        Me.lvtoplam.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvtoplam.Location = New System.Drawing.Point(0, 19)
        Me.lvtoplam.Name = "lvtoplam"
        Me.lvtoplam.Size = New System.Drawing.Size(220, 166)
        Me.lvtoplam.TabIndex = 38
        Me.lvtoplam.UseCompatibleStateImageBehavior = False
        Me.lvtoplam.View = System.Windows.Forms.View.Details
        '
        'xxaciklama
        '
        Me.xxaciklama.Width = 106
        '
        'xxtoplsm
        '
        Me.xxtoplsm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xxtoplsm.Width = 92
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(220, 19)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Liste Toplamları"
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xsymnox, Me.xtrhx, Me.xaciklamax, Me.xackmikx, Me.xacktutarx, Me.xdrmx, Me.xackfzturzx, Me.xdepox})
        Me.lv1.ContextMenuStrip = Me.ContextAKL
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(220, 0)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(900, 579)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 20
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xsymnox
        '
        Me.xsymnox.Text = "Sayım No"
        Me.xsymnox.Width = 136
        '
        'xtrhx
        '
        Me.xtrhx.Text = "Tarih"
        Me.xtrhx.Width = 120
        '
        'xaciklamax
        '
        Me.xaciklamax.Text = "Açıklama"
        Me.xaciklamax.Width = 200
        '
        'xackmikx
        '
        Me.xackmikx.Text = "Açık Miktar"
        Me.xackmikx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xackmikx.Width = 90
        '
        'xacktutarx
        '
        Me.xacktutarx.Text = "Açık Tutarı"
        Me.xacktutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xacktutarx.Width = 100
        '
        'xdrmx
        '
        Me.xdrmx.Text = "Durum"
        Me.xdrmx.Width = 86
        '
        'xackfzturzx
        '
        Me.xackfzturzx.Text = "A/F Türü"
        Me.xackfzturzx.Width = 80
        '
        'xdepox
        '
        Me.xdepox.Text = "Depo"
        Me.xdepox.Width = 56
        '
        'ContextAKL
        '
        Me.ContextAKL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyenisayim, Me.cmmkartdetay, Me.ToolStripMenuItem1, Me.cmsecsill, Me.ToolStripSeparator8, Me.cmmliste, Me.cmmyazdir})
        Me.ContextAKL.Name = "ContextAKL"
        Me.ContextAKL.Size = New System.Drawing.Size(155, 126)
        '
        'cmmyenisayim
        '
        Me.cmmyenisayim.Image = CType(resources.GetObject("cmmyenisayim.Image"), System.Drawing.Image)
        Me.cmmyenisayim.Name = "cmmyenisayim"
        Me.cmmyenisayim.Size = New System.Drawing.Size(154, 22)
        Me.cmmyenisayim.Text = "Yeni Sayım"
        '
        'cmmkartdetay
        '
        Me.cmmkartdetay.Name = "cmmkartdetay"
        Me.cmmkartdetay.Size = New System.Drawing.Size(154, 22)
        Me.cmmkartdetay.Text = "Sayım Detayı"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(151, 6)
        '
        'cmsecsill
        '
        Me.cmsecsill.Image = CType(resources.GetObject("cmsecsill.Image"), System.Drawing.Image)
        Me.cmsecsill.Name = "cmsecsill"
        Me.cmsecsill.Size = New System.Drawing.Size(154, 22)
        Me.cmsecsill.Text = "Seçili Sayımı Sil"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(151, 6)
        '
        'cmmliste
        '
        Me.cmmliste.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmexcell})
        Me.cmmliste.Name = "cmmliste"
        Me.cmmliste.Size = New System.Drawing.Size(154, 22)
        Me.cmmliste.Text = "Liste"
        '
        'cmmexcell
        '
        Me.cmmexcell.Image = CType(resources.GetObject("cmmexcell.Image"), System.Drawing.Image)
        Me.cmmexcell.Name = "cmmexcell"
        Me.cmmexcell.Size = New System.Drawing.Size(154, 22)
        Me.cmmexcell.Text = "Excell'e Gönder"
        '
        'cmmyazdir
        '
        Me.cmmyazdir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmsaysablon, Me.cmmsaybilgi})
        Me.cmmyazdir.Image = CType(resources.GetObject("cmmyazdir.Image"), System.Drawing.Image)
        Me.cmmyazdir.Name = "cmmyazdir"
        Me.cmmyazdir.Size = New System.Drawing.Size(154, 22)
        Me.cmmyazdir.Text = "Yazdır"
        '
        'cmmsaysablon
        '
        Me.cmmsaysablon.Name = "cmmsaysablon"
        Me.cmmsaysablon.Size = New System.Drawing.Size(152, 22)
        Me.cmmsaysablon.Text = "Sayım Şablonu"
        '
        'cmmsaybilgi
        '
        Me.cmmsaybilgi.Name = "cmmsaybilgi"
        Me.cmmsaybilgi.Size = New System.Drawing.Size(152, 22)
        Me.cmmsaybilgi.Text = "Sayım Bilgisi"
        '
        'frm_emtsayimliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1120, 614)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.Panelsol)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.tstrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_emtsayimliste"
        Me.Text = "Sayımlar Listesi"
        Me.tstrip.ResumeLayout(False)
        Me.tstrip.PerformLayout()
        Me.Panelsol.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ContextAKL.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents img16 As System.Windows.Forms.ImageList
    Friend WithEvents tstrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnkapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnyeni As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btndetay As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlli_mesaj As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblilk As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panelsol As System.Windows.Forms.Panel
    Friend WithEvents tv1 As System.Windows.Forms.TreeView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbllivarsa As System.Windows.Forms.Label
    Friend WithEvents lvtoplam As System.Windows.Forms.ListView
    Friend WithEvents xxaciklama As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxtoplsm As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xsymnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtrhx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaciklamax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xackmikx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xacktutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdrmx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xackfzturzx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdepox As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextAKL As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmyenisayim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmkartdetay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmliste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmexcell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsecsill As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmyazdir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmsaysablon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmsaybilgi As System.Windows.Forms.ToolStripMenuItem
End Class
