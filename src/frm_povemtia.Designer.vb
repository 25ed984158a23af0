<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_povemtia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_povemtia))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_kaykapat = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tbar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblvrddurum = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupIS = New System.Windows.Forms.GroupBox()
        Me.btnxc1 = New System.Windows.Forms.Button()
        Me.txtmiktar = New System.Windows.Forms.TextBox()
        Me.txtkod = New System.Windows.Forms.TextBox()
        Me.cmbstokad = New System.Windows.Forms.ComboBox()
        Me.cmbpers = New System.Windows.Forms.ComboBox()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.lbltutar = New System.Windows.Forms.Label()
        Me.txtbfiyat = New System.Windows.Forms.TextBox()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xprskodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xpersonadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstokkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstokadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xguncelsaatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xguncelalisx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkdvyuzdex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbelgex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xEY = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbarkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xcarpanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsecsatsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbltoplamtutar = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbltoplammik = New System.Windows.Forms.Label()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.lblvrdid = New System.Windows.Forms.Label()
        Me.lblada = New System.Windows.Forms.Label()
        Me.lblvrdtarih = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblstcarpan = New System.Windows.Forms.Label()
        Me.lblstbarkod = New System.Windows.Forms.Label()
        Me.lblstkdv = New System.Windows.Forms.Label()
        Me.lblstguncelal = New System.Windows.Forms.Label()
        Me.lblprskod = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblstmiktar = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupIS.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip1.TabIndex = 19
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'cmkaismenu
        '
        Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_kaykapat})
        Me.cmkaismenu.Name = "cmkaismenu"
        Me.cmkaismenu.Size = New System.Drawing.Size(60, 20)
        Me.cmkaismenu.Text = "İşlemler"
        '
        'cmm_kaykapat
        '
        Me.cmm_kaykapat.Name = "cmm_kaykapat"
        Me.cmm_kaykapat.Size = New System.Drawing.Size(158, 22)
        Me.cmm_kaykapat.Text = "Kaydet ve Kapat"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbar1, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.lblvrddurum, Me.ToolStripStatusLabel6, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 632)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1008, 22)
        Me.StatusStrip1.TabIndex = 20
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tbar1
        '
        Me.tbar1.Name = "tbar1"
        Me.tbar1.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.ForeColor = System.Drawing.Color.Silver
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel3.Text = "|"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(74, 17)
        Me.ToolStripStatusLabel4.Text = "Vrd.Durum :"
        '
        'lblvrddurum
        '
        Me.lblvrddurum.Name = "lblvrddurum"
        Me.lblvrddurum.Size = New System.Drawing.Size(27, 17)
        Me.lblvrddurum.Text = "A/K"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.ForeColor = System.Drawing.Color.Silver
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel6.Text = "|"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(102, 17)
        Me.tl_mesaj.Text = "İşlem Bekleniyor.."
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
        'GroupIS
        '
        Me.GroupIS.Controls.Add(Me.btnxc1)
        Me.GroupIS.Controls.Add(Me.txtmiktar)
        Me.GroupIS.Controls.Add(Me.txtkod)
        Me.GroupIS.Controls.Add(Me.cmbstokad)
        Me.GroupIS.Controls.Add(Me.cmbpers)
        Me.GroupIS.Controls.Add(Me.btnekle)
        Me.GroupIS.Controls.Add(Me.lbltutar)
        Me.GroupIS.Controls.Add(Me.txtbfiyat)
        Me.GroupIS.Location = New System.Drawing.Point(7, 24)
        Me.GroupIS.Name = "GroupIS"
        Me.GroupIS.Size = New System.Drawing.Size(996, 33)
        Me.GroupIS.TabIndex = 21
        Me.GroupIS.TabStop = False
        '
        'btnxc1
        '
        Me.btnxc1.Image = CType(resources.GetObject("btnxc1.Image"), System.Drawing.Image)
        Me.btnxc1.Location = New System.Drawing.Point(642, 8)
        Me.btnxc1.Name = "btnxc1"
        Me.btnxc1.Size = New System.Drawing.Size(21, 24)
        Me.btnxc1.TabIndex = 15
        Me.btnxc1.UseVisualStyleBackColor = True
        '
        'txtmiktar
        '
        Me.txtmiktar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtmiktar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtmiktar.Location = New System.Drawing.Point(663, 9)
        Me.txtmiktar.MaxLength = 14
        Me.txtmiktar.Name = "txtmiktar"
        Me.txtmiktar.Size = New System.Drawing.Size(92, 22)
        Me.txtmiktar.TabIndex = 4
        Me.txtmiktar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtkod
        '
        Me.txtkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkod.ForeColor = System.Drawing.Color.Maroon
        Me.txtkod.Location = New System.Drawing.Point(194, 9)
        Me.txtkod.MaxLength = 14
        Me.txtkod.Name = "txtkod"
        Me.txtkod.Size = New System.Drawing.Size(106, 22)
        Me.txtkod.TabIndex = 2
        '
        'cmbstokad
        '
        Me.cmbstokad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbstokad.FormattingEnabled = True
        Me.cmbstokad.Location = New System.Drawing.Point(302, 9)
        Me.cmbstokad.Name = "cmbstokad"
        Me.cmbstokad.Size = New System.Drawing.Size(340, 22)
        Me.cmbstokad.TabIndex = 3
        '
        'cmbpers
        '
        Me.cmbpers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpers.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbpers.FormattingEnabled = True
        Me.cmbpers.Location = New System.Drawing.Point(2, 9)
        Me.cmbpers.Name = "cmbpers"
        Me.cmbpers.Size = New System.Drawing.Size(190, 22)
        Me.cmbpers.TabIndex = 1
        '
        'btnekle
        '
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.Location = New System.Drawing.Point(963, 8)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(29, 23)
        Me.btnekle.TabIndex = 7
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'lbltutar
        '
        Me.lbltutar.BackColor = System.Drawing.Color.White
        Me.lbltutar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbltutar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltutar.Location = New System.Drawing.Point(851, 9)
        Me.lbltutar.Name = "lbltutar"
        Me.lbltutar.Size = New System.Drawing.Size(110, 22)
        Me.lbltutar.TabIndex = 6
        Me.lbltutar.Text = "00"
        Me.lbltutar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtbfiyat
        '
        Me.txtbfiyat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbfiyat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtbfiyat.Location = New System.Drawing.Point(757, 9)
        Me.txtbfiyat.MaxLength = 14
        Me.txtbfiyat.Name = "txtbfiyat"
        Me.txtbfiyat.Size = New System.Drawing.Size(92, 22)
        Me.txtbfiyat.TabIndex = 5
        Me.txtbfiyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xprskodx, Me.xpersonadx, Me.xstokkodx, Me.xstokadx, Me.xmiktarx, Me.xbfiyatx, Me.xtutarx, Me.xguncelsaatx, Me.xguncelalisx, Me.xkdvyuzdex, Me.xbelgex, Me.xEY, Me.xbarkodx, Me.xcarpanx})
        Me.lv1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 59)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(996, 524)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 8
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xprskodx
        '
        Me.xprskodx.Text = "..."
        Me.xprskodx.Width = 28
        '
        'xpersonadx
        '
        Me.xpersonadx.Text = "Personel"
        Me.xpersonadx.Width = 166
        '
        'xstokkodx
        '
        Me.xstokkodx.Text = "Stok Kod"
        Me.xstokkodx.Width = 106
        '
        'xstokadx
        '
        Me.xstokadx.Text = "Stok Adı"
        Me.xstokadx.Width = 362
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarx.Width = 92
        '
        'xbfiyatx
        '
        Me.xbfiyatx.Text = "B.Fiyat"
        Me.xbfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbfiyatx.Width = 93
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 112
        '
        'xguncelsaatx
        '
        Me.xguncelsaatx.Text = "Güncel Saat"
        Me.xguncelsaatx.Width = 0
        '
        'xguncelalisx
        '
        Me.xguncelalisx.Text = "G.Alış Fiyatı"
        Me.xguncelalisx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xguncelalisx.Width = 0
        '
        'xkdvyuzdex
        '
        Me.xkdvyuzdex.Text = "KDV%"
        Me.xkdvyuzdex.Width = 0
        '
        'xbelgex
        '
        Me.xbelgex.Text = "Belge"
        Me.xbelgex.Width = 0
        '
        'xEY
        '
        Me.xEY.Text = "E/Y"
        Me.xEY.Width = 0
        '
        'xbarkodx
        '
        Me.xbarkodx.Text = "Barkod"
        Me.xbarkodx.Width = 0
        '
        'xcarpanx
        '
        Me.xcarpanx.Text = "Çarpan"
        Me.xcarpanx.Width = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsecsatsil})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(146, 26)
        '
        'cmsecsatsil
        '
        Me.cmsecsatsil.Image = CType(resources.GetObject("cmsecsatsil.Image"), System.Drawing.Image)
        Me.cmsecsatsil.Name = "cmsecsatsil"
        Me.cmsecsatsil.Size = New System.Drawing.Size(145, 22)
        Me.cmsecsatsil.Text = "Seçili Satırı Sil"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 628)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1008, 4)
        Me.Panel4.TabIndex = 26
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbltoplamtutar)
        Me.GroupBox2.Location = New System.Drawing.Point(146, 589)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox2.TabIndex = 36
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tutar"
        '
        'lbltoplamtutar
        '
        Me.lbltoplamtutar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltoplamtutar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbltoplamtutar.Location = New System.Drawing.Point(7, 15)
        Me.lbltoplamtutar.Name = "lbltoplamtutar"
        Me.lbltoplamtutar.Size = New System.Drawing.Size(119, 15)
        Me.lbltoplamtutar.TabIndex = 0
        Me.lbltoplamtutar.Text = "0,00"
        Me.lbltoplamtutar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbltoplammik)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 589)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox1.TabIndex = 35
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Miktar (Adet)"
        '
        'lbltoplammik
        '
        Me.lbltoplammik.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltoplammik.Location = New System.Drawing.Point(7, 15)
        Me.lbltoplammik.Name = "lbltoplammik"
        Me.lbltoplammik.Size = New System.Drawing.Size(119, 15)
        Me.lbltoplammik.TabIndex = 0
        Me.lbltoplammik.Text = "0,00"
        Me.lbltoplammik.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(929, 589)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 31)
        Me.btnkapat.TabIndex = 0
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'lblvrdid
        '
        Me.lblvrdid.AutoSize = True
        Me.lblvrdid.Location = New System.Drawing.Point(845, 597)
        Me.lblvrdid.Name = "lblvrdid"
        Me.lblvrdid.Size = New System.Drawing.Size(13, 13)
        Me.lblvrdid.TabIndex = 37
        Me.lblvrdid.Text = "0"
        Me.lblvrdid.Visible = False
        '
        'lblada
        '
        Me.lblada.AutoSize = True
        Me.lblada.Location = New System.Drawing.Point(790, 589)
        Me.lblada.Name = "lblada"
        Me.lblada.Size = New System.Drawing.Size(13, 13)
        Me.lblada.TabIndex = 38
        Me.lblada.Text = "0"
        Me.lblada.Visible = False
        '
        'lblvrdtarih
        '
        Me.lblvrdtarih.AutoSize = True
        Me.lblvrdtarih.Location = New System.Drawing.Point(749, 594)
        Me.lblvrdtarih.Name = "lblvrdtarih"
        Me.lblvrdtarih.Size = New System.Drawing.Size(19, 13)
        Me.lblvrdtarih.TabIndex = 39
        Me.lblvrdtarih.Text = "01"
        Me.lblvrdtarih.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblstcarpan)
        Me.GroupBox3.Controls.Add(Me.lblstbarkod)
        Me.GroupBox3.Controls.Add(Me.lblstkdv)
        Me.GroupBox3.Controls.Add(Me.lblstguncelal)
        Me.GroupBox3.Controls.Add(Me.lblprskod)
        Me.GroupBox3.Location = New System.Drawing.Point(410, 327)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(172, 101)
        Me.GroupBox3.TabIndex = 40
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GroupBox3"
        Me.GroupBox3.Visible = False
        '
        'lblstcarpan
        '
        Me.lblstcarpan.AutoSize = True
        Me.lblstcarpan.Location = New System.Drawing.Point(15, 57)
        Me.lblstcarpan.Name = "lblstcarpan"
        Me.lblstcarpan.Size = New System.Drawing.Size(13, 13)
        Me.lblstcarpan.TabIndex = 4
        Me.lblstcarpan.Text = "1"
        '
        'lblstbarkod
        '
        Me.lblstbarkod.AutoSize = True
        Me.lblstbarkod.Location = New System.Drawing.Point(72, 65)
        Me.lblstbarkod.Name = "lblstbarkod"
        Me.lblstbarkod.Size = New System.Drawing.Size(13, 13)
        Me.lblstbarkod.TabIndex = 3
        Me.lblstbarkod.Text = "0"
        '
        'lblstkdv
        '
        Me.lblstkdv.AutoSize = True
        Me.lblstkdv.Location = New System.Drawing.Point(70, 38)
        Me.lblstkdv.Name = "lblstkdv"
        Me.lblstkdv.Size = New System.Drawing.Size(13, 13)
        Me.lblstkdv.TabIndex = 2
        Me.lblstkdv.Text = "0"
        '
        'lblstguncelal
        '
        Me.lblstguncelal.AutoSize = True
        Me.lblstguncelal.Location = New System.Drawing.Point(53, 17)
        Me.lblstguncelal.Name = "lblstguncelal"
        Me.lblstguncelal.Size = New System.Drawing.Size(13, 13)
        Me.lblstguncelal.TabIndex = 1
        Me.lblstguncelal.Text = "0"
        '
        'lblprskod
        '
        Me.lblprskod.AutoSize = True
        Me.lblprskod.Location = New System.Drawing.Point(21, 22)
        Me.lblprskod.Name = "lblprskod"
        Me.lblprskod.Size = New System.Drawing.Size(13, 13)
        Me.lblprskod.TabIndex = 0
        Me.lblprskod.Text = "0"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblstmiktar)
        Me.GroupBox4.Location = New System.Drawing.Point(284, 589)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox4.TabIndex = 41
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Ürün Mevcut Stok"
        '
        'lblstmiktar
        '
        Me.lblstmiktar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblstmiktar.Location = New System.Drawing.Point(7, 15)
        Me.lblstmiktar.Name = "lblstmiktar"
        Me.lblstmiktar.Size = New System.Drawing.Size(119, 15)
        Me.lblstmiktar.TabIndex = 0
        Me.lblstmiktar.Text = "0,00"
        Me.lblstmiktar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_povemtia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 654)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.lblvrdtarih)
        Me.Controls.Add(Me.lblada)
        Me.Controls.Add(Me.lblvrdid)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.GroupIS)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_povemtia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Emtia Satışları"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupIS.ResumeLayout(False)
        Me.GroupIS.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cmkaismenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_kaykapat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tbar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblvrddurum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents GroupIS As System.Windows.Forms.GroupBox
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents lbltutar As System.Windows.Forms.Label
    Friend WithEvents txtbfiyat As System.Windows.Forms.TextBox
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbltoplamtutar As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbltoplammik As System.Windows.Forms.Label
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents cmbstokad As System.Windows.Forms.ComboBox
    Friend WithEvents cmbpers As System.Windows.Forms.ComboBox
    Friend WithEvents txtkod As System.Windows.Forms.TextBox
    Friend WithEvents txtmiktar As System.Windows.Forms.TextBox
    Friend WithEvents xprskodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xpersonadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstokkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstokadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xguncelsaatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xguncelalisx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkdvyuzdex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbelgex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xEY As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbarkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xcarpanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblvrdid As System.Windows.Forms.Label
    Friend WithEvents lblada As System.Windows.Forms.Label
    Friend WithEvents lblvrdtarih As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblstcarpan As System.Windows.Forms.Label
    Friend WithEvents lblstbarkod As System.Windows.Forms.Label
    Friend WithEvents lblstkdv As System.Windows.Forms.Label
    Friend WithEvents lblstguncelal As System.Windows.Forms.Label
    Friend WithEvents lblprskod As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsecsatsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnxc1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblstmiktar As System.Windows.Forms.Label
End Class
