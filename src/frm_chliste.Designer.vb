Partial Class frm_chliste
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_chliste))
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
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panelsol = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblgekod = New System.Windows.Forms.Label()
        Me.lbllivarsa = New System.Windows.Forms.Label()
        Me.lblalbak = New System.Windows.Forms.Label()
        Me.lblbobak = New System.Windows.Forms.Label()
        Me.tv1 = New System.Windows.Forms.TreeView()
        Me.ContextMenuTV = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmtvgrp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmchsnf = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.tv2 = New System.Windows.Forms.TreeView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btntarbak = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtx = New System.Windows.Forms.DateTimePicker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lvtoplam = New System.Windows.Forms.ListView()
        Me.xxaciklama = New System.Windows.Forms.ColumnHeader()
        Me.xxtoplsm = New System.Windows.Forms.ColumnHeader()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.grpx = New System.Windows.Forms.ColumnHeader()
        Me.xsnfx = New System.Windows.Forms.ColumnHeader()
        Me.xkkod = New System.Windows.Forms.ColumnHeader()
        Me.xttskodx = New System.Windows.Forms.ColumnHeader()
        Me.xadx = New System.Windows.Forms.ColumnHeader()
        Me.xozelkod1 = New System.Windows.Forms.ColumnHeader()
        Me.xmuhkodx = New System.Windows.Forms.ColumnHeader()
        Me.xbakvfis = New System.Windows.Forms.ColumnHeader()
        Me.xbakch = New System.Windows.Forms.ColumnHeader()
        Me.xsonislemx = New System.Windows.Forms.ColumnHeader()
        Me.xalacakx = New System.Windows.Forms.ColumnHeader()
        Me.xborxbkyx = New System.Windows.Forms.ColumnHeader()
        Me.xteleon = New System.Windows.Forms.ColumnHeader()
        Me.xgsmx = New System.Windows.Forms.ColumnHeader()
        Me.xuetx = New System.Windows.Forms.ColumnHeader()
        Me.xcekbkyx = New System.Windows.Forms.ColumnHeader()
        Me.xriskbkyx = New System.Windows.Forms.ColumnHeader()
        Me.xyetkiliadx = New System.Windows.Forms.ColumnHeader()
        Me.xmailx = New System.Windows.Forms.ColumnHeader()
        Me.xilcex = New System.Windows.Forms.ColumnHeader()
        Me.xillx = New System.Windows.Forms.ColumnHeader()
        Me.xvdx = New System.Windows.Forms.ColumnHeader()
        Me.xvnx = New System.Windows.Forms.ColumnHeader()
        Me.ContextAKL = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmyenich = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmkartdetay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmhardok = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmislemler = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmnaktah = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmkredkartrahsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmhaveft = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmbukaduzenle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmfiszim = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmhesapmuta = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmuygulamalar = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfiyenfi = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfifatuyg = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmvadfaru = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmfisodeduz = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmgonder = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmseckasms = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmayarvarsa = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmexcell = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmplaksecfiliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmyazdir = New System.Windows.Forms.ToolStripMenuItem()
        Me.StandartListeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmsonodmee = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LBLALTUT = New System.Windows.Forms.Label()
        Me.lvcd = New System.Windows.Forms.ListView()
        Me.xchkodfc = New System.Windows.Forms.ColumnHeader()
        Me.f_belgeidx = New System.Windows.Forms.ColumnHeader()
        Me.fstokkodx = New System.Windows.Forms.ColumnHeader()
        Me.xstokadx = New System.Windows.Forms.ColumnHeader()
        Me.xmiktarx = New System.Windows.Forms.ColumnHeader()
        Me.xbirimfiyatx = New System.Windows.Forms.ColumnHeader()
        Me.xtutarx = New System.Windows.Forms.ColumnHeader()
        Me.xguncelalx = New System.Windows.Forms.ColumnHeader()
        Me.xguncelsatx = New System.Windows.Forms.ColumnHeader()
        Me.xiskontox = New System.Windows.Forms.ColumnHeader()
        Me.xsatirturu = New System.Windows.Forms.ColumnHeader()
        Me.xisklifiyatx = New System.Windows.Forms.ColumnHeader()
        Me.xxyvrdnox = New System.Windows.Forms.ColumnHeader()
        Me.xysbidx = New System.Windows.Forms.ColumnHeader()
        Me.xodetutarx = New System.Windows.Forms.ColumnHeader()
        Me.xodemiktarx = New System.Windows.Forms.ColumnHeader()
        Me.xkalantutarx = New System.Windows.Forms.ColumnHeader()
        Me.xkalanmiktarx = New System.Windows.Forms.ColumnHeader()
        Me.lvchh = New System.Windows.Forms.ListView()
        Me.xxkodx = New System.Windows.Forms.ColumnHeader()
        Me.xtarihx = New System.Windows.Forms.ColumnHeader()
        Me.xbelgenox = New System.Windows.Forms.ColumnHeader()
        Me.xaciklamax = New System.Windows.Forms.ColumnHeader()
        Me.xborc = New System.Windows.Forms.ColumnHeader()
        Me.xalacak = New System.Windows.Forms.ColumnHeader()
        Me.xbakiyex = New System.Windows.Forms.ColumnHeader()
        Me.xislemturx = New System.Windows.Forms.ColumnHeader()
        Me.xplakax = New System.Windows.Forms.ColumnHeader()
        Me.xkrsturx = New System.Windows.Forms.ColumnHeader()
        Me.xkrskodx = New System.Windows.Forms.ColumnHeader()
        Me.xblgidx = New System.Windows.Forms.ColumnHeader()
        Me.xvrdnox = New System.Windows.Forms.ColumnHeader()
        Me.xftrnox = New System.Windows.Forms.ColumnHeader()
        Me.xvadetarx = New System.Windows.Forms.ColumnHeader()
        Me.xyknox = New System.Windows.Forms.ColumnHeader()
        Me.xodenenx = New System.Windows.Forms.ColumnHeader()
        Me.xkalanx = New System.Windows.Forms.ColumnHeader()
        Me.xltrebakx = New System.Windows.Forms.ColumnHeader()
        Me.xisktutarx = New System.Windows.Forms.ColumnHeader()
        Me.xfsecimx = New System.Windows.Forms.ColumnHeader()
        Me.xkhesapkodx = New System.Windows.Forms.ColumnHeader()
        Me.xiskkodx = New System.Windows.Forms.ColumnHeader()
        Me.xsubex = New System.Windows.Forms.ColumnHeader()
        Me.q_st1 = New System.Windows.Forms.ColumnHeader()
        Me.q_sm1 = New System.Windows.Forms.ColumnHeader()
        Me.q_sf1 = New System.Windows.Forms.ColumnHeader()
        Me.q_st2 = New System.Windows.Forms.ColumnHeader()
        Me.q_sm2 = New System.Windows.Forms.ColumnHeader()
        Me.q_sf2 = New System.Windows.Forms.ColumnHeader()
        Me.xekaciklamax = New System.Windows.Forms.ColumnHeader()
        Me.tstrip.SuspendLayout()
        Me.Panelsol.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuTV.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ContextAKL.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstrip
        '
        Me.tstrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tstrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnkapat, Me.ToolStripSeparator1, Me.btnyeni, Me.ToolStripSeparator2, Me.btnkadetay, Me.ToolStripSeparator3, Me.tlli_mesaj, Me.btnbul, Me.ToolStripSeparator4, Me.txtbul, Me.ToolStripSeparator6, Me.cmbara, Me.ToolStripSeparator5, Me.ToolStripSeparator7, Me.lblilk})
        Me.tstrip.Location = New System.Drawing.Point(0, 655)
        Me.tstrip.Name = "tstrip"
        Me.tstrip.Size = New System.Drawing.Size(1142, 31)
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
        Me.txtbul.Size = New System.Drawing.Size(140, 23)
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
        Me.Panel4.Location = New System.Drawing.Point(0, 651)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1142, 4)
        Me.Panel4.TabIndex = 17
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
        Me.img16.Images.SetKeyName(9, "t-shirt.png")
        Me.img16.Images.SetKeyName(10, "users-icon2.png")
        '
        'Panelsol
        '
        Me.Panelsol.Controls.Add(Me.GroupBox1)
        Me.Panelsol.Controls.Add(Me.tv1)
        Me.Panelsol.Controls.Add(Me.Panel3)
        Me.Panelsol.Controls.Add(Me.Panel1)
        Me.Panelsol.Controls.Add(Me.Panel2)
        Me.Panelsol.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panelsol.Location = New System.Drawing.Point(0, 0)
        Me.Panelsol.Name = "Panelsol"
        Me.Panelsol.Size = New System.Drawing.Size(220, 651)
        Me.Panelsol.TabIndex = 18
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblgekod)
        Me.GroupBox1.Controls.Add(Me.lbllivarsa)
        Me.GroupBox1.Controls.Add(Me.lblalbak)
        Me.GroupBox1.Controls.Add(Me.lblbobak)
        Me.GroupBox1.Location = New System.Drawing.Point(37, 181)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(150, 52)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'lblgekod
        '
        Me.lblgekod.AutoSize = True
        Me.lblgekod.Location = New System.Drawing.Point(104, 34)
        Me.lblgekod.Name = "lblgekod"
        Me.lblgekod.Size = New System.Drawing.Size(13, 13)
        Me.lblgekod.TabIndex = 3
        Me.lblgekod.Text = "0"
        '
        'lbllivarsa
        '
        Me.lbllivarsa.AutoSize = True
        Me.lbllivarsa.Location = New System.Drawing.Point(98, 16)
        Me.lbllivarsa.Name = "lbllivarsa"
        Me.lbllivarsa.Size = New System.Drawing.Size(13, 13)
        Me.lbllivarsa.TabIndex = 2
        Me.lbllivarsa.Text = "0"
        Me.lbllivarsa.Visible = False
        '
        'lblalbak
        '
        Me.lblalbak.AutoSize = True
        Me.lblalbak.Location = New System.Drawing.Point(63, 19)
        Me.lblalbak.Name = "lblalbak"
        Me.lblalbak.Size = New System.Drawing.Size(13, 13)
        Me.lblalbak.TabIndex = 1
        Me.lblalbak.Text = "0"
        '
        'lblbobak
        '
        Me.lblbobak.AutoSize = True
        Me.lblbobak.Location = New System.Drawing.Point(26, 19)
        Me.lblbobak.Name = "lblbobak"
        Me.lblbobak.Size = New System.Drawing.Size(13, 13)
        Me.lblbobak.TabIndex = 0
        Me.lblbobak.Text = "0"
        '
        'tv1
        '
        Me.tv1.ContextMenuStrip = Me.ContextMenuTV
        Me.tv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tv1.FullRowSelect = True
        Me.tv1.HideSelection = False
        Me.tv1.ImageIndex = 0
        Me.tv1.ImageList = Me.img16
        Me.tv1.Location = New System.Drawing.Point(0, 0)
        Me.tv1.Name = "tv1"
        Me.tv1.SelectedImageIndex = 8
        Me.tv1.Size = New System.Drawing.Size(220, 291)
        Me.tv1.TabIndex = 2
        '
        'ContextMenuTV
        '
        Me.ContextMenuTV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmtvgrp, Me.ToolStripMenuItem3, Me.cmmchsnf})
        Me.ContextMenuTV.Name = "ContextMenuTV"
        Me.ContextMenuTV.Size = New System.Drawing.Size(153, 54)
        '
        'cmmtvgrp
        '
        Me.cmmtvgrp.Name = "cmmtvgrp"
        Me.cmmtvgrp.Size = New System.Drawing.Size(152, 22)
        Me.cmmtvgrp.Text = "Grup Tanımları"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(149, 6)
        '
        'cmmchsnf
        '
        Me.cmmchsnf.Name = "cmmchsnf"
        Me.cmmchsnf.Size = New System.Drawing.Size(152, 22)
        Me.cmmchsnf.Text = "Sınıf Tanımları"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.tv2)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 291)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(220, 169)
        Me.Panel3.TabIndex = 6
        '
        'tv2
        '
        Me.tv2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tv2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tv2.FullRowSelect = True
        Me.tv2.HideSelection = False
        Me.tv2.ImageIndex = 0
        Me.tv2.ImageList = Me.img16
        Me.tv2.Location = New System.Drawing.Point(0, 19)
        Me.tv2.Name = "tv2"
        Me.tv2.SelectedImageIndex = 8
        Me.tv2.Size = New System.Drawing.Size(220, 150)
        Me.tv2.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(220, 19)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Bakiye Filtresi"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btntarbak)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.dtx)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 460)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(220, 60)
        Me.Panel1.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 19)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Tarihli C/H Bakiye"
        '
        'btntarbak
        '
        Me.btntarbak.Image = CType(resources.GetObject("btntarbak.Image"), System.Drawing.Image)
        Me.btntarbak.Location = New System.Drawing.Point(152, 26)
        Me.btntarbak.Name = "btntarbak"
        Me.btntarbak.Size = New System.Drawing.Size(57, 25)
        Me.btntarbak.TabIndex = 35
        Me.btntarbak.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(9, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 18)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Tarih :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtx
        '
        Me.dtx.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtx.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtx.Location = New System.Drawing.Point(52, 27)
        Me.dtx.Name = "dtx"
        Me.dtx.Size = New System.Drawing.Size(96, 23)
        Me.dtx.TabIndex = 31
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lvtoplam)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 520)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(220, 131)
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
        Me.lvtoplam.Size = New System.Drawing.Size(220, 112)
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
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.grpx, Me.xsnfx, Me.xkkod, Me.xttskodx, Me.xadx, Me.xozelkod1, Me.xmuhkodx, Me.xbakvfis, Me.xbakch, Me.xsonislemx, Me.xalacakx, Me.xborxbkyx, Me.xteleon, Me.xgsmx, Me.xuetx, Me.xcekbkyx, Me.xriskbkyx, Me.xyetkiliadx, Me.xmailx, Me.xilcex, Me.xillx, Me.xvdx, Me.xvnx})
        Me.lv1.ContextMenuStrip = Me.ContextAKL
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(220, 0)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(922, 651)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 19
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'grpx
        '
        Me.grpx.Tag = "String"
        Me.grpx.Text = "..."
        Me.grpx.Width = 28
        '
        'xsnfx
        '
        Me.xsnfx.Tag = "String"
        Me.xsnfx.Text = "Sınıf"
        '
        'xkkod
        '
        Me.xkkod.Tag = "String"
        Me.xkkod.Text = "Kısa Kod"
        '
        'xttskodx
        '
        Me.xttskodx.Tag = "String"
        Me.xttskodx.Text = "TTS Kodu"
        '
        'xadx
        '
        Me.xadx.Tag = "String"
        Me.xadx.Text = "Ad/Ünvan"
        '
        'xozelkod1
        '
        Me.xozelkod1.Tag = "String"
        Me.xozelkod1.Text = "Özel Kod-1"
        '
        'xmuhkodx
        '
        Me.xmuhkodx.Tag = "String"
        Me.xmuhkodx.Text = "Muh.Kodu"
        '
        'xbakvfis
        '
        Me.xbakvfis.Tag = "numeric"
        Me.xbakvfis.Text = "Bky.V.Fiş"
        Me.xbakvfis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xbakch
        '
        Me.xbakch.Tag = "numeric"
        Me.xbakch.Text = "Bky.C/H"
        Me.xbakch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xsonislemx
        '
        Me.xsonislemx.Tag = "date"
        Me.xsonislemx.Text = "Son İşlem"
        '
        'xalacakx
        '
        Me.xalacakx.Tag = "numeric"
        Me.xalacakx.Text = "Alacak Bky."
        Me.xalacakx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xborxbkyx
        '
        Me.xborxbkyx.Tag = "numeric"
        Me.xborxbkyx.Text = "Borç Bky."
        Me.xborxbkyx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xteleon
        '
        Me.xteleon.Tag = "String"
        Me.xteleon.Text = "Telefon"
        '
        'xgsmx
        '
        Me.xgsmx.Tag = "String"
        Me.xgsmx.Text = "GSM"
        '
        'xuetx
        '
        Me.xuetx.Tag = "numeric"
        Me.xuetx.Text = "UET Bky."
        Me.xuetx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xcekbkyx
        '
        Me.xcekbkyx.Tag = "numeric"
        Me.xcekbkyx.Text = "Çek Bky."
        Me.xcekbkyx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xriskbkyx
        '
        Me.xriskbkyx.Tag = "numeric"
        Me.xriskbkyx.Text = "Risk Bakiye"
        Me.xriskbkyx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xyetkiliadx
        '
        Me.xyetkiliadx.Tag = "String"
        Me.xyetkiliadx.Text = "Yetkili Adı"
        '
        'xmailx
        '
        Me.xmailx.Tag = "String"
        Me.xmailx.Text = "E-Posta"
        '
        'xilcex
        '
        Me.xilcex.Tag = "String"
        Me.xilcex.Text = "İlçe"
        '
        'xillx
        '
        Me.xillx.Tag = "String"
        Me.xillx.Text = "İl"
        '
        'xvdx
        '
        Me.xvdx.Tag = "String"
        Me.xvdx.Text = "V.Dairesi"
        '
        'xvnx
        '
        Me.xvnx.Tag = "String"
        Me.xvnx.Text = "V.Nosu"
        '
        'ContextAKL
        '
        Me.ContextAKL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyenich, Me.cmmkartdetay, Me.ToolStripMenuItem1, Me.cmmhardok, Me.ToolStripMenuItem2, Me.cmmislemler, Me.cmmuygulamalar, Me.cmmgonder, Me.cmmliste})
        Me.ContextAKL.Name = "ContextAKL"
        Me.ContextAKL.Size = New System.Drawing.Size(165, 192)
        '
        'cmmyenich
        '
        Me.cmmyenich.Image = CType(resources.GetObject("cmmyenich.Image"), System.Drawing.Image)
        Me.cmmyenich.Name = "cmmyenich"
        Me.cmmyenich.Size = New System.Drawing.Size(164, 22)
        Me.cmmyenich.Text = "Yeni C/H Kartı"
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
        'cmmislemler
        '
        Me.cmmislemler.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmnaktah, Me.cmmkredkartrahsil, Me.cmmhaveft, Me.ToolStripMenuItem5, Me.cmbukaduzenle, Me.ToolStripMenuItem4, Me.cmmfiszim, Me.cmmhesapmuta})
        Me.cmmislemler.Name = "cmmislemler"
        Me.cmmislemler.Size = New System.Drawing.Size(164, 22)
        Me.cmmislemler.Text = "İşlemler"
        '
        'cmmnaktah
        '
        Me.cmmnaktah.Name = "cmmnaktah"
        Me.cmmnaktah.Size = New System.Drawing.Size(209, 22)
        Me.cmmnaktah.Text = "Yeni Nakit Tahsilat/Tediye"
        '
        'cmmkredkartrahsil
        '
        Me.cmmkredkartrahsil.Name = "cmmkredkartrahsil"
        Me.cmmkredkartrahsil.Size = New System.Drawing.Size(209, 22)
        Me.cmmkredkartrahsil.Text = "Yeni Kredi Kartlı Tahsilat"
        '
        'cmmhaveft
        '
        Me.cmmhaveft.Name = "cmmhaveft"
        Me.cmmhaveft.Size = New System.Drawing.Size(209, 22)
        Me.cmmhaveft.Text = "Yeni Havale/EFT "
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(206, 6)
        '
        'cmbukaduzenle
        '
        Me.cmbukaduzenle.Image = CType(resources.GetObject("cmbukaduzenle.Image"), System.Drawing.Image)
        Me.cmbukaduzenle.Name = "cmbukaduzenle"
        Me.cmbukaduzenle.Size = New System.Drawing.Size(209, 22)
        Me.cmbukaduzenle.Text = "Bu Listede Kayıt Düzenle"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(206, 6)
        '
        'cmmfiszim
        '
        Me.cmmfiszim.Name = "cmmfiszim"
        Me.cmmfiszim.Size = New System.Drawing.Size(209, 22)
        Me.cmmfiszim.Text = "Fiş Zimmetleme"
        '
        'cmmhesapmuta
        '
        Me.cmmhesapmuta.Image = CType(resources.GetObject("cmmhesapmuta.Image"), System.Drawing.Image)
        Me.cmmhesapmuta.Name = "cmmhesapmuta"
        Me.cmmhesapmuta.Size = New System.Drawing.Size(209, 22)
        Me.cmmhesapmuta.Text = "Hesap Mutabakatı"
        '
        'cmmuygulamalar
        '
        Me.cmmuygulamalar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmfiyenfi, Me.cmmfifatuyg, Me.ToolStripMenuItem11, Me.cmmvadfaru, Me.cmmfisodeduz})
        Me.cmmuygulamalar.Name = "cmmuygulamalar"
        Me.cmmuygulamalar.Size = New System.Drawing.Size(164, 22)
        Me.cmmuygulamalar.Text = "Uygulamalar"
        '
        'cmmfiyenfi
        '
        Me.cmmfiyenfi.Image = CType(resources.GetObject("cmmfiyenfi.Image"), System.Drawing.Image)
        Me.cmmfiyenfi.Name = "cmmfiyenfi"
        Me.cmmfiyenfi.Size = New System.Drawing.Size(225, 22)
        Me.cmmfiyenfi.Text = "Fişlere Yeni Fiyat Uygulaması"
        '
        'cmmfifatuyg
        '
        Me.cmmfifatuyg.Name = "cmmfifatuyg"
        Me.cmmfifatuyg.Size = New System.Drawing.Size(225, 22)
        Me.cmmfifatuyg.Text = "Fişlerden Fatura Uygulaması"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(222, 6)
        '
        'cmmvadfaru
        '
        Me.cmmvadfaru.Image = CType(resources.GetObject("cmmvadfaru.Image"), System.Drawing.Image)
        Me.cmmvadfaru.Name = "cmmvadfaru"
        Me.cmmvadfaru.Size = New System.Drawing.Size(225, 22)
        Me.cmmvadfaru.Text = "Vade Farkı Uygulaması"
        '
        'cmmfisodeduz
        '
        Me.cmmfisodeduz.Name = "cmmfisodeduz"
        Me.cmmfisodeduz.Size = New System.Drawing.Size(225, 22)
        Me.cmmfisodeduz.Text = "Fiş Ödeme Düzenlemesi"
        '
        'cmmgonder
        '
        Me.cmmgonder.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmseckasms})
        Me.cmmgonder.Name = "cmmgonder"
        Me.cmmgonder.Size = New System.Drawing.Size(164, 22)
        Me.cmmgonder.Text = "Gönder"
        '
        'cmmseckasms
        '
        Me.cmmseckasms.Name = "cmmseckasms"
        Me.cmmseckasms.Size = New System.Drawing.Size(139, 22)
        Me.cmmseckasms.Text = "SMS Gönder"
        '
        'cmmliste
        '
        Me.cmmliste.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmayarvarsa, Me.cmmexcell, Me.ToolStripMenuItem6, Me.cmmplaksecfiliste, Me.cmmyazdir})
        Me.cmmliste.Name = "cmmliste"
        Me.cmmliste.Size = New System.Drawing.Size(164, 22)
        Me.cmmliste.Text = "Liste"
        '
        'cmmayarvarsa
        '
        Me.cmmayarvarsa.Name = "cmmayarvarsa"
        Me.cmmayarvarsa.Size = New System.Drawing.Size(195, 22)
        Me.cmmayarvarsa.Text = "Varsayılan Ayarlar"
        '
        'cmmexcell
        '
        Me.cmmexcell.Image = CType(resources.GetObject("cmmexcell.Image"), System.Drawing.Image)
        Me.cmmexcell.Name = "cmmexcell"
        Me.cmmexcell.Size = New System.Drawing.Size(195, 22)
        Me.cmmexcell.Text = "Excell'e Gönder"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(192, 6)
        '
        'cmmplaksecfiliste
        '
        Me.cmmplaksecfiliste.Image = CType(resources.GetObject("cmmplaksecfiliste.Image"), System.Drawing.Image)
        Me.cmmplaksecfiliste.Name = "cmmplaksecfiliste"
        Me.cmmplaksecfiliste.Size = New System.Drawing.Size(195, 22)
        Me.cmmplaksecfiliste.Text = "Plaka Seçimli Fiş Listesi"
        '
        'cmmyazdir
        '
        Me.cmmyazdir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StandartListeToolStripMenuItem, Me.cmmsonodmee})
        Me.cmmyazdir.Name = "cmmyazdir"
        Me.cmmyazdir.Size = New System.Drawing.Size(195, 22)
        Me.cmmyazdir.Text = "Yazdır"
        '
        'StandartListeToolStripMenuItem
        '
        Me.StandartListeToolStripMenuItem.Name = "StandartListeToolStripMenuItem"
        Me.StandartListeToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.StandartListeToolStripMenuItem.Text = "Standart"
        '
        'cmmsonodmee
        '
        Me.cmmsonodmee.Name = "cmmsonodmee"
        Me.cmmsonodmee.Size = New System.Drawing.Size(171, 22)
        Me.cmmsonodmee.Text = "Son Ödeme Tarihli"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LBLALTUT)
        Me.GroupBox2.Controls.Add(Me.lvcd)
        Me.GroupBox2.Controls.Add(Me.lvchh)
        Me.GroupBox2.Location = New System.Drawing.Point(239, 212)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(891, 267)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Visible = False
        '
        'LBLALTUT
        '
        Me.LBLALTUT.AutoSize = True
        Me.LBLALTUT.Location = New System.Drawing.Point(32, 243)
        Me.LBLALTUT.Name = "LBLALTUT"
        Me.LBLALTUT.Size = New System.Drawing.Size(13, 13)
        Me.LBLALTUT.TabIndex = 22
        Me.LBLALTUT.Text = "0"
        Me.LBLALTUT.Visible = False
        '
        'lvcd
        '
        Me.lvcd.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xchkodfc, Me.f_belgeidx, Me.fstokkodx, Me.xstokadx, Me.xmiktarx, Me.xbirimfiyatx, Me.xtutarx, Me.xguncelalx, Me.xguncelsatx, Me.xiskontox, Me.xsatirturu, Me.xisklifiyatx, Me.xxyvrdnox, Me.xysbidx, Me.xodetutarx, Me.xodemiktarx, Me.xkalantutarx, Me.xkalanmiktarx})
        Me.lvcd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvcd.FullRowSelect = True
        Me.lvcd.GridLines = True
        Me.lvcd.HideSelection = False
        Me.lvcd.Location = New System.Drawing.Point(9, 134)
        Me.lvcd.MultiSelect = False
        Me.lvcd.Name = "lvcd"
        Me.lvcd.Size = New System.Drawing.Size(610, 104)
        Me.lvcd.TabIndex = 21
        Me.lvcd.UseCompatibleStateImageBehavior = False
        Me.lvcd.View = System.Windows.Forms.View.Details
        '
        'xchkodfc
        '
        Me.xchkodfc.Text = "CH Kod"
        Me.xchkodfc.Width = 28
        '
        'f_belgeidx
        '
        Me.f_belgeidx.Text = "Belge Id"
        '
        'fstokkodx
        '
        Me.fstokkodx.Text = "Stok Kod"
        '
        'xstokadx
        '
        Me.xstokadx.Text = "Stok Adı"
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Miktar"
        '
        'xbirimfiyatx
        '
        Me.xbirimfiyatx.Text = "B.Fiyat"
        Me.xbirimfiyatx.Width = 58
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        '
        'xguncelalx
        '
        Me.xguncelalx.Text = "guncel Al"
        '
        'xguncelsatx
        '
        Me.xguncelsatx.Text = "Güncel Sat"
        '
        'xiskontox
        '
        Me.xiskontox.Text = "ISK"
        '
        'xsatirturu
        '
        Me.xsatirturu.Text = "Satır Türü"
        '
        'xisklifiyatx
        '
        Me.xisklifiyatx.Text = "İsklifiyat"
        '
        'xxyvrdnox
        '
        Me.xxyvrdnox.Text = "VRD No"
        '
        'xysbidx
        '
        Me.xysbidx.Text = "sbid"
        Me.xysbidx.Width = 0
        '
        'xodetutarx
        '
        Me.xodetutarx.Text = "Öde.Tutar"
        '
        'xodemiktarx
        '
        Me.xodemiktarx.Text = "Ode.Mktar"
        '
        'xkalantutarx
        '
        Me.xkalantutarx.Text = "Kalan tutar"
        '
        'xkalanmiktarx
        '
        Me.xkalanmiktarx.Text = "Kalan Miktar"
        '
        'lvchh
        '
        Me.lvchh.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxkodx, Me.xtarihx, Me.xbelgenox, Me.xaciklamax, Me.xborc, Me.xalacak, Me.xbakiyex, Me.xislemturx, Me.xplakax, Me.xkrsturx, Me.xkrskodx, Me.xblgidx, Me.xvrdnox, Me.xftrnox, Me.xvadetarx, Me.xyknox, Me.xodenenx, Me.xkalanx, Me.xltrebakx, Me.xisktutarx, Me.xfsecimx, Me.xkhesapkodx, Me.xiskkodx, Me.xsubex, Me.q_st1, Me.q_sm1, Me.q_sf1, Me.q_st2, Me.q_sm2, Me.q_sf2, Me.xekaciklamax})
        Me.lvchh.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvchh.FullRowSelect = True
        Me.lvchh.GridLines = True
        Me.lvchh.HideSelection = False
        Me.lvchh.Location = New System.Drawing.Point(9, 18)
        Me.lvchh.MultiSelect = False
        Me.lvchh.Name = "lvchh"
        Me.lvchh.Size = New System.Drawing.Size(860, 104)
        Me.lvchh.TabIndex = 20
        Me.lvchh.UseCompatibleStateImageBehavior = False
        Me.lvchh.View = System.Windows.Forms.View.Details
        '
        'xxkodx
        '
        Me.xxkodx.Text = "..."
        Me.xxkodx.Width = 28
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
        'xborc
        '
        Me.xborc.Text = "Borç"
        Me.xborc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xalacak
        '
        Me.xalacak.Text = "Alacak"
        Me.xalacak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xbakiyex
        '
        Me.xbakiyex.Text = "Bakiye"
        Me.xbakiyex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xislemturx
        '
        Me.xislemturx.Text = "İşlem Türü"
        '
        'xplakax
        '
        Me.xplakax.Text = "Plaka"
        '
        'xkrsturx
        '
        Me.xkrsturx.Text = "Karşı Tür"
        Me.xkrsturx.Width = 0
        '
        'xkrskodx
        '
        Me.xkrskodx.Text = "Karşı Kod"
        Me.xkrskodx.Width = 0
        '
        'xblgidx
        '
        Me.xblgidx.Text = "Belge ID"
        '
        'xvrdnox
        '
        Me.xvrdnox.Text = "Vrd.No"
        Me.xvrdnox.Width = 0
        '
        'xftrnox
        '
        Me.xftrnox.Text = "Ftr.No"
        Me.xftrnox.Width = 0
        '
        'xvadetarx
        '
        Me.xvadetarx.Text = "Vade Tarihi"
        '
        'xyknox
        '
        Me.xyknox.Text = "Y.Kasa No"
        '
        'xodenenx
        '
        Me.xodenenx.Text = "Ödenen"
        Me.xodenenx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xkalanx
        '
        Me.xkalanx.Text = "Kalan"
        Me.xkalanx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xltrebakx
        '
        Me.xltrebakx.Text = "Lt.Bakiye"
        Me.xltrebakx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xisktutarx
        '
        Me.xisktutarx.Text = "İskonto Tutar"
        Me.xisktutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xfsecimx
        '
        Me.xfsecimx.Text = "Fiyat Seçimi"
        '
        'xkhesapkodx
        '
        Me.xkhesapkodx.Text = "K.Hesap Kodu"
        '
        'xiskkodx
        '
        Me.xiskkodx.Text = "İsk.Kodu"
        '
        'xsubex
        '
        Me.xsubex.Text = "Şube"
        '
        'q_st1
        '
        Me.q_st1.Text = "Stok-1"
        '
        'q_sm1
        '
        Me.q_sm1.Text = "S.Miktar-1"
        Me.q_sm1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'q_sf1
        '
        Me.q_sf1.Text = "S.B.Fiyat-1"
        Me.q_sf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'q_st2
        '
        Me.q_st2.Text = "Stok-2"
        '
        'q_sm2
        '
        Me.q_sm2.Text = "S.Miktar-2"
        Me.q_sm2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'q_sf2
        '
        Me.q_sf2.Text = "S.B.Fiyat-2"
        Me.q_sf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xekaciklamax
        '
        Me.xekaciklamax.Text = "Ek Açıklama"
        '
        'frm_chliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1142, 686)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.Panelsol)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.tstrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_chliste"
        Me.Text = "Müşteri-Satıcı Listesi"
        Me.tstrip.ResumeLayout(False)
        Me.tstrip.PerformLayout()
        Me.Panelsol.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuTV.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ContextAKL.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
