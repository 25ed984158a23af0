<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pchdokum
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pchdokum))
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.tstrip = New System.Windows.Forms.ToolStrip()
        Me.btnkapat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlli_mesaj = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnyazdir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmbhartur = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnfiltre = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.btntarih = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xxkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkartnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkullanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtarihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbelgenox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaciklamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkullanixlanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkazanilanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbakiyex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xislturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xskodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xurunx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsahipx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xprmnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xprmadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xplakax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmsecsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmyazdir = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmayarvarsa = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmexcell = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblkod = New System.Windows.Forms.Label()
        Me.lblad = New System.Windows.Forms.Label()
        Me.lbllivarsa = New System.Windows.Forms.Label()
        Me.tstrip.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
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
        'tstrip
        '
        Me.tstrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tstrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnkapat, Me.ToolStripSeparator1, Me.tlli_mesaj, Me.ToolStripSeparator5, Me.btnyazdir, Me.ToolStripSeparator7, Me.cmbhartur, Me.ToolStripSeparator3, Me.btnfiltre, Me.ToolStripSeparator6, Me.btntarih, Me.ToolStripSeparator8, Me.ToolStripSeparator2})
        Me.tstrip.Location = New System.Drawing.Point(0, 619)
        Me.tstrip.Name = "tstrip"
        Me.tstrip.Size = New System.Drawing.Size(1193, 31)
        Me.tstrip.TabIndex = 3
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
        'tlli_mesaj
        '
        Me.tlli_mesaj.Name = "tlli_mesaj"
        Me.tlli_mesaj.Size = New System.Drawing.Size(98, 28)
        Me.tlli_mesaj.Text = "0 Kayıt Listelendi."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'btnyazdir
        '
        Me.btnyazdir.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnyazdir.Image = CType(resources.GetObject("btnyazdir.Image"), System.Drawing.Image)
        Me.btnyazdir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnyazdir.Name = "btnyazdir"
        Me.btnyazdir.Size = New System.Drawing.Size(69, 28)
        Me.btnyazdir.Text = "&Yazdır "
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 31)
        '
        'cmbhartur
        '
        Me.cmbhartur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbhartur.Name = "cmbhartur"
        Me.cmbhartur.Size = New System.Drawing.Size(121, 31)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'btnfiltre
        '
        Me.btnfiltre.Image = CType(resources.GetObject("btnfiltre.Image"), System.Drawing.Image)
        Me.btnfiltre.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnfiltre.Name = "btnfiltre"
        Me.btnfiltre.Size = New System.Drawing.Size(73, 28)
        Me.btnfiltre.Text = "Filtrele "
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 31)
        '
        'btntarih
        '
        Me.btntarih.Image = CType(resources.GetObject("btntarih.Image"), System.Drawing.Image)
        Me.btntarih.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btntarih.Name = "btntarih"
        Me.btntarih.Size = New System.Drawing.Size(98, 28)
        Me.btntarih.Text = "Tarih Aralığı"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 615)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1193, 4)
        Me.Panel4.TabIndex = 19
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxkodx, Me.xkartnox, Me.xkullanx, Me.xtarihx, Me.xbelgenox, Me.xaciklamax, Me.xkullanixlanx, Me.xkazanilanx, Me.xbakiyex, Me.xislturx, Me.xskodx, Me.xurunx, Me.xmiktarx, Me.xbfiyatx, Me.xtutarx, Me.xsahipx, Me.xprmnox, Me.xprmadx, Me.xplakax})
        Me.lv1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(0, 0)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(1193, 615)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 20
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xxkodx
        '
        Me.xxkodx.Text = "..."
        Me.xxkodx.Width = 28
        '
        'xkartnox
        '
        Me.xkartnox.Text = "Kart No"
        '
        'xkullanx
        '
        Me.xkullanx.Text = "Kullanıcı"
        '
        'xtarihx
        '
        Me.xtarihx.Text = "Tarih"
        '
        'xbelgenox
        '
        Me.xbelgenox.Text = "Belge No"
        '
        'xaciklamax
        '
        Me.xaciklamax.Text = "Açıklama"
        '
        'xkullanixlanx
        '
        Me.xkullanixlanx.Text = "Kullanılan"
        Me.xkullanixlanx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xkazanilanx
        '
        Me.xkazanilanx.Text = "Kazanılan"
        Me.xkazanilanx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xbakiyex
        '
        Me.xbakiyex.Text = "Bakiye"
        Me.xbakiyex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xislturx
        '
        Me.xislturx.Text = "İşlem Türü"
        '
        'xskodx
        '
        Me.xskodx.Text = "S.Kod"
        '
        'xurunx
        '
        Me.xurunx.Text = "Stok / Ürün"
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xbfiyatx
        '
        Me.xbfiyatx.Text = "B.Fiyat/Puan"
        Me.xbfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xsahipx
        '
        Me.xsahipx.Text = "Sahip"
        '
        'xprmnox
        '
        Me.xprmnox.Text = "Prm.No"
        '
        'xprmadx
        '
        Me.xprmadx.Text = "Prm.Adı"
        '
        'xplakax
        '
        Me.xplakax.Text = "Plaka"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmsecsil, Me.cmmyazdir, Me.ToolStripMenuItem1, Me.cmmliste})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 98)
        '
        'cmmsecsil
        '
        Me.cmmsecsil.Image = CType(resources.GetObject("cmmsecsil.Image"), System.Drawing.Image)
        Me.cmmsecsil.Name = "cmmsecsil"
        Me.cmmsecsil.Size = New System.Drawing.Size(152, 22)
        Me.cmmsecsil.Text = "Seçili İşlemi Sil"
        '
        'cmmyazdir
        '
        Me.cmmyazdir.Image = CType(resources.GetObject("cmmyazdir.Image"), System.Drawing.Image)
        Me.cmmyazdir.Name = "cmmyazdir"
        Me.cmmyazdir.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.cmmyazdir.Size = New System.Drawing.Size(150, 22)
        Me.cmmyazdir.Text = "Yazdır"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(147, 6)
        '
        'cmmliste
        '
        Me.cmmliste.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmayarvarsa, Me.cmmexcell})
        Me.cmmliste.Image = CType(resources.GetObject("cmmliste.Image"), System.Drawing.Image)
        Me.cmmliste.Name = "cmmliste"
        Me.cmmliste.Size = New System.Drawing.Size(150, 22)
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
        'lblkod
        '
        Me.lblkod.AutoSize = True
        Me.lblkod.Location = New System.Drawing.Point(37, 510)
        Me.lblkod.Name = "lblkod"
        Me.lblkod.Size = New System.Drawing.Size(13, 13)
        Me.lblkod.TabIndex = 21
        Me.lblkod.Text = "0"
        Me.lblkod.Visible = False
        '
        'lblad
        '
        Me.lblad.AutoSize = True
        Me.lblad.Location = New System.Drawing.Point(83, 503)
        Me.lblad.Name = "lblad"
        Me.lblad.Size = New System.Drawing.Size(13, 13)
        Me.lblad.TabIndex = 22
        Me.lblad.Text = "0"
        Me.lblad.Visible = False
        '
        'lbllivarsa
        '
        Me.lbllivarsa.AutoSize = True
        Me.lbllivarsa.Location = New System.Drawing.Point(113, 510)
        Me.lbllivarsa.Name = "lbllivarsa"
        Me.lbllivarsa.Size = New System.Drawing.Size(13, 13)
        Me.lbllivarsa.TabIndex = 23
        Me.lbllivarsa.Text = "0"
        Me.lbllivarsa.Visible = False
        '
        'frm_pchdokum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1193, 650)
        Me.Controls.Add(Me.lbllivarsa)
        Me.Controls.Add(Me.lblad)
        Me.Controls.Add(Me.lblkod)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.tstrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_pchdokum"
        Me.Text = "Perakende C/H Hareket Dökümü"
        Me.tstrip.ResumeLayout(False)
        Me.tstrip.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents img16 As System.Windows.Forms.ImageList
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents tstrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnkapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlli_mesaj As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmbhartur As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnfiltre As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btntarih As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xxkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkartnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkullanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtarihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbelgenox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaciklamax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkullanixlanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkazanilanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbakiyex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xislturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xskodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xurunx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsahipx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprmnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprmadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xplakax As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblkod As System.Windows.Forms.Label
    Friend WithEvents lblad As System.Windows.Forms.Label
    Friend WithEvents lbllivarsa As System.Windows.Forms.Label
    Friend WithEvents btnyazdir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmsecsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmyazdir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmliste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmayarvarsa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmexcell As System.Windows.Forms.ToolStripMenuItem
End Class
