Partial Class frm_chyeni
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_chyeni))
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_yeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_kaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_duzelt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_sil = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_vazgec = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblgrpint = New System.Windows.Forms.Label()
        Me.lbldurum = New System.Windows.Forms.Label()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.chkwe = New System.Windows.Forms.CheckBox()
        Me.chk_veresiye = New System.Windows.Forms.CheckBox()
        Me.chk_satici = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.chk_yonkilit = New System.Windows.Forms.CheckBox()
        Me.chk_sms = New System.Windows.Forms.CheckBox()
        Me.txttc = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtvn = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtvd = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtill = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtilce = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtadres = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtweb = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtmail = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtgsm = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtfax = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txttel2 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txttel1 = New System.Windows.Forms.TextBox()
        Me.cmbsnf = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtprjkod = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtuetakip = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtmuhkod = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtozelkod = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtyetkili = New System.Windows.Forms.TextBox()
        Me.cmbgrp = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtotokod = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtkod = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtad = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtvade_vfis = New System.Windows.Forms.TextBox()
        Me.txtisk_fat = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtisk_vfis = New System.Windows.Forms.TextBox()
        Me.txtlmt_dislem = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtlmt_vislem = New System.Windows.Forms.TextBox()
        Me.txtlmt_dgenel = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtlmt_vgenel = New System.Windows.Forms.TextBox()
        Me.GroupBak = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtchbak = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.btn_ekleresim = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupSet2 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupSet3 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupSet4 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtvade_gun = New System.Windows.Forms.TextBox()
        Me.cmb_vad = New System.Windows.Forms.ComboBox()
        Me.txtvade_fat = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.rdozl = New System.Windows.Forms.RadioButton()
        Me.rdstd = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lvplaka = New System.Windows.Forms.ListView()
        Me.idx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xplakax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsurucux = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextPlaka = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmplkadetay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmsecsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnyeniplaka = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lvanal = New System.Windows.Forms.ListView()
        Me.xxislemxxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxtoplamxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnanal = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.txtchnot = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnyeninot = New System.Windows.Forms.Button()
        Me.lblsnfint = New System.Windows.Forms.Label()
        Me.lblgelensinif = New System.Windows.Forms.Label()
        Me.lblgelengrup = New System.Windows.Forms.Label()
        Me.lblresimyol = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.GroupBak.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupSet2.SuspendLayout()
        Me.GroupSet3.SuspendLayout()
        Me.GroupSet4.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.ContextPlaka.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'img16
        '
        Me.img16.ImageStream = CType(resources.GetObject("img16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img16.TransparentColor = System.Drawing.Color.Transparent
        Me.img16.Images.SetKeyName(0, "_invoice.png")
        Me.img16.Images.SetKeyName(1, "chart-pie-separate.png")
        Me.img16.Images.SetKeyName(2, "zone-resize.png")
        Me.img16.Images.SetKeyName(3, "plaka-icon.png")
        Me.img16.Images.SetKeyName(4, "notice.png")
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "ui-toolbar.png")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 558)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1028, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(102, 17)
        Me.tl_mesaj.Text = "İşlem Bekleniyor.."
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1028, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'cmkaismenu
        '
        Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_yeni, Me.cmm_kaydet, Me.cmm_duzelt, Me.ToolStripMenuItem1, Me.cmm_sil, Me.ToolStripMenuItem2, Me.cmm_vazgec})
        Me.cmkaismenu.Name = "cmkaismenu"
        Me.cmkaismenu.Size = New System.Drawing.Size(60, 20)
        Me.cmkaismenu.Text = "İşlemler"
        '
        'cmm_yeni
        '
        Me.cmm_yeni.Name = "cmm_yeni"
        Me.cmm_yeni.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmm_yeni.Size = New System.Drawing.Size(129, 22)
        Me.cmm_yeni.Text = "Yeni"
        '
        'cmm_kaydet
        '
        Me.cmm_kaydet.Image = CType(resources.GetObject("cmm_kaydet.Image"), System.Drawing.Image)
        Me.cmm_kaydet.Name = "cmm_kaydet"
        Me.cmm_kaydet.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmm_kaydet.Size = New System.Drawing.Size(129, 22)
        Me.cmm_kaydet.Text = "Kaydet"
        '
        'cmm_duzelt
        '
        Me.cmm_duzelt.Name = "cmm_duzelt"
        Me.cmm_duzelt.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.cmm_duzelt.Size = New System.Drawing.Size(129, 22)
        Me.cmm_duzelt.Text = "Düzelt"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(126, 6)
        '
        'cmm_sil
        '
        Me.cmm_sil.Image = CType(resources.GetObject("cmm_sil.Image"), System.Drawing.Image)
        Me.cmm_sil.Name = "cmm_sil"
        Me.cmm_sil.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.cmm_sil.Size = New System.Drawing.Size(129, 22)
        Me.cmm_sil.Text = "Sil"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(126, 6)
        '
        'cmm_vazgec
        '
        Me.cmm_vazgec.Image = CType(resources.GetObject("cmm_vazgec.Image"), System.Drawing.Image)
        Me.cmm_vazgec.Name = "cmm_vazgec"
        Me.cmm_vazgec.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.cmm_vazgec.Size = New System.Drawing.Size(129, 22)
        Me.cmm_vazgec.Text = "Vazgeç"
        '
        'lblgrpint
        '
        Me.lblgrpint.AutoSize = True
        Me.lblgrpint.Location = New System.Drawing.Point(144, 532)
        Me.lblgrpint.Name = "lblgrpint"
        Me.lblgrpint.Size = New System.Drawing.Size(13, 13)
        Me.lblgrpint.TabIndex = 35
        Me.lblgrpint.Text = "0"
        Me.lblgrpint.Visible = False
        '
        'lbldurum
        '
        Me.lbldurum.AutoSize = True
        Me.lbldurum.Location = New System.Drawing.Point(117, 532)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(10, 13)
        Me.lbldurum.TabIndex = 34
        Me.lbldurum.Text = "-"
        Me.lbldurum.Visible = False
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(7, 525)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(79, 30)
        Me.btnvazgec.TabIndex = 33
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(772, 525)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnyeni.Size = New System.Drawing.Size(86, 30)
        Me.btnyeni.TabIndex = 29
        Me.btnyeni.Text = "&Yeni C/H"
        Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(864, 525)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(79, 30)
        Me.btnkaydet.TabIndex = 33
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(949, 525)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 30)
        Me.btnkapat.TabIndex = 32
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.chkwe)
        Me.GroupSet1.Controls.Add(Me.chk_veresiye)
        Me.GroupSet1.Controls.Add(Me.chk_satici)
        Me.GroupSet1.Controls.Add(Me.Label13)
        Me.GroupSet1.Controls.Add(Me.chk_yonkilit)
        Me.GroupSet1.Controls.Add(Me.chk_sms)
        Me.GroupSet1.Controls.Add(Me.txttc)
        Me.GroupSet1.Controls.Add(Me.Label32)
        Me.GroupSet1.Controls.Add(Me.txtvn)
        Me.GroupSet1.Controls.Add(Me.Label33)
        Me.GroupSet1.Controls.Add(Me.txtvd)
        Me.GroupSet1.Controls.Add(Me.Label34)
        Me.GroupSet1.Controls.Add(Me.txtill)
        Me.GroupSet1.Controls.Add(Me.Label35)
        Me.GroupSet1.Controls.Add(Me.txtilce)
        Me.GroupSet1.Controls.Add(Me.Label31)
        Me.GroupSet1.Controls.Add(Me.txtadres)
        Me.GroupSet1.Controls.Add(Me.Label30)
        Me.GroupSet1.Controls.Add(Me.txtweb)
        Me.GroupSet1.Controls.Add(Me.Label29)
        Me.GroupSet1.Controls.Add(Me.txtmail)
        Me.GroupSet1.Controls.Add(Me.Label15)
        Me.GroupSet1.Controls.Add(Me.txtgsm)
        Me.GroupSet1.Controls.Add(Me.Label17)
        Me.GroupSet1.Controls.Add(Me.txtfax)
        Me.GroupSet1.Controls.Add(Me.Label18)
        Me.GroupSet1.Controls.Add(Me.txttel2)
        Me.GroupSet1.Controls.Add(Me.Label28)
        Me.GroupSet1.Controls.Add(Me.txttel1)
        Me.GroupSet1.Controls.Add(Me.cmbsnf)
        Me.GroupSet1.Controls.Add(Me.Label21)
        Me.GroupSet1.Controls.Add(Me.Label7)
        Me.GroupSet1.Controls.Add(Me.txtprjkod)
        Me.GroupSet1.Controls.Add(Me.Label8)
        Me.GroupSet1.Controls.Add(Me.txtuetakip)
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.txtmuhkod)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.txtozelkod)
        Me.GroupSet1.Controls.Add(Me.Label6)
        Me.GroupSet1.Controls.Add(Me.txtyetkili)
        Me.GroupSet1.Controls.Add(Me.cmbgrp)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Controls.Add(Me.Label5)
        Me.GroupSet1.Controls.Add(Me.txtotokod)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.txtkod)
        Me.GroupSet1.Controls.Add(Me.Label20)
        Me.GroupSet1.Controls.Add(Me.txtad)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 25)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(549, 497)
        Me.GroupSet1.TabIndex = 30
        Me.GroupSet1.TabStop = False
        '
        'chkwe
        '
        Me.chkwe.AutoSize = True
        Me.chkwe.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chkwe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkwe.Location = New System.Drawing.Point(435, 468)
        Me.chkwe.Name = "chkwe"
        Me.chkwe.Size = New System.Drawing.Size(100, 18)
        Me.chkwe.TabIndex = 38
        Me.chkwe.Text = "Web Entegre"
        Me.chkwe.UseVisualStyleBackColor = True
        '
        'chk_veresiye
        '
        Me.chk_veresiye.AutoSize = True
        Me.chk_veresiye.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chk_veresiye.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chk_veresiye.Location = New System.Drawing.Point(346, 468)
        Me.chk_veresiye.Name = "chk_veresiye"
        Me.chk_veresiye.Size = New System.Drawing.Size(72, 18)
        Me.chk_veresiye.TabIndex = 37
        Me.chk_veresiye.Text = "Veresiye"
        Me.chk_veresiye.UseVisualStyleBackColor = True
        '
        'chk_satici
        '
        Me.chk_satici.AutoSize = True
        Me.chk_satici.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chk_satici.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chk_satici.Location = New System.Drawing.Point(97, 468)
        Me.chk_satici.Name = "chk_satici"
        Me.chk_satici.Size = New System.Drawing.Size(54, 18)
        Me.chk_satici.TabIndex = 34
        Me.chk_satici.Text = "Satıcı"
        Me.chk_satici.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(7, 429)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 17)
        Me.Label13.TabIndex = 206
        Me.Label13.Text = "TC Kimlik :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chk_yonkilit
        '
        Me.chk_yonkilit.AutoSize = True
        Me.chk_yonkilit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chk_yonkilit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chk_yonkilit.Location = New System.Drawing.Point(233, 468)
        Me.chk_yonkilit.Name = "chk_yonkilit"
        Me.chk_yonkilit.Size = New System.Drawing.Size(96, 18)
        Me.chk_yonkilit.TabIndex = 36
        Me.chk_yonkilit.Text = "Yönetici Kilidi"
        Me.chk_yonkilit.UseVisualStyleBackColor = True
        '
        'chk_sms
        '
        Me.chk_sms.AutoSize = True
        Me.chk_sms.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chk_sms.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chk_sms.Location = New System.Drawing.Point(168, 468)
        Me.chk_sms.Name = "chk_sms"
        Me.chk_sms.Size = New System.Drawing.Size(48, 18)
        Me.chk_sms.TabIndex = 35
        Me.chk_sms.Text = "Sms"
        Me.chk_sms.UseVisualStyleBackColor = True
        '
        'txttc
        '
        Me.txttc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttc.Location = New System.Drawing.Point(97, 426)
        Me.txttc.MaxLength = 20
        Me.txttc.Name = "txttc"
        Me.txttc.Size = New System.Drawing.Size(143, 22)
        Me.txttc.TabIndex = 22
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(268, 399)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(119, 17)
        Me.Label32.TabIndex = 204
        Me.Label32.Text = "V.No :"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtvn
        '
        Me.txtvn.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtvn.Location = New System.Drawing.Point(393, 396)
        Me.txtvn.MaxLength = 20
        Me.txtvn.Name = "txtvn"
        Me.txtvn.Size = New System.Drawing.Size(143, 22)
        Me.txtvn.TabIndex = 21
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(7, 399)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(84, 17)
        Me.Label33.TabIndex = 203
        Me.Label33.Text = "V.Dairesi :"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtvd
        '
        Me.txtvd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtvd.Location = New System.Drawing.Point(97, 396)
        Me.txtvd.MaxLength = 30
        Me.txtvd.Name = "txtvd"
        Me.txtvd.Size = New System.Drawing.Size(143, 22)
        Me.txtvd.TabIndex = 20
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(268, 368)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(119, 17)
        Me.Label34.TabIndex = 202
        Me.Label34.Text = "İl :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtill
        '
        Me.txtill.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtill.Location = New System.Drawing.Point(393, 366)
        Me.txtill.MaxLength = 30
        Me.txtill.Name = "txtill"
        Me.txtill.Size = New System.Drawing.Size(143, 22)
        Me.txtill.TabIndex = 19
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(7, 368)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(84, 17)
        Me.Label35.TabIndex = 201
        Me.Label35.Text = "İlçe :"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtilce
        '
        Me.txtilce.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtilce.Location = New System.Drawing.Point(97, 366)
        Me.txtilce.MaxLength = 30
        Me.txtilce.Name = "txtilce"
        Me.txtilce.Size = New System.Drawing.Size(143, 22)
        Me.txtilce.TabIndex = 18
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(7, 317)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(84, 17)
        Me.Label31.TabIndex = 196
        Me.Label31.Text = "Adres :"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtadres
        '
        Me.txtadres.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtadres.Location = New System.Drawing.Point(97, 315)
        Me.txtadres.MaxLength = 200
        Me.txtadres.Multiline = True
        Me.txtadres.Name = "txtadres"
        Me.txtadres.Size = New System.Drawing.Size(439, 43)
        Me.txtadres.TabIndex = 17
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(7, 287)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(84, 17)
        Me.Label30.TabIndex = 194
        Me.Label30.Text = "Web :"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtweb
        '
        Me.txtweb.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtweb.Location = New System.Drawing.Point(97, 285)
        Me.txtweb.MaxLength = 80
        Me.txtweb.Name = "txtweb"
        Me.txtweb.Size = New System.Drawing.Size(439, 22)
        Me.txtweb.TabIndex = 16
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(7, 258)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(84, 17)
        Me.Label29.TabIndex = 192
        Me.Label29.Text = "E-Mail :"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtmail
        '
        Me.txtmail.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtmail.Location = New System.Drawing.Point(97, 255)
        Me.txtmail.MaxLength = 80
        Me.txtmail.Name = "txtmail"
        Me.txtmail.Size = New System.Drawing.Size(439, 22)
        Me.txtmail.TabIndex = 15
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(268, 228)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(119, 17)
        Me.Label15.TabIndex = 190
        Me.Label15.Text = "Gsm No :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtgsm
        '
        Me.txtgsm.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtgsm.Location = New System.Drawing.Point(393, 225)
        Me.txtgsm.MaxLength = 11
        Me.txtgsm.Name = "txtgsm"
        Me.txtgsm.Size = New System.Drawing.Size(143, 22)
        Me.txtgsm.TabIndex = 14
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(7, 228)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 17)
        Me.Label17.TabIndex = 189
        Me.Label17.Text = "Fax :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtfax
        '
        Me.txtfax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtfax.Location = New System.Drawing.Point(97, 225)
        Me.txtfax.MaxLength = 20
        Me.txtfax.Name = "txtfax"
        Me.txtfax.Size = New System.Drawing.Size(143, 22)
        Me.txtfax.TabIndex = 13
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(268, 197)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(119, 17)
        Me.Label18.TabIndex = 188
        Me.Label18.Text = "Telefon-2 :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txttel2
        '
        Me.txttel2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttel2.Location = New System.Drawing.Point(393, 195)
        Me.txttel2.MaxLength = 20
        Me.txttel2.Name = "txttel2"
        Me.txttel2.Size = New System.Drawing.Size(143, 22)
        Me.txttel2.TabIndex = 12
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(7, 197)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(84, 17)
        Me.Label28.TabIndex = 187
        Me.Label28.Text = "Telefon-1 :"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txttel1
        '
        Me.txttel1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttel1.Location = New System.Drawing.Point(97, 195)
        Me.txttel1.MaxLength = 20
        Me.txttel1.Name = "txttel1"
        Me.txttel1.Size = New System.Drawing.Size(143, 22)
        Me.txttel1.TabIndex = 11
        '
        'cmbsnf
        '
        Me.cmbsnf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsnf.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbsnf.FormattingEnabled = True
        Me.cmbsnf.Location = New System.Drawing.Point(393, 15)
        Me.cmbsnf.Name = "cmbsnf"
        Me.cmbsnf.Size = New System.Drawing.Size(143, 22)
        Me.cmbsnf.TabIndex = 2
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(303, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(84, 17)
        Me.Label21.TabIndex = 181
        Me.Label21.Text = "Sınıf :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(268, 167)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(119, 17)
        Me.Label7.TabIndex = 163
        Me.Label7.Text = "Proje Kodu :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtprjkod
        '
        Me.txtprjkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtprjkod.Location = New System.Drawing.Point(393, 165)
        Me.txtprjkod.MaxLength = 20
        Me.txtprjkod.Name = "txtprjkod"
        Me.txtprjkod.Size = New System.Drawing.Size(143, 22)
        Me.txtprjkod.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(7, 167)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 17)
        Me.Label8.TabIndex = 162
        Me.Label8.Text = "Ü.E.Takip :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtuetakip
        '
        Me.txtuetakip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtuetakip.Location = New System.Drawing.Point(97, 165)
        Me.txtuetakip.MaxLength = 20
        Me.txtuetakip.Name = "txtuetakip"
        Me.txtuetakip.Size = New System.Drawing.Size(143, 22)
        Me.txtuetakip.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(268, 138)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 17)
        Me.Label1.TabIndex = 159
        Me.Label1.Text = "Muh.Kodu :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtmuhkod
        '
        Me.txtmuhkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtmuhkod.Location = New System.Drawing.Point(393, 135)
        Me.txtmuhkod.MaxLength = 30
        Me.txtmuhkod.Name = "txtmuhkod"
        Me.txtmuhkod.Size = New System.Drawing.Size(143, 22)
        Me.txtmuhkod.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(7, 138)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 17)
        Me.Label3.TabIndex = 158
        Me.Label3.Text = "Özel Kod :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtozelkod
        '
        Me.txtozelkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtozelkod.Location = New System.Drawing.Point(97, 135)
        Me.txtozelkod.MaxLength = 30
        Me.txtozelkod.Name = "txtozelkod"
        Me.txtozelkod.Size = New System.Drawing.Size(143, 22)
        Me.txtozelkod.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(7, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 17)
        Me.Label6.TabIndex = 155
        Me.Label6.Text = "Yetkili :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtyetkili
        '
        Me.txtyetkili.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtyetkili.Location = New System.Drawing.Point(97, 105)
        Me.txtyetkili.MaxLength = 100
        Me.txtyetkili.Name = "txtyetkili"
        Me.txtyetkili.Size = New System.Drawing.Size(439, 22)
        Me.txtyetkili.TabIndex = 6
        '
        'cmbgrp
        '
        Me.cmbgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgrp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbgrp.FormattingEnabled = True
        Me.cmbgrp.Location = New System.Drawing.Point(97, 15)
        Me.cmbgrp.Name = "cmbgrp"
        Me.cmbgrp.Size = New System.Drawing.Size(143, 22)
        Me.cmbgrp.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(7, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 17)
        Me.Label4.TabIndex = 153
        Me.Label4.Text = "Grup :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(268, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 17)
        Me.Label5.TabIndex = 149
        Me.Label5.Text = "Otomasyon Kodu :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtotokod
        '
        Me.txtotokod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtotokod.Location = New System.Drawing.Point(393, 45)
        Me.txtotokod.MaxLength = 30
        Me.txtotokod.Name = "txtotokod"
        Me.txtotokod.Size = New System.Drawing.Size(143, 22)
        Me.txtotokod.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(7, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 17)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "Kısa Kod :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtkod
        '
        Me.txtkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkod.ForeColor = System.Drawing.Color.Maroon
        Me.txtkod.Location = New System.Drawing.Point(97, 45)
        Me.txtkod.MaxLength = 30
        Me.txtkod.Name = "txtkod"
        Me.txtkod.Size = New System.Drawing.Size(143, 22)
        Me.txtkod.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(7, 77)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(84, 17)
        Me.Label20.TabIndex = 146
        Me.Label20.Text = "Ad-Ünvan :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtad
        '
        Me.txtad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtad.Location = New System.Drawing.Point(97, 75)
        Me.txtad.MaxLength = 100
        Me.txtad.Name = "txtad"
        Me.txtad.Size = New System.Drawing.Size(439, 22)
        Me.txtad.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(13, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 17)
        Me.Label16.TabIndex = 177
        Me.Label16.Text = "Vrs.Fişi :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtvade_vfis
        '
        Me.txtvade_vfis.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtvade_vfis.Location = New System.Drawing.Point(103, 54)
        Me.txtvade_vfis.MaxLength = 4
        Me.txtvade_vfis.Name = "txtvade_vfis"
        Me.txtvade_vfis.Size = New System.Drawing.Size(72, 22)
        Me.txtvade_vfis.TabIndex = 29
        Me.txtvade_vfis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtisk_fat
        '
        Me.txtisk_fat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtisk_fat.Location = New System.Drawing.Point(274, 39)
        Me.txtisk_fat.MaxLength = 5
        Me.txtisk_fat.Name = "txtisk_fat"
        Me.txtisk_fat.Size = New System.Drawing.Size(113, 22)
        Me.txtisk_fat.TabIndex = 28
        Me.txtisk_fat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(13, 42)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 17)
        Me.Label14.TabIndex = 173
        Me.Label14.Text = "İskonto % :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtisk_vfis
        '
        Me.txtisk_vfis.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtisk_vfis.Location = New System.Drawing.Point(103, 39)
        Me.txtisk_vfis.MaxLength = 5
        Me.txtisk_vfis.Name = "txtisk_vfis"
        Me.txtisk_vfis.Size = New System.Drawing.Size(113, 22)
        Me.txtisk_vfis.TabIndex = 27
        Me.txtisk_vfis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtlmt_dislem
        '
        Me.txtlmt_dislem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtlmt_dislem.Location = New System.Drawing.Point(274, 68)
        Me.txtlmt_dislem.MaxLength = 20
        Me.txtlmt_dislem.Name = "txtlmt_dislem"
        Me.txtlmt_dislem.Size = New System.Drawing.Size(113, 22)
        Me.txtlmt_dislem.TabIndex = 26
        Me.txtlmt_dislem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(13, 70)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 17)
        Me.Label11.TabIndex = 169
        Me.Label11.Text = "İşlem Limiti :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtlmt_vislem
        '
        Me.txtlmt_vislem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtlmt_vislem.Location = New System.Drawing.Point(103, 68)
        Me.txtlmt_vislem.MaxLength = 20
        Me.txtlmt_vislem.Name = "txtlmt_vislem"
        Me.txtlmt_vislem.Size = New System.Drawing.Size(113, 22)
        Me.txtlmt_vislem.TabIndex = 25
        Me.txtlmt_vislem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtlmt_dgenel
        '
        Me.txtlmt_dgenel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtlmt_dgenel.Location = New System.Drawing.Point(274, 39)
        Me.txtlmt_dgenel.MaxLength = 20
        Me.txtlmt_dgenel.Name = "txtlmt_dgenel"
        Me.txtlmt_dgenel.Size = New System.Drawing.Size(113, 22)
        Me.txtlmt_dgenel.TabIndex = 24
        Me.txtlmt_dgenel.Text = "0"
        Me.txtlmt_dgenel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(13, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 17)
        Me.Label10.TabIndex = 166
        Me.Label10.Text = "Genel Limit :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtlmt_vgenel
        '
        Me.txtlmt_vgenel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtlmt_vgenel.Location = New System.Drawing.Point(103, 39)
        Me.txtlmt_vgenel.MaxLength = 20
        Me.txtlmt_vgenel.Name = "txtlmt_vgenel"
        Me.txtlmt_vgenel.Size = New System.Drawing.Size(113, 22)
        Me.txtlmt_vgenel.TabIndex = 23
        Me.txtlmt_vgenel.Text = "0"
        Me.txtlmt_vgenel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBak
        '
        Me.GroupBak.Controls.Add(Me.Label19)
        Me.GroupBak.Controls.Add(Me.txtchbak)
        Me.GroupBak.Enabled = False
        Me.GroupBak.Location = New System.Drawing.Point(6, 396)
        Me.GroupBak.Name = "GroupBak"
        Me.GroupBak.Size = New System.Drawing.Size(241, 60)
        Me.GroupBak.TabIndex = 36
        Me.GroupBak.TabStop = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(7, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(87, 17)
        Me.Label19.TabIndex = 179
        Me.Label19.Text = "C/H Bakiye :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtchbak
        '
        Me.txtchbak.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtchbak.ForeColor = System.Drawing.Color.Maroon
        Me.txtchbak.Location = New System.Drawing.Point(103, 22)
        Me.txtchbak.MaxLength = 14
        Me.txtchbak.Name = "txtchbak"
        Me.txtchbak.Size = New System.Drawing.Size(113, 22)
        Me.txtchbak.TabIndex = 178
        Me.txtchbak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.ImageList = Me.img16
        Me.TabControl1.Location = New System.Drawing.Point(562, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(464, 492)
        Me.TabControl1.TabIndex = 37
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.btn_ekleresim)
        Me.TabPage4.Controls.Add(Me.PictureBox1)
        Me.TabPage4.Controls.Add(Me.GroupSet2)
        Me.TabPage4.Controls.Add(Me.GroupSet3)
        Me.TabPage4.Controls.Add(Me.GroupSet4)
        Me.TabPage4.Controls.Add(Me.GroupBak)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(456, 465)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Diğer "
        '
        'btn_ekleresim
        '
        Me.btn_ekleresim.Location = New System.Drawing.Point(422, 432)
        Me.btn_ekleresim.Name = "btn_ekleresim"
        Me.btn_ekleresim.Size = New System.Drawing.Size(24, 24)
        Me.btn_ekleresim.TabIndex = 42
        Me.btn_ekleresim.Text = "+"
        Me.btn_ekleresim.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(257, 217)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(189, 239)
        Me.PictureBox1.TabIndex = 41
        Me.PictureBox1.TabStop = False
        '
        'GroupSet2
        '
        Me.GroupSet2.Controls.Add(Me.Label23)
        Me.GroupSet2.Controls.Add(Me.txtlmt_vgenel)
        Me.GroupSet2.Controls.Add(Me.Label22)
        Me.GroupSet2.Controls.Add(Me.txtlmt_dislem)
        Me.GroupSet2.Controls.Add(Me.Label11)
        Me.GroupSet2.Controls.Add(Me.txtlmt_vislem)
        Me.GroupSet2.Controls.Add(Me.Label10)
        Me.GroupSet2.Controls.Add(Me.txtlmt_dgenel)
        Me.GroupSet2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupSet2.Location = New System.Drawing.Point(6, 6)
        Me.GroupSet2.Name = "GroupSet2"
        Me.GroupSet2.Size = New System.Drawing.Size(440, 107)
        Me.GroupSet2.TabIndex = 38
        Me.GroupSet2.TabStop = False
        Me.GroupSet2.Text = "Limitler"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(274, 19)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(113, 17)
        Me.Label23.TabIndex = 173
        Me.Label23.Text = "Diğer İşlemler"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(103, 19)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(113, 17)
        Me.Label22.TabIndex = 172
        Me.Label22.Text = "Veresiye Fişleri"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupSet3
        '
        Me.GroupSet3.Controls.Add(Me.Label9)
        Me.GroupSet3.Controls.Add(Me.Label12)
        Me.GroupSet3.Controls.Add(Me.txtisk_vfis)
        Me.GroupSet3.Controls.Add(Me.Label14)
        Me.GroupSet3.Controls.Add(Me.txtisk_fat)
        Me.GroupSet3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupSet3.Location = New System.Drawing.Point(6, 123)
        Me.GroupSet3.Name = "GroupSet3"
        Me.GroupSet3.Size = New System.Drawing.Size(440, 78)
        Me.GroupSet3.TabIndex = 39
        Me.GroupSet3.TabStop = False
        Me.GroupSet3.Text = "İskontolar"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(274, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 17)
        Me.Label9.TabIndex = 175
        Me.Label9.Text = "Fatura"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(103, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(113, 17)
        Me.Label12.TabIndex = 174
        Me.Label12.Text = "Veresiye Fişi"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupSet4
        '
        Me.GroupSet4.Controls.Add(Me.Label26)
        Me.GroupSet4.Controls.Add(Me.Label27)
        Me.GroupSet4.Controls.Add(Me.txtvade_gun)
        Me.GroupSet4.Controls.Add(Me.cmb_vad)
        Me.GroupSet4.Controls.Add(Me.txtvade_fat)
        Me.GroupSet4.Controls.Add(Me.Label25)
        Me.GroupSet4.Controls.Add(Me.rdozl)
        Me.GroupSet4.Controls.Add(Me.rdstd)
        Me.GroupSet4.Controls.Add(Me.Label24)
        Me.GroupSet4.Controls.Add(Me.txtvade_vfis)
        Me.GroupSet4.Controls.Add(Me.Label16)
        Me.GroupSet4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupSet4.Location = New System.Drawing.Point(6, 211)
        Me.GroupSet4.Name = "GroupSet4"
        Me.GroupSet4.Size = New System.Drawing.Size(241, 180)
        Me.GroupSet4.TabIndex = 40
        Me.GroupSet4.TabStop = False
        Me.GroupSet4.Text = "Vade Düzeni"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(13, 115)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(84, 15)
        Me.Label26.TabIndex = 187
        Me.Label26.Text = "Özel Vade Türü :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(18, 145)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 14)
        Me.Label27.TabIndex = 186
        Me.Label27.Text = "Vade Gün :"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtvade_gun
        '
        Me.txtvade_gun.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtvade_gun.Location = New System.Drawing.Point(103, 142)
        Me.txtvade_gun.MaxLength = 3
        Me.txtvade_gun.Name = "txtvade_gun"
        Me.txtvade_gun.Size = New System.Drawing.Size(72, 22)
        Me.txtvade_gun.TabIndex = 32
        Me.txtvade_gun.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb_vad
        '
        Me.cmb_vad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_vad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmb_vad.FormattingEnabled = True
        Me.cmb_vad.Location = New System.Drawing.Point(103, 114)
        Me.cmb_vad.Name = "cmb_vad"
        Me.cmb_vad.Size = New System.Drawing.Size(131, 22)
        Me.cmb_vad.TabIndex = 31
        '
        'txtvade_fat
        '
        Me.txtvade_fat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtvade_fat.Location = New System.Drawing.Point(103, 82)
        Me.txtvade_fat.MaxLength = 4
        Me.txtvade_fat.Name = "txtvade_fat"
        Me.txtvade_fat.Size = New System.Drawing.Size(72, 22)
        Me.txtvade_fat.TabIndex = 30
        Me.txtvade_fat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(13, 84)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(84, 15)
        Me.Label25.TabIndex = 182
        Me.Label25.Text = "Fatura :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'rdozl
        '
        Me.rdozl.AutoSize = True
        Me.rdozl.Location = New System.Drawing.Point(187, 25)
        Me.rdozl.Name = "rdozl"
        Me.rdozl.Size = New System.Drawing.Size(48, 18)
        Me.rdozl.TabIndex = 40
        Me.rdozl.Text = "Özel"
        Me.rdozl.UseVisualStyleBackColor = True
        '
        'rdstd
        '
        Me.rdstd.AutoSize = True
        Me.rdstd.Checked = True
        Me.rdstd.Location = New System.Drawing.Point(109, 25)
        Me.rdstd.Name = "rdstd"
        Me.rdstd.Size = New System.Drawing.Size(72, 18)
        Me.rdstd.TabIndex = 39
        Me.rdstd.TabStop = True
        Me.rdstd.Text = "Standart"
        Me.rdstd.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(19, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(84, 17)
        Me.Label24.TabIndex = 178
        Me.Label24.Text = "Vade Tipi :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lvplaka)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.ImageIndex = 3
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(456, 465)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Plakalar "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lvplaka
        '
        Me.lvplaka.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.idx, Me.xchkodx, Me.xplakax, Me.xsurucux})
        Me.lvplaka.ContextMenuStrip = Me.ContextPlaka
        Me.lvplaka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvplaka.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvplaka.FullRowSelect = True
        Me.lvplaka.GridLines = True
        Me.lvplaka.HideSelection = False
        Me.lvplaka.Location = New System.Drawing.Point(3, 3)
        Me.lvplaka.MultiSelect = False
        Me.lvplaka.Name = "lvplaka"
        Me.lvplaka.Size = New System.Drawing.Size(450, 431)
        Me.lvplaka.SmallImageList = Me.img24
        Me.lvplaka.TabIndex = 13
        Me.lvplaka.UseCompatibleStateImageBehavior = False
        Me.lvplaka.View = System.Windows.Forms.View.Details
        '
        'idx
        '
        Me.idx.Text = "..."
        Me.idx.Width = 30
        '
        'xchkodx
        '
        Me.xchkodx.Text = "C/H Kod"
        Me.xchkodx.Width = 0
        '
        'xplakax
        '
        Me.xplakax.Text = "Plaka"
        Me.xplakax.Width = 180
        '
        'xsurucux
        '
        Me.xsurucux.Text = "Sürücü"
        Me.xsurucux.Width = 200
        '
        'ContextPlaka
        '
        Me.ContextPlaka.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmplkadetay, Me.ToolStripMenuItem3, Me.cmmsecsil})
        Me.ContextPlaka.Name = "ContextPlaka"
        Me.ContextPlaka.Size = New System.Drawing.Size(157, 54)
        '
        'cmmplkadetay
        '
        Me.cmmplkadetay.Name = "cmmplkadetay"
        Me.cmmplkadetay.Size = New System.Drawing.Size(156, 22)
        Me.cmmplkadetay.Text = "Plaka Detayı"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(153, 6)
        '
        'cmmsecsil
        '
        Me.cmmsecsil.Image = CType(resources.GetObject("cmmsecsil.Image"), System.Drawing.Image)
        Me.cmmsecsil.Name = "cmmsecsil"
        Me.cmmsecsil.Size = New System.Drawing.Size(156, 22)
        Me.cmmsecsil.Text = "Seçili Plakayı Sil"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnyeniplaka)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 434)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(450, 28)
        Me.Panel1.TabIndex = 15
        '
        'btnyeniplaka
        '
        Me.btnyeniplaka.Image = CType(resources.GetObject("btnyeniplaka.Image"), System.Drawing.Image)
        Me.btnyeniplaka.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeniplaka.Location = New System.Drawing.Point(357, 1)
        Me.btnyeniplaka.Name = "btnyeniplaka"
        Me.btnyeniplaka.Padding = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.btnyeniplaka.Size = New System.Drawing.Size(90, 25)
        Me.btnyeniplaka.TabIndex = 14
        Me.btnyeniplaka.Text = "Yeni Plaka"
        Me.btnyeniplaka.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeniplaka.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lvanal)
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(456, 465)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "İşlem Analizi "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lvanal
        '
        Me.lvanal.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxislemxxx, Me.xxtoplamxx})
        Me.lvanal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvanal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvanal.FullRowSelect = True
        Me.lvanal.GridLines = True
        Me.lvanal.HideSelection = False
        Me.lvanal.Location = New System.Drawing.Point(3, 3)
        Me.lvanal.Name = "lvanal"
        Me.lvanal.Size = New System.Drawing.Size(450, 431)
        Me.lvanal.SmallImageList = Me.img24
        Me.lvanal.TabIndex = 14
        Me.lvanal.UseCompatibleStateImageBehavior = False
        Me.lvanal.View = System.Windows.Forms.View.Details
        '
        'xxislemxxx
        '
        Me.xxislemxxx.Text = "İşlem Türü"
        Me.xxislemxxx.Width = 200
        '
        'xxtoplamxx
        '
        Me.xxtoplamxx.Text = "Toplam"
        Me.xxtoplamxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xxtoplamxx.Width = 140
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnanal)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(3, 434)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(450, 28)
        Me.Panel3.TabIndex = 19
        '
        'btnanal
        '
        Me.btnanal.Image = CType(resources.GetObject("btnanal.Image"), System.Drawing.Image)
        Me.btnanal.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnanal.Location = New System.Drawing.Point(338, 1)
        Me.btnanal.Name = "btnanal"
        Me.btnanal.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnanal.Size = New System.Drawing.Size(109, 25)
        Me.btnanal.TabIndex = 14
        Me.btnanal.Text = "Analizi Hazırla"
        Me.btnanal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnanal.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txtchnot)
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabPage3.ImageIndex = 4
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(456, 465)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Notlar "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txtchnot
        '
        Me.txtchnot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtchnot.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtchnot.Location = New System.Drawing.Point(3, 3)
        Me.txtchnot.Multiline = True
        Me.txtchnot.Name = "txtchnot"
        Me.txtchnot.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtchnot.Size = New System.Drawing.Size(450, 431)
        Me.txtchnot.TabIndex = 19
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnyeninot)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 434)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(450, 28)
        Me.Panel2.TabIndex = 18
        '
        'btnyeninot
        '
        Me.btnyeninot.Image = CType(resources.GetObject("btnyeninot.Image"), System.Drawing.Image)
        Me.btnyeninot.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeninot.Location = New System.Drawing.Point(357, 1)
        Me.btnyeninot.Name = "btnyeninot"
        Me.btnyeninot.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnyeninot.Size = New System.Drawing.Size(90, 25)
        Me.btnyeninot.TabIndex = 14
        Me.btnyeninot.Text = "Kaydet "
        Me.btnyeninot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeninot.UseVisualStyleBackColor = True
        '
        'lblsnfint
        '
        Me.lblsnfint.AutoSize = True
        Me.lblsnfint.Location = New System.Drawing.Point(172, 534)
        Me.lblsnfint.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblsnfint.Name = "lblsnfint"
        Me.lblsnfint.Size = New System.Drawing.Size(13, 13)
        Me.lblsnfint.TabIndex = 38
        Me.lblsnfint.Text = "0"
        Me.lblsnfint.Visible = False
        '
        'lblgelensinif
        '
        Me.lblgelensinif.AutoSize = True
        Me.lblgelensinif.Location = New System.Drawing.Point(238, 536)
        Me.lblgelensinif.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblgelensinif.Name = "lblgelensinif"
        Me.lblgelensinif.Size = New System.Drawing.Size(13, 13)
        Me.lblgelensinif.TabIndex = 40
        Me.lblgelensinif.Text = "0"
        Me.lblgelensinif.Visible = False
        '
        'lblgelengrup
        '
        Me.lblgelengrup.AutoSize = True
        Me.lblgelengrup.Location = New System.Drawing.Point(210, 534)
        Me.lblgelengrup.Name = "lblgelengrup"
        Me.lblgelengrup.Size = New System.Drawing.Size(13, 13)
        Me.lblgelengrup.TabIndex = 39
        Me.lblgelengrup.Text = "0"
        Me.lblgelengrup.Visible = False
        '
        'lblresimyol
        '
        Me.lblresimyol.AutoSize = True
        Me.lblresimyol.Location = New System.Drawing.Point(272, 536)
        Me.lblresimyol.Name = "lblresimyol"
        Me.lblresimyol.Size = New System.Drawing.Size(33, 13)
        Me.lblresimyol.TabIndex = 41
        Me.lblresimyol.Text = "C:\ati"
        Me.lblresimyol.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frm_chyeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 580)
        Me.Controls.Add(Me.lblresimyol)
        Me.Controls.Add(Me.lblgelensinif)
        Me.Controls.Add(Me.lblgelengrup)
        Me.Controls.Add(Me.lblsnfint)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblgrpint)
        Me.Controls.Add(Me.lbldurum)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_chyeni"
        Me.Text = "Müşteri-Satıcı Kartı"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.GroupBak.ResumeLayout(False)
        Me.GroupBak.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupSet2.ResumeLayout(False)
        Me.GroupSet2.PerformLayout()
        Me.GroupSet3.ResumeLayout(False)
        Me.GroupSet3.PerformLayout()
        Me.GroupSet4.ResumeLayout(False)
        Me.GroupSet4.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.ContextPlaka.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
