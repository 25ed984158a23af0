<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_voskartliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_voskartliste))
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.tstrip = New System.Windows.Forms.ToolStrip()
        Me.btnkapat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnyeni = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnkadetay = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlli_mesaj = New System.Windows.Forms.ToolStripLabel()
        Me.btnbul = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtbul = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmbara = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblilk = New System.Windows.Forms.ToolStripLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panelsol = New System.Windows.Forms.Panel()
        Me.lbllivarsa = New System.Windows.Forms.Label()
        Me.tv1 = New System.Windows.Forms.TreeView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lvtoplam = New System.Windows.Forms.ListView()
        Me.xxaciklama = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxtoplsm = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.krtidxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchadxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xplaka = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkullanicix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xprsadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xprskodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkartnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xislemlimitx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsonkultarihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdurumx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xozelkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkartbakiyex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextAKL = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmyenivos = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmkartdetay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmhardok = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmayarvarsa = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmexcell = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.tstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnkapat, Me.ToolStripSeparator1, Me.btnyeni, Me.ToolStripSeparator2, Me.btnkadetay, Me.ToolStripSeparator3, Me.tlli_mesaj, Me.btnbul, Me.ToolStripSeparator4, Me.txtbul, Me.ToolStripSeparator6, Me.cmbara, Me.ToolStripSeparator5, Me.ToolStripSeparator7, Me.lblilk})
        Me.tstrip.Location = New System.Drawing.Point(0, 656)
        Me.tstrip.Name = "tstrip"
        Me.tstrip.Size = New System.Drawing.Size(1221, 31)
        Me.tstrip.TabIndex = 1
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
        Me.btnyeni.Size = New System.Drawing.Size(57, 28)
        Me.btnyeni.Text = "&Yeni"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'btnkadetay
        '
        Me.btnkadetay.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnkadetay.Image = CType(resources.GetObject("btnkadetay.Image"), System.Drawing.Image)
        Me.btnkadetay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnkadetay.Name = "btnkadetay"
        Me.btnkadetay.Size = New System.Drawing.Size(92, 28)
        Me.btnkadetay.Text = "Kart &Detayı"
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
        'btnbul
        '
        Me.btnbul.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnbul.Image = CType(resources.GetObject("btnbul.Image"), System.Drawing.Image)
        Me.btnbul.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnbul.Name = "btnbul"
        Me.btnbul.Size = New System.Drawing.Size(52, 28)
        Me.btnbul.Text = "&Bul"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 31)
        '
        'txtbul
        '
        Me.txtbul.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.txtbul.AutoSize = False
        Me.txtbul.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtbul.Name = "txtbul"
        Me.txtbul.Size = New System.Drawing.Size(140, 31)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 31)
        '
        'cmbara
        '
        Me.cmbara.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmbara.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbara.Name = "cmbara"
        Me.cmbara.Size = New System.Drawing.Size(121, 31)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 31)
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
        Me.Panel4.Location = New System.Drawing.Point(0, 652)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1221, 4)
        Me.Panel4.TabIndex = 17
        '
        'Panelsol
        '
        Me.Panelsol.Controls.Add(Me.lbllivarsa)
        Me.Panelsol.Controls.Add(Me.tv1)
        Me.Panelsol.Controls.Add(Me.Panel2)
        Me.Panelsol.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panelsol.Location = New System.Drawing.Point(0, 0)
        Me.Panelsol.Name = "Panelsol"
        Me.Panelsol.Size = New System.Drawing.Size(220, 652)
        Me.Panelsol.TabIndex = 18
        '
        'lbllivarsa
        '
        Me.lbllivarsa.AutoSize = True
        Me.lbllivarsa.Location = New System.Drawing.Point(113, 373)
        Me.lbllivarsa.Name = "lbllivarsa"
        Me.lbllivarsa.Size = New System.Drawing.Size(13, 13)
        Me.lbllivarsa.TabIndex = 5
        Me.lbllivarsa.Text = "0"
        Me.lbllivarsa.Visible = False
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
        Me.tv1.Size = New System.Drawing.Size(220, 467)
        Me.tv1.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lvtoplam)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 467)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(220, 185)
        Me.Panel2.TabIndex = 4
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
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.krtidxx, Me.xchkodx, Me.xchadxx, Me.xplaka, Me.xkullanicix, Me.xprsadx, Me.xprskodx, Me.xkartnox, Me.xislemlimitx, Me.xsonkultarihx, Me.xdurumx, Me.xozelkodx, Me.xkartbakiyex})
        Me.lv1.ContextMenuStrip = Me.ContextAKL
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(220, 0)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(1001, 652)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 19
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'krtidxx
        '
        Me.krtidxx.Tag = "String"
        Me.krtidxx.Text = "..."
        Me.krtidxx.Width = 28
        '
        'xchkodx
        '
        Me.xchkodx.Tag = "String"
        Me.xchkodx.Text = "C/H Kod"
        Me.xchkodx.Width = 70
        '
        'xchadxx
        '
        Me.xchadxx.Tag = "String"
        Me.xchadxx.Text = "C/H Ad-Ünvan"
        Me.xchadxx.Width = 110
        '
        'xplaka
        '
        Me.xplaka.Tag = "String"
        Me.xplaka.Text = "Plaka"
        '
        'xkullanicix
        '
        Me.xkullanicix.Tag = "String"
        Me.xkullanicix.Text = "Kullanıcı"
        '
        'xprsadx
        '
        Me.xprsadx.Tag = "String"
        Me.xprsadx.Text = "Personel Adı"
        '
        'xprskodx
        '
        Me.xprskodx.Tag = "String"
        Me.xprskodx.Text = "Prs.Kod"
        '
        'xkartnox
        '
        Me.xkartnox.Tag = "String"
        Me.xkartnox.Text = "Kart No"
        '
        'xislemlimitx
        '
        Me.xislemlimitx.Tag = "numeric"
        Me.xislemlimitx.Text = "İşlem Limiti"
        Me.xislemlimitx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xsonkultarihx
        '
        Me.xsonkultarihx.Tag = "date"
        Me.xsonkultarihx.Text = "Son İşlem"
        '
        'xdurumx
        '
        Me.xdurumx.Tag = "String"
        Me.xdurumx.Text = "Kart Durumu"
        '
        'xozelkodx
        '
        Me.xozelkodx.Tag = "String"
        Me.xozelkodx.Text = "Özel Kod"
        '
        'xkartbakiyex
        '
        Me.xkartbakiyex.Tag = "numeric"
        Me.xkartbakiyex.Text = "Kart Bakiye"
        Me.xkartbakiyex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContextAKL
        '
        Me.ContextAKL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyenivos, Me.cmmkartdetay, Me.ToolStripMenuItem1, Me.cmmhardok, Me.ToolStripMenuItem2, Me.cmmliste})
        Me.ContextAKL.Name = "ContextAKL"
        Me.ContextAKL.Size = New System.Drawing.Size(165, 104)
        '
        'cmmyenivos
        '
        Me.cmmyenivos.Image = CType(resources.GetObject("cmmyenivos.Image"), System.Drawing.Image)
        Me.cmmyenivos.Name = "cmmyenivos"
        Me.cmmyenivos.Size = New System.Drawing.Size(164, 22)
        Me.cmmyenivos.Text = "Yeni VOS Kartı"
        '
        'cmmkartdetay
        '
        Me.cmmkartdetay.Name = "cmmkartdetay"
        Me.cmmkartdetay.Size = New System.Drawing.Size(164, 22)
        Me.cmmkartdetay.Text = "Kart Detayı"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(161, 6)
        '
        'cmmhardok
        '
        Me.cmmhardok.Image = CType(resources.GetObject("cmmhardok.Image"), System.Drawing.Image)
        Me.cmmhardok.Name = "cmmhardok"
        Me.cmmhardok.Size = New System.Drawing.Size(164, 22)
        Me.cmmhardok.Text = "Hareket Dökümü"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(161, 6)
        '
        'cmmliste
        '
        Me.cmmliste.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmayarvarsa, Me.cmmexcell})
        Me.cmmliste.Name = "cmmliste"
        Me.cmmliste.Size = New System.Drawing.Size(164, 22)
        Me.cmmliste.Text = "Liste"
        '
        'cmmayarvarsa
        '
        Me.cmmayarvarsa.Name = "cmmayarvarsa"
        Me.cmmayarvarsa.Size = New System.Drawing.Size(166, 22)
        Me.cmmayarvarsa.Text = "Varsayılan Ayarlar"
        '
        'cmmexcell
        '
        Me.cmmexcell.Image = CType(resources.GetObject("cmmexcell.Image"), System.Drawing.Image)
        Me.cmmexcell.Name = "cmmexcell"
        Me.cmmexcell.Size = New System.Drawing.Size(166, 22)
        Me.cmmexcell.Text = "Excell'e Gönder"
        '
        'frm_voskartliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1221, 687)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.Panelsol)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.tstrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_voskartliste"
        Me.Text = "VOS (Veresiye Kartları)"
        Me.tstrip.ResumeLayout(False)
        Me.tstrip.PerformLayout()
        Me.Panelsol.ResumeLayout(False)
        Me.Panelsol.PerformLayout()
        Me.Panel2.ResumeLayout(False)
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
    Friend WithEvents btnkadetay As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlli_mesaj As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnbul As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtbul As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmbara As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblilk As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panelsol As System.Windows.Forms.Panel
    Friend WithEvents tv1 As System.Windows.Forms.TreeView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lvtoplam As System.Windows.Forms.ListView
    Friend WithEvents xxaciklama As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxtoplsm As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents krtidxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchadxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xplaka As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkullanicix As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprsadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprskodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkartnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xislemlimitx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsonkultarihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdurumx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xozelkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkartbakiyex As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextAKL As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmyenivos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmkartdetay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmhardok As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmliste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmayarvarsa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmexcell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbllivarsa As System.Windows.Forms.Label
End Class
