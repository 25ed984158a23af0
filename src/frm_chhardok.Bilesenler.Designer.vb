Partial Class frm_chhardok
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_chhardok))
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.tstrip = New System.Windows.Forms.ToolStrip()
        Me.btnkapat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnyazdir = New System.Windows.Forms.ToolStripDropDownButton()
        Me.cmmdok_standart = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmdok_detay = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_dokplaka = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmbhartur = New System.Windows.Forms.ToolStripComboBox()
        Me.cmbplaka = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnfiltre = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlli_mesaj = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xxkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtarihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbelgenox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaciklamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xborc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xalacak = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbakiyex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xislemturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xplakax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkrsturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkrskodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xblgidx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvrdnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xftrnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvadetarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xyknox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xodenenx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkalanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xltrebakx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xisktutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfsecimx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkhesapkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xiskkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsubex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.q_st1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.q_sm1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.q_sf1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.q_st2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.q_sm2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.q_sf2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xekaciklamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmislemdetay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmsecislemaktar = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmsecsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmyazdir = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_stndkm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_stddkm1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_dkmplgrps = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmyonetici = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmyonsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmayarvarsa = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmexcell = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbllivarsa = New System.Windows.Forms.Label()
        Me.lblkod = New System.Windows.Forms.Label()
        Me.lblad = New System.Windows.Forms.Label()
        Me.PanelDetay = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btntarihdokum = New System.Windows.Forms.Button()
        Me.dt2 = New System.Windows.Forms.DateTimePicker()
        Me.dt1 = New System.Windows.Forms.DateTimePicker()
        Me.lvidetay = New System.Windows.Forms.ListView()
        Me.xstkadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblistarih = New System.Windows.Forms.Label()
        Me.lblisbf1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblisbelgeno = New System.Windows.Forms.Label()
        Me.lblisst1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblisplaka = New System.Windows.Forms.Label()
        Me.lblismiktar1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblisvade = New System.Windows.Forms.Label()
        Me.lblisalacak = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblisborc = New System.Windows.Forms.Label()
        Me.lbliskarsitur = New System.Windows.Forms.Label()
        Me.lblisaciklama = New System.Windows.Forms.Label()
        Me.lblilk = New System.Windows.Forms.Label()
        Me.Groupitrans = New System.Windows.Forms.GroupBox()
        Me.btntrkaydet = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblkod1 = New System.Windows.Forms.Label()
        Me.cmbkart1 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tstrip.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.PanelDetay.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Groupitrans.SuspendLayout()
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
        Me.tstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnkapat, Me.ToolStripSeparator1, Me.ToolStripSeparator5, Me.btnyazdir, Me.ToolStripSeparator7, Me.cmbhartur, Me.cmbplaka, Me.ToolStripSeparator3, Me.btnfiltre, Me.ToolStripSeparator6, Me.tlli_mesaj, Me.ToolStripSeparator2})
        Me.tstrip.Location = New System.Drawing.Point(0, 559)
        Me.tstrip.Name = "tstrip"
        Me.tstrip.Size = New System.Drawing.Size(1170, 31)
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
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'btnyazdir
        '
        Me.btnyazdir.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnyazdir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmdok_standart, Me.ToolStripMenuItem1, Me.cmmdok_detay, Me.cmm_dokplaka})
        Me.btnyazdir.Image = CType(resources.GetObject("btnyazdir.Image"), System.Drawing.Image)
        Me.btnyazdir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnyazdir.Name = "btnyazdir"
        Me.btnyazdir.Size = New System.Drawing.Size(78, 28)
        Me.btnyazdir.Text = "Yazdır "
        '
        'cmmdok_standart
        '
        Me.cmmdok_standart.Name = "cmmdok_standart"
        Me.cmmdok_standart.Size = New System.Drawing.Size(183, 22)
        Me.cmmdok_standart.Text = "Standart Döküm"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(180, 6)
        '
        'cmmdok_detay
        '
        Me.cmmdok_detay.Name = "cmmdok_detay"
        Me.cmmdok_detay.Size = New System.Drawing.Size(183, 22)
        Me.cmmdok_detay.Text = "Stok Detaylı Döküm"
        '
        'cmm_dokplaka
        '
        Me.cmm_dokplaka.Name = "cmm_dokplaka"
        Me.cmm_dokplaka.Size = New System.Drawing.Size(183, 22)
        Me.cmm_dokplaka.Text = "Plaka Gruplu Döküm"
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
        'cmbplaka
        '
        Me.cmbplaka.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbplaka.Name = "cmbplaka"
        Me.cmbplaka.Size = New System.Drawing.Size(121, 31)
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
        'tlli_mesaj
        '
        Me.tlli_mesaj.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tlli_mesaj.Name = "tlli_mesaj"
        Me.tlli_mesaj.Size = New System.Drawing.Size(108, 28)
        Me.tlli_mesaj.Text = "0 Kayıt Listelendi."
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
        Me.Panel4.Location = New System.Drawing.Point(0, 555)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1170, 4)
        Me.Panel4.TabIndex = 18
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxkodx, Me.xtarihx, Me.xbelgenox, Me.xaciklamax, Me.xborc, Me.xalacak, Me.xbakiyex, Me.xislemturx, Me.xplakax, Me.xkrsturx, Me.xkrskodx, Me.xblgidx, Me.xvrdnox, Me.xftrnox, Me.xvadetarx, Me.xyknox, Me.xodenenx, Me.xkalanx, Me.xltrebakx, Me.xisktutarx, Me.xfsecimx, Me.xkhesapkodx, Me.xiskkodx, Me.xsubex, Me.q_st1, Me.q_sm1, Me.q_sf1, Me.q_st2, Me.q_sm2, Me.q_sf2, Me.xekaciklamax})
        Me.lv1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(0, 0)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(1170, 459)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 19
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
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
        '
        'xkrskodx
        '
        Me.xkrskodx.Text = "Karşı Kod"
        '
        'xblgidx
        '
        Me.xblgidx.Text = "Belge ID"
        '
        'xvrdnox
        '
        Me.xvrdnox.Text = "Vrd.No"
        '
        'xftrnox
        '
        Me.xftrnox.Text = "Ftr.No"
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
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmislemdetay, Me.ToolStripMenuItem3, Me.cmmsecislemaktar, Me.cmmsecsil, Me.cmmyazdir, Me.cmmyonetici, Me.ToolStripSeparator4, Me.cmmliste})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(283, 148)
        '
        'cmmislemdetay
        '
        Me.cmmislemdetay.Name = "cmmislemdetay"
        Me.cmmislemdetay.Size = New System.Drawing.Size(282, 22)
        Me.cmmislemdetay.Text = "İşlem Detayı"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(279, 6)
        '
        'cmmsecislemaktar
        '
        Me.cmmsecislemaktar.Name = "cmmsecislemaktar"
        Me.cmmsecislemaktar.Size = New System.Drawing.Size(282, 22)
        Me.cmmsecislemaktar.Text = "Seçili İşlemi Başka Bir Cari Hesaba Aktar"
        '
        'cmmsecsil
        '
        Me.cmmsecsil.Image = CType(resources.GetObject("cmmsecsil.Image"), System.Drawing.Image)
        Me.cmmsecsil.Name = "cmmsecsil"
        Me.cmmsecsil.Size = New System.Drawing.Size(282, 22)
        Me.cmmsecsil.Text = "Seçili İşlemi Sil"
        '
        'cmmyazdir
        '
        Me.cmmyazdir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_stndkm, Me.ToolStripMenuItem2, Me.cmm_stddkm1, Me.cmm_dkmplgrps})
        Me.cmmyazdir.Image = CType(resources.GetObject("cmmyazdir.Image"), System.Drawing.Image)
        Me.cmmyazdir.Name = "cmmyazdir"
        Me.cmmyazdir.Size = New System.Drawing.Size(282, 22)
        Me.cmmyazdir.Text = "Yazdır"
        '
        'cmm_stndkm
        '
        Me.cmm_stndkm.Name = "cmm_stndkm"
        Me.cmm_stndkm.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.cmm_stndkm.Size = New System.Drawing.Size(201, 22)
        Me.cmm_stndkm.Text = "Standart Döküm"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(198, 6)
        '
        'cmm_stddkm1
        '
        Me.cmm_stddkm1.Name = "cmm_stddkm1"
        Me.cmm_stddkm1.Size = New System.Drawing.Size(201, 22)
        Me.cmm_stddkm1.Text = "Stok Detaylı Döküm"
        '
        'cmm_dkmplgrps
        '
        Me.cmm_dkmplgrps.Name = "cmm_dkmplgrps"
        Me.cmm_dkmplgrps.Size = New System.Drawing.Size(201, 22)
        Me.cmm_dkmplgrps.Text = "Plaka Gruplu Döküm"
        '
        'cmmyonetici
        '
        Me.cmmyonetici.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyonsil})
        Me.cmmyonetici.Image = CType(resources.GetObject("cmmyonetici.Image"), System.Drawing.Image)
        Me.cmmyonetici.Name = "cmmyonetici"
        Me.cmmyonetici.Size = New System.Drawing.Size(282, 22)
        Me.cmmyonetici.Text = "Yönetici Olarak"
        '
        'cmmyonsil
        '
        Me.cmmyonsil.Image = CType(resources.GetObject("cmmyonsil.Image"), System.Drawing.Image)
        Me.cmmyonsil.Name = "cmmyonsil"
        Me.cmmyonsil.Size = New System.Drawing.Size(150, 22)
        Me.cmmyonsil.Text = "Seçili İşlemi Sil"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(279, 6)
        '
        'cmmliste
        '
        Me.cmmliste.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmayarvarsa, Me.cmmexcell})
        Me.cmmliste.Image = CType(resources.GetObject("cmmliste.Image"), System.Drawing.Image)
        Me.cmmliste.Name = "cmmliste"
        Me.cmmliste.Size = New System.Drawing.Size(282, 22)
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
        'lbllivarsa
        '
        Me.lbllivarsa.AutoSize = True
        Me.lbllivarsa.Location = New System.Drawing.Point(66, 340)
        Me.lbllivarsa.Name = "lbllivarsa"
        Me.lbllivarsa.Size = New System.Drawing.Size(13, 13)
        Me.lbllivarsa.TabIndex = 20
        Me.lbllivarsa.Text = "0"
        Me.lbllivarsa.Visible = False
        '
        'lblkod
        '
        Me.lblkod.AutoSize = True
        Me.lblkod.Location = New System.Drawing.Point(92, 335)
        Me.lblkod.Name = "lblkod"
        Me.lblkod.Size = New System.Drawing.Size(13, 13)
        Me.lblkod.TabIndex = 22
        Me.lblkod.Text = "0"
        Me.lblkod.Visible = False
        '
        'lblad
        '
        Me.lblad.AutoSize = True
        Me.lblad.Location = New System.Drawing.Point(136, 340)
        Me.lblad.Name = "lblad"
        Me.lblad.Size = New System.Drawing.Size(13, 13)
        Me.lblad.TabIndex = 23
        Me.lblad.Text = "0"
        Me.lblad.Visible = False
        '
        'PanelDetay
        '
        Me.PanelDetay.BackColor = System.Drawing.Color.White
        Me.PanelDetay.Controls.Add(Me.GroupBox2)
        Me.PanelDetay.Controls.Add(Me.lvidetay)
        Me.PanelDetay.Controls.Add(Me.GroupBox1)
        Me.PanelDetay.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelDetay.Location = New System.Drawing.Point(0, 459)
        Me.PanelDetay.Name = "PanelDetay"
        Me.PanelDetay.Size = New System.Drawing.Size(1170, 96)
        Me.PanelDetay.TabIndex = 24
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btntarihdokum)
        Me.GroupBox2.Controls.Add(Me.dt2)
        Me.GroupBox2.Controls.Add(Me.dt1)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(132, 88)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tarih Aralığı"
        '
        'btntarihdokum
        '
        Me.btntarihdokum.Image = CType(resources.GetObject("btntarihdokum.Image"), System.Drawing.Image)
        Me.btntarihdokum.Location = New System.Drawing.Point(93, 18)
        Me.btntarihdokum.Name = "btntarihdokum"
        Me.btntarihdokum.Size = New System.Drawing.Size(35, 53)
        Me.btntarihdokum.TabIndex = 10
        Me.btntarihdokum.UseVisualStyleBackColor = True
        '
        'dt2
        '
        Me.dt2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt2.Location = New System.Drawing.Point(6, 48)
        Me.dt2.Name = "dt2"
        Me.dt2.Size = New System.Drawing.Size(83, 22)
        Me.dt2.TabIndex = 9
        '
        'dt1
        '
        Me.dt1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt1.Location = New System.Drawing.Point(6, 19)
        Me.dt1.Name = "dt1"
        Me.dt1.Size = New System.Drawing.Size(83, 22)
        Me.dt1.TabIndex = 8
        '
        'lvidetay
        '
        Me.lvidetay.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lvidetay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xstkadx, Me.xstkkodx, Me.xmiktarx, Me.xbfiyatx, Me.xtutarx})
        Me.lvidetay.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lvidetay.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvidetay.FullRowSelect = True
        Me.lvidetay.GridLines = True
        Me.lvidetay.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvidetay.HideSelection = False
        Me.lvidetay.Location = New System.Drawing.Point(704, 8)
        Me.lvidetay.MultiSelect = False
        Me.lvidetay.Name = "lvidetay"
        Me.lvidetay.Size = New System.Drawing.Size(460, 81)
        Me.lvidetay.TabIndex = 26
        Me.lvidetay.UseCompatibleStateImageBehavior = False
        Me.lvidetay.View = System.Windows.Forms.View.Details
        '
        'xstkadx
        '
        Me.xstkadx.Text = "İşlem Detayları"
        Me.xstkadx.Width = 160
        '
        'xstkkodx
        '
        Me.xstkkodx.Text = "Stok Bilgisi"
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarx.Width = 70
        '
        'xbfiyatx
        '
        Me.xbfiyatx.Text = "B.Fiyat"
        Me.xbfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbfiyatx.Width = 70
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 80
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lblistarih)
        Me.GroupBox1.Controls.Add(Me.lblisbf1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.lblisbelgeno)
        Me.GroupBox1.Controls.Add(Me.lblisst1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.lblisplaka)
        Me.GroupBox1.Controls.Add(Me.lblismiktar1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.lblisvade)
        Me.GroupBox1.Controls.Add(Me.lblisalacak)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.lblisborc)
        Me.GroupBox1.Location = New System.Drawing.Point(144, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(554, 88)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "İşlem Bilgisi"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(6, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Tarih :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblistarih
        '
        Me.lblistarih.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblistarih.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblistarih.Location = New System.Drawing.Point(68, 16)
        Me.lblistarih.Name = "lblistarih"
        Me.lblistarih.Size = New System.Drawing.Size(107, 17)
        Me.lblistarih.TabIndex = 3
        Me.lblistarih.Text = "01.01.2011"
        Me.lblistarih.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblisbf1
        '
        Me.lblisbf1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblisbf1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblisbf1.Location = New System.Drawing.Point(448, 66)
        Me.lblisbf1.Name = "lblisbf1"
        Me.lblisbf1.Size = New System.Drawing.Size(98, 17)
        Me.lblisbf1.TabIndex = 25
        Me.lblisbf1.Text = "0,00"
        Me.lblisbf1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(194, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Belge No :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(384, 66)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 16)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "B.Fiyat :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblisbelgeno
        '
        Me.lblisbelgeno.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblisbelgeno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblisbelgeno.Location = New System.Drawing.Point(260, 16)
        Me.lblisbelgeno.Name = "lblisbelgeno"
        Me.lblisbelgeno.Size = New System.Drawing.Size(107, 17)
        Me.lblisbelgeno.TabIndex = 5
        Me.lblisbelgeno.Text = "00000"
        Me.lblisbelgeno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblisst1
        '
        Me.lblisst1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblisst1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblisst1.Location = New System.Drawing.Point(68, 66)
        Me.lblisst1.Name = "lblisst1"
        Me.lblisst1.Size = New System.Drawing.Size(107, 17)
        Me.lblisst1.TabIndex = 23
        Me.lblisst1.Text = "-"
        Me.lblisst1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(6, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 16)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Plaka :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(2, 66)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 16)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "Ürün :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblisplaka
        '
        Me.lblisplaka.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblisplaka.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblisplaka.Location = New System.Drawing.Point(68, 39)
        Me.lblisplaka.Name = "lblisplaka"
        Me.lblisplaka.Size = New System.Drawing.Size(107, 17)
        Me.lblisplaka.TabIndex = 9
        Me.lblisplaka.Text = "Plaka"
        Me.lblisplaka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblismiktar1
        '
        Me.lblismiktar1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblismiktar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblismiktar1.Location = New System.Drawing.Point(260, 66)
        Me.lblismiktar1.Name = "lblismiktar1"
        Me.lblismiktar1.Size = New System.Drawing.Size(107, 17)
        Me.lblismiktar1.TabIndex = 21
        Me.lblismiktar1.Text = "0,00"
        Me.lblismiktar1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(194, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Vade :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(194, 66)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(66, 16)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "Miktar :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblisvade
        '
        Me.lblisvade.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblisvade.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblisvade.Location = New System.Drawing.Point(260, 39)
        Me.lblisvade.Name = "lblisvade"
        Me.lblisvade.Size = New System.Drawing.Size(107, 17)
        Me.lblisvade.TabIndex = 11
        Me.lblisvade.Text = "01.01.2012"
        Me.lblisvade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblisalacak
        '
        Me.lblisalacak.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblisalacak.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblisalacak.ForeColor = System.Drawing.Color.Blue
        Me.lblisalacak.Location = New System.Drawing.Point(448, 39)
        Me.lblisalacak.Name = "lblisalacak"
        Me.lblisalacak.Size = New System.Drawing.Size(98, 17)
        Me.lblisalacak.TabIndex = 17
        Me.lblisalacak.Text = "0,00"
        Me.lblisalacak.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(384, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 16)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Borç :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(384, 39)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 16)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "Alacak :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblisborc
        '
        Me.lblisborc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblisborc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblisborc.ForeColor = System.Drawing.Color.Red
        Me.lblisborc.Location = New System.Drawing.Point(448, 16)
        Me.lblisborc.Name = "lblisborc"
        Me.lblisborc.Size = New System.Drawing.Size(98, 17)
        Me.lblisborc.TabIndex = 13
        Me.lblisborc.Text = "0,00"
        Me.lblisborc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbliskarsitur
        '
        Me.lbliskarsitur.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbliskarsitur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbliskarsitur.Location = New System.Drawing.Point(166, 333)
        Me.lbliskarsitur.Name = "lbliskarsitur"
        Me.lbliskarsitur.Size = New System.Drawing.Size(18, 17)
        Me.lbliskarsitur.TabIndex = 19
        Me.lbliskarsitur.Text = "Karşı Tür"
        Me.lbliskarsitur.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbliskarsitur.Visible = False
        '
        'lblisaciklama
        '
        Me.lblisaciklama.AutoSize = True
        Me.lblisaciklama.Location = New System.Drawing.Point(99, 376)
        Me.lblisaciklama.Name = "lblisaciklama"
        Me.lblisaciklama.Size = New System.Drawing.Size(13, 13)
        Me.lblisaciklama.TabIndex = 25
        Me.lblisaciklama.Text = "0"
        Me.lblisaciklama.Visible = False
        '
        'lblilk
        '
        Me.lblilk.AutoSize = True
        Me.lblilk.Location = New System.Drawing.Point(134, 378)
        Me.lblilk.Name = "lblilk"
        Me.lblilk.Size = New System.Drawing.Size(13, 13)
        Me.lblilk.TabIndex = 26
        Me.lblilk.Text = "0"
        Me.lblilk.Visible = False
        '
        'Groupitrans
        '
        Me.Groupitrans.BackColor = System.Drawing.Color.Silver
        Me.Groupitrans.Controls.Add(Me.btntrkaydet)
        Me.Groupitrans.Controls.Add(Me.Button1)
        Me.Groupitrans.Controls.Add(Me.Label5)
        Me.Groupitrans.Controls.Add(Me.lblkod1)
        Me.Groupitrans.Controls.Add(Me.cmbkart1)
        Me.Groupitrans.Controls.Add(Me.Label3)
        Me.Groupitrans.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Groupitrans.Location = New System.Drawing.Point(30, 77)
        Me.Groupitrans.Name = "Groupitrans"
        Me.Groupitrans.Size = New System.Drawing.Size(405, 93)
        Me.Groupitrans.TabIndex = 27
        Me.Groupitrans.TabStop = False
        Me.Groupitrans.Text = "İşlem Transferi"
        '
        'btntrkaydet
        '
        Me.btntrkaydet.Location = New System.Drawing.Point(295, 54)
        Me.btntrkaydet.Name = "btntrkaydet"
        Me.btntrkaydet.Size = New System.Drawing.Size(96, 25)
        Me.btntrkaydet.TabIndex = 197
        Me.btntrkaydet.Text = "Kaydet >"
        Me.btntrkaydet.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(201, 54)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 25)
        Me.Button1.TabIndex = 196
        Me.Button1.Text = "< Vazgeç"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(7, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 17)
        Me.Label5.TabIndex = 195
        Me.Label5.Text = "Kısa Kod :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblkod1
        '
        Me.lblkod1.BackColor = System.Drawing.Color.White
        Me.lblkod1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblkod1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblkod1.Location = New System.Drawing.Point(88, 55)
        Me.lblkod1.Name = "lblkod1"
        Me.lblkod1.Size = New System.Drawing.Size(106, 23)
        Me.lblkod1.TabIndex = 193
        Me.lblkod1.Text = "0"
        Me.lblkod1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbkart1
        '
        Me.cmbkart1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbkart1.FormattingEnabled = True
        Me.cmbkart1.Location = New System.Drawing.Point(88, 25)
        Me.cmbkart1.Name = "cmbkart1"
        Me.cmbkart1.Size = New System.Drawing.Size(302, 22)
        Me.cmbkart1.TabIndex = 192
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(7, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 17)
        Me.Label3.TabIndex = 194
        Me.Label3.Text = "Kart Adı :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_chhardok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1170, 590)
        Me.Controls.Add(Me.Groupitrans)
        Me.Controls.Add(Me.lblilk)
        Me.Controls.Add(Me.lblisaciklama)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.lbliskarsitur)
        Me.Controls.Add(Me.PanelDetay)
        Me.Controls.Add(Me.lblad)
        Me.Controls.Add(Me.lblkod)
        Me.Controls.Add(Me.lbllivarsa)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.tstrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_chhardok"
        Me.Text = "C/H Hareket Dökümü"
        Me.tstrip.ResumeLayout(False)
        Me.tstrip.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.PanelDetay.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Groupitrans.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
