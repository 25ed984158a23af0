Partial Class frm_fatal_emt
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_fatal_emt))
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Ara toplam", "0"}, -1, System.Drawing.Color.Empty, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer)), Nothing)
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"ÖTV", "0"}, -1)
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"İskonto", "0"}, -1)
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"İskontolu Toplam", "0"}, -1)
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Masraf", "0"}, -1)
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"KDV", "0"}, -1, System.Drawing.Color.Empty, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer)), Nothing)
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"+/-", "0"}, -1)
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Genel Toplam", "0"}, -1, System.Drawing.Color.Empty, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer)), New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte)))
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"C/H Kodu", "-"}, -1)
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"C/H Bakiyesi", "0,00"}, -1)
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Vade (Gün)", "0"}, -1)
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Stok Kodu", "-"}, -1)
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Alış Fiyatı", "0,00"}, -1)
        Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Satış Fiyatı", "0,00"}, -1)
        Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"KDV%", "0"}, -1)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_yeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmduzelt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmsill = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_kaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_vazgec = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmekk = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmekle_ack = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmekle_masraf = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmekle_irsaliye = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.btnyeniden = New System.Windows.Forms.Button()
        Me.txtozelkod = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dtvade = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbdepo = New System.Windows.Forms.ComboBox()
        Me.txtfatno = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtsaat = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dttarih = New System.Windows.Forms.DateTimePicker()
        Me.txtiskonto = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbch = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbfattur = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupSet2 = New System.Windows.Forms.GroupBox()
        Me.btnxc1 = New System.Windows.Forms.Button()
        Me.txtbrmotv = New System.Windows.Forms.TextBox()
        Me.txtkdvyuzde = New System.Windows.Forms.TextBox()
        Me.txtsatiskonto1 = New System.Windows.Forms.TextBox()
        Me.txtsatiskyuzde1 = New System.Windows.Forms.TextBox()
        Me.cmbbirim = New System.Windows.Forms.ComboBox()
        Me.txtbarkod = New System.Windows.Forms.TextBox()
        Me.txtmiktar = New System.Windows.Forms.TextBox()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xstkkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbarkodxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbirimx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarxxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbirimfiyatxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsatiskyzdex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsatiskontox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkdvyzdex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbrmotvx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xasilmiktarxxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xasilalisfi = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsatirkdvx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xguncelsatisx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtotvx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xirsnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxcarpanxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Contextsatir = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmlikaldir = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmsecsatduzenle = New System.Windows.Forms.ToolStripMenuItem()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.txttutar = New System.Windows.Forms.TextBox()
        Me.txtbfiyat = New System.Windows.Forms.TextBox()
        Me.cmbstok = New System.Windows.Forms.ComboBox()
        Me.GroupSet4 = New System.Windows.Forms.GroupBox()
        Me.lvtoplam = New System.Windows.Forms.ListView()
        Me.xbaslikx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdegerx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Contextalt = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cma_isk = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.cma_yuv = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupSet3 = New System.Windows.Forms.GroupBox()
        Me.lvmasraf = New System.Windows.Forms.ListView()
        Me.xkartadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxxkdvx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxmastutarxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmaskodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmaskdvsix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMasraf = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmmasekle1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmmassil1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lvbilgi = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.GroupMasraf = New System.Windows.Forms.GroupBox()
        Me.lblmasrafkod = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnmasrafekle = New System.Windows.Forms.Button()
        Me.txtmasraftutar = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtmasrafkdv = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbmasraf = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbldurum = New System.Windows.Forms.Label()
        Me.lblaciklama = New System.Windows.Forms.Label()
        Me.lblchkod = New System.Windows.Forms.Label()
        Me.lblvadeturu = New System.Windows.Forms.Label()
        Me.lblchvade = New System.Windows.Forms.Label()
        Me.lblvadegunu = New System.Windows.Forms.Label()
        Me.lblchgrpint1 = New System.Windows.Forms.Label()
        Me.lblstokkod = New System.Windows.Forms.Label()
        Me.lblstgrpint = New System.Windows.Forms.Label()
        Me.lblstguncelal = New System.Windows.Forms.Label()
        Me.lblstguncelsat = New System.Windows.Forms.Label()
        Me.lblcarpan = New System.Windows.Forms.Label()
        Me.lblsatirkdvtutar = New System.Windows.Forms.Label()
        Me.lblsatirotvtutar = New System.Windows.Forms.Label()
        Me.lblbirimcarpan = New System.Windows.Forms.Label()
        Me.lblsatiraLFiyatAdet = New System.Windows.Forms.Label()
        Me.lblasilMiktar = New System.Windows.Forms.Label()
        Me.lblaltyuvarla = New System.Windows.Forms.Label()
        Me.lblmasraftutar = New System.Windows.Forms.Label()
        Me.lblfatid = New System.Windows.Forms.Label()
        Me.lblirsno = New System.Windows.Forms.Label()
        Me.lblilkchkod = New System.Windows.Forms.Label()
        Me.lvilk = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblekirsno = New System.Windows.Forms.Label()
        Me.lblirsozelkod = New System.Windows.Forms.Label()
        Me.lblirno = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.GroupSet2.SuspendLayout()
        Me.Contextsatir.SuspendLayout()
        Me.GroupSet4.SuspendLayout()
        Me.Contextalt.SuspendLayout()
        Me.GroupSet3.SuspendLayout()
        Me.ContextMasraf.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupMasraf.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu, Me.cmmekk})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1005, 24)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'cmkaismenu
        '
        Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_yeni, Me.cmmduzelt, Me.ToolStripMenuItem4, Me.cmmsill, Me.ToolStripMenuItem2, Me.cmm_kaydet, Me.cmm_vazgec})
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
        'cmmduzelt
        '
        Me.cmmduzelt.Name = "cmmduzelt"
        Me.cmmduzelt.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.cmmduzelt.Size = New System.Drawing.Size(129, 22)
        Me.cmmduzelt.Text = "Düzelt"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(126, 6)
        '
        'cmmsill
        '
        Me.cmmsill.Image = CType(resources.GetObject("cmmsill.Image"), System.Drawing.Image)
        Me.cmmsill.Name = "cmmsill"
        Me.cmmsill.Size = New System.Drawing.Size(129, 22)
        Me.cmmsill.Text = "Sil"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(126, 6)
        '
        'cmm_kaydet
        '
        Me.cmm_kaydet.Image = CType(resources.GetObject("cmm_kaydet.Image"), System.Drawing.Image)
        Me.cmm_kaydet.Name = "cmm_kaydet"
        Me.cmm_kaydet.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmm_kaydet.Size = New System.Drawing.Size(129, 22)
        Me.cmm_kaydet.Text = "Kaydet"
        '
        'cmm_vazgec
        '
        Me.cmm_vazgec.Image = CType(resources.GetObject("cmm_vazgec.Image"), System.Drawing.Image)
        Me.cmm_vazgec.Name = "cmm_vazgec"
        Me.cmm_vazgec.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.cmm_vazgec.Size = New System.Drawing.Size(129, 22)
        Me.cmm_vazgec.Text = "Vazgeç"
        '
        'cmmekk
        '
        Me.cmmekk.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmekle_ack, Me.cmmekle_masraf, Me.ToolStripMenuItem1, Me.cmmekle_irsaliye})
        Me.cmmekk.Name = "cmmekk"
        Me.cmmekk.Size = New System.Drawing.Size(88, 20)
        Me.cmmekk.Text = "Faturaya Ekle"
        '
        'cmmekle_ack
        '
        Me.cmmekle_ack.Name = "cmmekle_ack"
        Me.cmmekle_ack.Size = New System.Drawing.Size(123, 22)
        Me.cmmekle_ack.Text = "Açıklama"
        '
        'cmmekle_masraf
        '
        Me.cmmekle_masraf.Name = "cmmekle_masraf"
        Me.cmmekle_masraf.Size = New System.Drawing.Size(123, 22)
        Me.cmmekle_masraf.Text = "Masraf"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(120, 6)
        '
        'cmmekle_irsaliye
        '
        Me.cmmekle_irsaliye.Image = CType(resources.GetObject("cmmekle_irsaliye.Image"), System.Drawing.Image)
        Me.cmmekle_irsaliye.Name = "cmmekle_irsaliye"
        Me.cmmekle_irsaliye.Size = New System.Drawing.Size(123, 22)
        Me.cmmekle_irsaliye.Text = "İrsaliye"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 637)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1005, 22)
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(102, 17)
        Me.tl_mesaj.Text = "İşlem Bekleniyor.."
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.btnyeniden)
        Me.GroupSet1.Controls.Add(Me.txtozelkod)
        Me.GroupSet1.Controls.Add(Me.Label12)
        Me.GroupSet1.Controls.Add(Me.Label11)
        Me.GroupSet1.Controls.Add(Me.dtvade)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.cmbdepo)
        Me.GroupSet1.Controls.Add(Me.txtfatno)
        Me.GroupSet1.Controls.Add(Me.Label8)
        Me.GroupSet1.Controls.Add(Me.dtsaat)
        Me.GroupSet1.Controls.Add(Me.Label22)
        Me.GroupSet1.Controls.Add(Me.dttarih)
        Me.GroupSet1.Controls.Add(Me.txtiskonto)
        Me.GroupSet1.Controls.Add(Me.Label9)
        Me.GroupSet1.Controls.Add(Me.cmbch)
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.cmbfattur)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 24)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(989, 111)
        Me.GroupSet1.TabIndex = 10
        Me.GroupSet1.TabStop = False
        '
        'btnyeniden
        '
        Me.btnyeniden.Image = CType(resources.GetObject("btnyeniden.Image"), System.Drawing.Image)
        Me.btnyeniden.Location = New System.Drawing.Point(496, 77)
        Me.btnyeniden.Name = "btnyeniden"
        Me.btnyeniden.Size = New System.Drawing.Size(24, 24)
        Me.btnyeniden.TabIndex = 204
        Me.btnyeniden.UseVisualStyleBackColor = True
        '
        'txtozelkod
        '
        Me.txtozelkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtozelkod.Location = New System.Drawing.Point(360, 18)
        Me.txtozelkod.MaxLength = 20
        Me.txtozelkod.Name = "txtozelkod"
        Me.txtozelkod.Size = New System.Drawing.Size(135, 22)
        Me.txtozelkod.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(7, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 17)
        Me.Label12.TabIndex = 203
        Me.Label12.Text = "Fat.No :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(719, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 17)
        Me.Label11.TabIndex = 201
        Me.Label11.Text = "Vade :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtvade
        '
        Me.dtvade.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtvade.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtvade.Location = New System.Drawing.Point(812, 47)
        Me.dtvade.Name = "dtvade"
        Me.dtvade.Size = New System.Drawing.Size(86, 23)
        Me.dtvade.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(271, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 17)
        Me.Label3.TabIndex = 199
        Me.Label3.Text = "Özel Kod :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbdepo
        '
        Me.cmbdepo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbdepo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbdepo.FormattingEnabled = True
        Me.cmbdepo.Location = New System.Drawing.Point(812, 79)
        Me.cmbdepo.Name = "cmbdepo"
        Me.cmbdepo.Size = New System.Drawing.Size(86, 22)
        Me.cmbdepo.TabIndex = 9
        '
        'txtfatno
        '
        Me.txtfatno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtfatno.Location = New System.Drawing.Point(88, 78)
        Me.txtfatno.MaxLength = 20
        Me.txtfatno.Name = "txtfatno"
        Me.txtfatno.Size = New System.Drawing.Size(170, 22)
        Me.txtfatno.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(722, 81)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 17)
        Me.Label8.TabIndex = 176
        Me.Label8.Text = "Emt.Depo :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtsaat
        '
        Me.dtsaat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtsaat.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtsaat.Location = New System.Drawing.Point(902, 17)
        Me.dtsaat.Name = "dtsaat"
        Me.dtsaat.Size = New System.Drawing.Size(72, 23)
        Me.dtsaat.TabIndex = 7
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(719, 19)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 17)
        Me.Label22.TabIndex = 173
        Me.Label22.Text = "Tarih :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dttarih
        '
        Me.dttarih.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttarih.Location = New System.Drawing.Point(812, 17)
        Me.dttarih.Name = "dttarih"
        Me.dttarih.Size = New System.Drawing.Size(86, 23)
        Me.dttarih.TabIndex = 6
        '
        'txtiskonto
        '
        Me.txtiskonto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtiskonto.Location = New System.Drawing.Point(360, 78)
        Me.txtiskonto.MaxLength = 14
        Me.txtiskonto.Name = "txtiskonto"
        Me.txtiskonto.Size = New System.Drawing.Size(135, 22)
        Me.txtiskonto.TabIndex = 5
        Me.txtiskonto.Text = "0"
        Me.txtiskonto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(279, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 17)
        Me.Label9.TabIndex = 169
        Me.Label9.Text = "İskonto % :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbch
        '
        Me.cmbch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbch.FormattingEnabled = True
        Me.cmbch.Location = New System.Drawing.Point(88, 48)
        Me.cmbch.Name = "cmbch"
        Me.cmbch.Size = New System.Drawing.Size(407, 22)
        Me.cmbch.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(7, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 17)
        Me.Label1.TabIndex = 157
        Me.Label1.Text = "Cari Hesap :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbfattur
        '
        Me.cmbfattur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbfattur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbfattur.FormattingEnabled = True
        Me.cmbfattur.Location = New System.Drawing.Point(88, 18)
        Me.cmbfattur.Name = "cmbfattur"
        Me.cmbfattur.Size = New System.Drawing.Size(127, 22)
        Me.cmbfattur.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(7, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 17)
        Me.Label4.TabIndex = 155
        Me.Label4.Text = "Fat.Türü :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupSet2
        '
        Me.GroupSet2.Controls.Add(Me.btnxc1)
        Me.GroupSet2.Controls.Add(Me.txtbrmotv)
        Me.GroupSet2.Controls.Add(Me.txtkdvyuzde)
        Me.GroupSet2.Controls.Add(Me.txtsatiskonto1)
        Me.GroupSet2.Controls.Add(Me.txtsatiskyuzde1)
        Me.GroupSet2.Controls.Add(Me.cmbbirim)
        Me.GroupSet2.Controls.Add(Me.txtbarkod)
        Me.GroupSet2.Controls.Add(Me.txtmiktar)
        Me.GroupSet2.Controls.Add(Me.btnekle)
        Me.GroupSet2.Controls.Add(Me.lv1)
        Me.GroupSet2.Controls.Add(Me.txttutar)
        Me.GroupSet2.Controls.Add(Me.txtbfiyat)
        Me.GroupSet2.Controls.Add(Me.cmbstok)
        Me.GroupSet2.Location = New System.Drawing.Point(7, 140)
        Me.GroupSet2.Name = "GroupSet2"
        Me.GroupSet2.Size = New System.Drawing.Size(989, 262)
        Me.GroupSet2.TabIndex = 200
        Me.GroupSet2.TabStop = False
        '
        'btnxc1
        '
        Me.btnxc1.Image = CType(resources.GetObject("btnxc1.Image"), System.Drawing.Image)
        Me.btnxc1.Location = New System.Drawing.Point(277, 11)
        Me.btnxc1.Name = "btnxc1"
        Me.btnxc1.Size = New System.Drawing.Size(16, 24)
        Me.btnxc1.TabIndex = 23
        Me.btnxc1.UseVisualStyleBackColor = True
        '
        'txtbrmotv
        '
        Me.txtbrmotv.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbrmotv.Location = New System.Drawing.Point(780, 12)
        Me.txtbrmotv.MaxLength = 14
        Me.txtbrmotv.Name = "txtbrmotv"
        Me.txtbrmotv.Size = New System.Drawing.Size(73, 22)
        Me.txtbrmotv.TabIndex = 18
        Me.txtbrmotv.Text = "0"
        Me.txtbrmotv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtkdvyuzde
        '
        Me.txtkdvyuzde.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkdvyuzde.Location = New System.Drawing.Point(728, 12)
        Me.txtkdvyuzde.MaxLength = 2
        Me.txtkdvyuzde.Name = "txtkdvyuzde"
        Me.txtkdvyuzde.Size = New System.Drawing.Size(51, 22)
        Me.txtkdvyuzde.TabIndex = 17
        Me.txtkdvyuzde.Text = "0"
        Me.txtkdvyuzde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtsatiskonto1
        '
        Me.txtsatiskonto1.Enabled = False
        Me.txtsatiskonto1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsatiskonto1.Location = New System.Drawing.Point(654, 12)
        Me.txtsatiskonto1.MaxLength = 14
        Me.txtsatiskonto1.Name = "txtsatiskonto1"
        Me.txtsatiskonto1.Size = New System.Drawing.Size(73, 22)
        Me.txtsatiskonto1.TabIndex = 16
        Me.txtsatiskonto1.Text = "0"
        Me.txtsatiskonto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtsatiskyuzde1
        '
        Me.txtsatiskyuzde1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsatiskyuzde1.Location = New System.Drawing.Point(602, 12)
        Me.txtsatiskyuzde1.MaxLength = 14
        Me.txtsatiskyuzde1.Name = "txtsatiskyuzde1"
        Me.txtsatiskyuzde1.Size = New System.Drawing.Size(51, 22)
        Me.txtsatiskyuzde1.TabIndex = 15
        Me.txtsatiskyuzde1.Text = "0"
        Me.txtsatiskyuzde1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbbirim
        '
        Me.cmbbirim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbbirim.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbbirim.FormattingEnabled = True
        Me.cmbbirim.Location = New System.Drawing.Point(368, 12)
        Me.cmbbirim.Name = "cmbbirim"
        Me.cmbbirim.Size = New System.Drawing.Size(71, 22)
        Me.cmbbirim.TabIndex = 12
        '
        'txtbarkod
        '
        Me.txtbarkod.Enabled = False
        Me.txtbarkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbarkod.Location = New System.Drawing.Point(293, 12)
        Me.txtbarkod.MaxLength = 20
        Me.txtbarkod.Name = "txtbarkod"
        Me.txtbarkod.Size = New System.Drawing.Size(74, 22)
        Me.txtbarkod.TabIndex = 11
        Me.txtbarkod.Text = "0"
        '
        'txtmiktar
        '
        Me.txtmiktar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtmiktar.Location = New System.Drawing.Point(440, 12)
        Me.txtmiktar.MaxLength = 14
        Me.txtmiktar.Name = "txtmiktar"
        Me.txtmiktar.Size = New System.Drawing.Size(71, 22)
        Me.txtmiktar.TabIndex = 13
        Me.txtmiktar.Text = "0"
        Me.txtmiktar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnekle
        '
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.Location = New System.Drawing.Point(946, 11)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(34, 24)
        Me.btnekle.TabIndex = 20
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xstkkodx, Me.xstkadx, Me.xbarkodxx, Me.xbirimx, Me.xmiktarxxx, Me.xbirimfiyatxx, Me.xsatiskyzdex, Me.xsatiskontox, Me.xkdvyzdex, Me.xbrmotvx, Me.xtutarx, Me.xasilmiktarxxx, Me.xasilalisfi, Me.xsatirkdvx, Me.xguncelsatisx, Me.xtotvx, Me.xirsnox, Me.xxcarpanxx})
        Me.lv1.ContextMenuStrip = Me.Contextsatir
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(8, 37)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(972, 219)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 22
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xstkkodx
        '
        Me.xstkkodx.Text = "Stok Kodu"
        Me.xstkkodx.Width = 0
        '
        'xstkadx
        '
        Me.xstkadx.Text = "Stok Adı"
        Me.xstkadx.Width = 282
        '
        'xbarkodxx
        '
        Me.xbarkodxx.Text = "Barkod"
        Me.xbarkodxx.Width = 75
        '
        'xbirimx
        '
        Me.xbirimx.Text = "Birim"
        Me.xbirimx.Width = 74
        '
        'xmiktarxxx
        '
        Me.xmiktarxxx.Text = "Miktar"
        Me.xmiktarxxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarxxx.Width = 70
        '
        'xbirimfiyatxx
        '
        Me.xbirimfiyatxx.Text = "B.Fiyat"
        Me.xbirimfiyatxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbirimfiyatxx.Width = 90
        '
        'xsatiskyzdex
        '
        Me.xsatiskyzdex.Text = "İsk.%"
        Me.xsatiskyzdex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsatiskyzdex.Width = 52
        '
        'xsatiskontox
        '
        Me.xsatiskontox.Text = "İsk.Toplam"
        Me.xsatiskontox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsatiskontox.Width = 74
        '
        'xkdvyzdex
        '
        Me.xkdvyzdex.Text = "Kdv%"
        Me.xkdvyzdex.Width = 52
        '
        'xbrmotvx
        '
        Me.xbrmotvx.Text = "Brm.Ötv."
        Me.xbrmotvx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbrmotvx.Width = 73
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 91
        '
        'xasilmiktarxxx
        '
        Me.xasilmiktarxxx.Text = "Asıl Miktar"
        Me.xasilmiktarxxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xasilmiktarxxx.Width = 0
        '
        'xasilalisfi
        '
        Me.xasilalisfi.Text = "Asıl Alış Fiyat"
        Me.xasilalisfi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xasilalisfi.Width = 0
        '
        'xsatirkdvx
        '
        Me.xsatirkdvx.Text = "Kdv Tutar"
        Me.xsatirkdvx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsatirkdvx.Width = 0
        '
        'xguncelsatisx
        '
        Me.xguncelsatisx.Text = "Gncl.Satış"
        Me.xguncelsatisx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xguncelsatisx.Width = 0
        '
        'xtotvx
        '
        Me.xtotvx.Text = "Ötv Tutar"
        Me.xtotvx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtotvx.Width = 0
        '
        'xirsnox
        '
        Me.xirsnox.Text = "IRS No"
        Me.xirsnox.Width = 0
        '
        'xxcarpanxx
        '
        Me.xxcarpanxx.Text = "Çarpan"
        Me.xxcarpanxx.Width = 0
        '
        'Contextsatir
        '
        Me.Contextsatir.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmlikaldir, Me.ToolStripMenuItem5, Me.cmsecsatduzenle})
        Me.Contextsatir.Name = "Contextsatir"
        Me.Contextsatir.Size = New System.Drawing.Size(176, 54)
        '
        'cmmlikaldir
        '
        Me.cmmlikaldir.Image = CType(resources.GetObject("cmmlikaldir.Image"), System.Drawing.Image)
        Me.cmmlikaldir.Name = "cmmlikaldir"
        Me.cmmlikaldir.Size = New System.Drawing.Size(175, 22)
        Me.cmmlikaldir.Text = "Listeden Kaldır"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(172, 6)
        '
        'cmsecsatduzenle
        '
        Me.cmsecsatduzenle.Image = CType(resources.GetObject("cmsecsatduzenle.Image"), System.Drawing.Image)
        Me.cmsecsatduzenle.Name = "cmsecsatduzenle"
        Me.cmsecsatduzenle.Size = New System.Drawing.Size(175, 22)
        Me.cmsecsatduzenle.Text = "Seçili Satırı Düzenle"
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "ui-toolbar.png")
        '
        'txttutar
        '
        Me.txttutar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttutar.Location = New System.Drawing.Point(854, 12)
        Me.txttutar.MaxLength = 14
        Me.txttutar.Name = "txttutar"
        Me.txttutar.Size = New System.Drawing.Size(90, 22)
        Me.txttutar.TabIndex = 19
        Me.txttutar.Text = "0"
        Me.txttutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtbfiyat
        '
        Me.txtbfiyat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbfiyat.Location = New System.Drawing.Point(512, 12)
        Me.txtbfiyat.MaxLength = 14
        Me.txtbfiyat.Name = "txtbfiyat"
        Me.txtbfiyat.Size = New System.Drawing.Size(89, 22)
        Me.txtbfiyat.TabIndex = 14
        Me.txtbfiyat.Text = "0"
        Me.txtbfiyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbstok
        '
        Me.cmbstok.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbstok.FormattingEnabled = True
        Me.cmbstok.Location = New System.Drawing.Point(8, 12)
        Me.cmbstok.Name = "cmbstok"
        Me.cmbstok.Size = New System.Drawing.Size(269, 22)
        Me.cmbstok.TabIndex = 10
        '
        'GroupSet4
        '
        Me.GroupSet4.Controls.Add(Me.lvtoplam)
        Me.GroupSet4.ForeColor = System.Drawing.Color.Gray
        Me.GroupSet4.Location = New System.Drawing.Point(703, 408)
        Me.GroupSet4.Name = "GroupSet4"
        Me.GroupSet4.Size = New System.Drawing.Size(293, 187)
        Me.GroupSet4.TabIndex = 205
        Me.GroupSet4.TabStop = False
        Me.GroupSet4.Text = "Liste Toplamları"
        '
        'lvtoplam
        '
        Me.lvtoplam.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xbaslikx, Me.xdegerx})
        Me.lvtoplam.ContextMenuStrip = Me.Contextalt
        Me.lvtoplam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvtoplam.FullRowSelect = True
        Me.lvtoplam.GridLines = True
        Me.lvtoplam.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvtoplam.HideSelection = False
        Me.lvtoplam.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15})
        Me.lvtoplam.Location = New System.Drawing.Point(5, 15)
        Me.lvtoplam.Name = "lvtoplam"
        Me.lvtoplam.Size = New System.Drawing.Size(279, 164)
        Me.lvtoplam.TabIndex = 19
        Me.lvtoplam.UseCompatibleStateImageBehavior = False
        Me.lvtoplam.View = System.Windows.Forms.View.Details
        '
        'xbaslikx
        '
        Me.xbaslikx.Text = "Başlık"
        Me.xbaslikx.Width = 120
        '
        'xdegerx
        '
        Me.xdegerx.Text = "Değer"
        Me.xdegerx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xdegerx.Width = 124
        '
        'Contextalt
        '
        Me.Contextalt.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cma_isk, Me.ToolStripMenuItem6, Me.cma_yuv})
        Me.Contextalt.Name = "Contextalt"
        Me.Contextalt.Size = New System.Drawing.Size(200, 54)
        '
        'cma_isk
        '
        Me.cma_isk.Name = "cma_isk"
        Me.cma_isk.Size = New System.Drawing.Size(199, 22)
        Me.cma_isk.Text = "Fatura Altı İskonto Girişi"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(196, 6)
        '
        'cma_yuv
        '
        Me.cma_yuv.Name = "cma_yuv"
        Me.cma_yuv.Size = New System.Drawing.Size(199, 22)
        Me.cma_yuv.Text = "Yuvarlama Girişi"
        '
        'GroupSet3
        '
        Me.GroupSet3.Controls.Add(Me.lvmasraf)
        Me.GroupSet3.ForeColor = System.Drawing.Color.Gray
        Me.GroupSet3.Location = New System.Drawing.Point(269, 408)
        Me.GroupSet3.Name = "GroupSet3"
        Me.GroupSet3.Size = New System.Drawing.Size(426, 187)
        Me.GroupSet3.TabIndex = 204
        Me.GroupSet3.TabStop = False
        Me.GroupSet3.Text = "Masraflar"
        '
        'lvmasraf
        '
        Me.lvmasraf.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkartadx, Me.xxxkdvx, Me.xxmastutarxx, Me.xmaskodx, Me.xmaskdvsix})
        Me.lvmasraf.ContextMenuStrip = Me.ContextMasraf
        Me.lvmasraf.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvmasraf.FullRowSelect = True
        Me.lvmasraf.GridLines = True
        Me.lvmasraf.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvmasraf.HideSelection = False
        Me.lvmasraf.Location = New System.Drawing.Point(8, 15)
        Me.lvmasraf.Name = "lvmasraf"
        Me.lvmasraf.Size = New System.Drawing.Size(410, 164)
        Me.lvmasraf.TabIndex = 21
        Me.lvmasraf.UseCompatibleStateImageBehavior = False
        Me.lvmasraf.View = System.Windows.Forms.View.Details
        '
        'xkartadx
        '
        Me.xkartadx.Text = "Kart Adı"
        Me.xkartadx.Width = 200
        '
        'xxxkdvx
        '
        Me.xxxkdvx.Text = "Kdv%"
        Me.xxxkdvx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xxxkdvx.Width = 80
        '
        'xxmastutarxx
        '
        Me.xxmastutarxx.Text = "Masraf Tutar"
        Me.xxmastutarxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xxmastutarxx.Width = 100
        '
        'xmaskodx
        '
        Me.xmaskodx.Text = "Kısa Kod"
        Me.xmaskodx.Width = 0
        '
        'xmaskdvsix
        '
        Me.xmaskdvsix.Text = "Masraf KDVsi"
        Me.xmaskdvsix.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmaskdvsix.Width = 0
        '
        'ContextMasraf
        '
        Me.ContextMasraf.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmmasekle1, Me.ToolStripMenuItem3, Me.cmmmassil1})
        Me.ContextMasraf.Name = "ContextMasraf"
        Me.ContextMasraf.Size = New System.Drawing.Size(159, 54)
        '
        'cmmmasekle1
        '
        Me.cmmmasekle1.Image = CType(resources.GetObject("cmmmasekle1.Image"), System.Drawing.Image)
        Me.cmmmasekle1.Name = "cmmmasekle1"
        Me.cmmmasekle1.Size = New System.Drawing.Size(158, 22)
        Me.cmmmasekle1.Text = "Masraf Ekle"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(155, 6)
        '
        'cmmmassil1
        '
        Me.cmmmassil1.Image = CType(resources.GetObject("cmmmassil1.Image"), System.Drawing.Image)
        Me.cmmmassil1.Name = "cmmmassil1"
        Me.cmmmassil1.Size = New System.Drawing.Size(158, 22)
        Me.cmmmassil1.Text = "Seçili Masrafı Sil"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lvbilgi)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Gray
        Me.GroupBox1.Location = New System.Drawing.Point(7, 408)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(254, 187)
        Me.GroupBox1.TabIndex = 203
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "C/H - Stok Bilgileri"
        '
        'lvbilgi
        '
        Me.lvbilgi.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvbilgi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvbilgi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lvbilgi.FullRowSelect = True
        Me.lvbilgi.GridLines = True
        Me.lvbilgi.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvbilgi.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem16, ListViewItem17, ListViewItem18, ListViewItem19, ListViewItem20, ListViewItem21, ListViewItem22, ListViewItem23})
        Me.lvbilgi.Location = New System.Drawing.Point(7, 15)
        Me.lvbilgi.Name = "lvbilgi"
        Me.lvbilgi.Size = New System.Drawing.Size(240, 164)
        Me.lvbilgi.TabIndex = 20
        Me.lvbilgi.UseCompatibleStateImageBehavior = False
        Me.lvbilgi.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Başlık"
        Me.ColumnHeader1.Width = 110
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Değer"
        Me.ColumnHeader2.Width = 100
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(7, 601)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(74, 30)
        Me.btnvazgec.TabIndex = 22
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(733, 601)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnyeni.Size = New System.Drawing.Size(83, 30)
        Me.btnyeni.TabIndex = 0
        Me.btnyeni.Text = "&Yeni"
        Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(820, 601)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(87, 30)
        Me.btnkaydet.TabIndex = 21
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(911, 601)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(10, 0, 8, 0)
        Me.btnkapat.Size = New System.Drawing.Size(85, 30)
        Me.btnkapat.TabIndex = 23
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'GroupMasraf
        '
        Me.GroupMasraf.Controls.Add(Me.lblmasrafkod)
        Me.GroupMasraf.Controls.Add(Me.Button1)
        Me.GroupMasraf.Controls.Add(Me.btnmasrafekle)
        Me.GroupMasraf.Controls.Add(Me.txtmasraftutar)
        Me.GroupMasraf.Controls.Add(Me.Label6)
        Me.GroupMasraf.Controls.Add(Me.txtmasrafkdv)
        Me.GroupMasraf.Controls.Add(Me.Label5)
        Me.GroupMasraf.Controls.Add(Me.cmbmasraf)
        Me.GroupMasraf.Controls.Add(Me.Label2)
        Me.GroupMasraf.ForeColor = System.Drawing.Color.Gray
        Me.GroupMasraf.Location = New System.Drawing.Point(1057, 359)
        Me.GroupMasraf.Name = "GroupMasraf"
        Me.GroupMasraf.Size = New System.Drawing.Size(426, 187)
        Me.GroupMasraf.TabIndex = 221
        Me.GroupMasraf.TabStop = False
        Me.GroupMasraf.Text = "Masraf Ekle"
        '
        'lblmasrafkod
        '
        Me.lblmasrafkod.AutoSize = True
        Me.lblmasrafkod.Location = New System.Drawing.Point(14, 128)
        Me.lblmasrafkod.Name = "lblmasrafkod"
        Me.lblmasrafkod.Size = New System.Drawing.Size(13, 13)
        Me.lblmasrafkod.TabIndex = 174
        Me.lblmasrafkod.Text = "0"
        Me.lblmasrafkod.Visible = False
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(99, 120)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(97, 25)
        Me.Button1.TabIndex = 84
        Me.Button1.Text = "Vazgeç"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnmasrafekle
        '
        Me.btnmasrafekle.ForeColor = System.Drawing.Color.Black
        Me.btnmasrafekle.Image = CType(resources.GetObject("btnmasrafekle.Image"), System.Drawing.Image)
        Me.btnmasrafekle.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnmasrafekle.Location = New System.Drawing.Point(207, 54)
        Me.btnmasrafekle.Name = "btnmasrafekle"
        Me.btnmasrafekle.Padding = New System.Windows.Forms.Padding(0, 6, 0, 6)
        Me.btnmasrafekle.Size = New System.Drawing.Size(57, 56)
        Me.btnmasrafekle.TabIndex = 83
        Me.btnmasrafekle.Text = "Ekle"
        Me.btnmasrafekle.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnmasrafekle.UseVisualStyleBackColor = True
        '
        'txtmasraftutar
        '
        Me.txtmasraftutar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtmasraftutar.Location = New System.Drawing.Point(99, 87)
        Me.txtmasraftutar.MaxLength = 14
        Me.txtmasraftutar.Name = "txtmasraftutar"
        Me.txtmasraftutar.Size = New System.Drawing.Size(97, 22)
        Me.txtmasraftutar.TabIndex = 82
        Me.txtmasraftutar.Text = "0"
        Me.txtmasraftutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(18, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 17)
        Me.Label6.TabIndex = 173
        Me.Label6.Text = "Tutar :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtmasrafkdv
        '
        Me.txtmasrafkdv.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtmasrafkdv.Location = New System.Drawing.Point(99, 56)
        Me.txtmasrafkdv.MaxLength = 2
        Me.txtmasrafkdv.Name = "txtmasrafkdv"
        Me.txtmasrafkdv.Size = New System.Drawing.Size(97, 22)
        Me.txtmasrafkdv.TabIndex = 81
        Me.txtmasrafkdv.Text = "0"
        Me.txtmasrafkdv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(18, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 17)
        Me.Label5.TabIndex = 171
        Me.Label5.Text = "KDV % :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbmasraf
        '
        Me.cmbmasraf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmasraf.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbmasraf.FormattingEnabled = True
        Me.cmbmasraf.Location = New System.Drawing.Point(99, 26)
        Me.cmbmasraf.Name = "cmbmasraf"
        Me.cmbmasraf.Size = New System.Drawing.Size(254, 22)
        Me.cmbmasraf.TabIndex = 80
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(15, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 17)
        Me.Label2.TabIndex = 159
        Me.Label2.Text = "Masraf Kartı :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbldurum
        '
        Me.lbldurum.AutoSize = True
        Me.lbldurum.Location = New System.Drawing.Point(271, 610)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(10, 13)
        Me.lbldurum.TabIndex = 222
        Me.lbldurum.Text = "-"
        Me.lbldurum.Visible = False
        '
        'lblaciklama
        '
        Me.lblaciklama.AutoSize = True
        Me.lblaciklama.Location = New System.Drawing.Point(287, 610)
        Me.lblaciklama.Name = "lblaciklama"
        Me.lblaciklama.Size = New System.Drawing.Size(10, 13)
        Me.lblaciklama.TabIndex = 223
        Me.lblaciklama.Text = "-"
        Me.lblaciklama.Visible = False
        '
        'lblchkod
        '
        Me.lblchkod.AutoSize = True
        Me.lblchkod.Location = New System.Drawing.Point(303, 610)
        Me.lblchkod.Name = "lblchkod"
        Me.lblchkod.Size = New System.Drawing.Size(13, 13)
        Me.lblchkod.TabIndex = 224
        Me.lblchkod.Text = "0"
        Me.lblchkod.Visible = False
        '
        'lblvadeturu
        '
        Me.lblvadeturu.AutoSize = True
        Me.lblvadeturu.Location = New System.Drawing.Point(322, 610)
        Me.lblvadeturu.Name = "lblvadeturu"
        Me.lblvadeturu.Size = New System.Drawing.Size(13, 13)
        Me.lblvadeturu.TabIndex = 225
        Me.lblvadeturu.Text = "0"
        Me.lblvadeturu.Visible = False
        '
        'lblchvade
        '
        Me.lblchvade.AutoSize = True
        Me.lblchvade.Location = New System.Drawing.Point(360, 610)
        Me.lblchvade.Name = "lblchvade"
        Me.lblchvade.Size = New System.Drawing.Size(13, 13)
        Me.lblchvade.TabIndex = 226
        Me.lblchvade.Text = "0"
        Me.lblchvade.Visible = False
        '
        'lblvadegunu
        '
        Me.lblvadegunu.AutoSize = True
        Me.lblvadegunu.Location = New System.Drawing.Point(379, 610)
        Me.lblvadegunu.Name = "lblvadegunu"
        Me.lblvadegunu.Size = New System.Drawing.Size(13, 13)
        Me.lblvadegunu.TabIndex = 227
        Me.lblvadegunu.Text = "0"
        Me.lblvadegunu.Visible = False
        '
        'lblchgrpint1
        '
        Me.lblchgrpint1.AutoSize = True
        Me.lblchgrpint1.Location = New System.Drawing.Point(398, 610)
        Me.lblchgrpint1.Name = "lblchgrpint1"
        Me.lblchgrpint1.Size = New System.Drawing.Size(13, 13)
        Me.lblchgrpint1.TabIndex = 228
        Me.lblchgrpint1.Text = "0"
        Me.lblchgrpint1.Visible = False
        '
        'lblstokkod
        '
        Me.lblstokkod.AutoSize = True
        Me.lblstokkod.Location = New System.Drawing.Point(417, 610)
        Me.lblstokkod.Name = "lblstokkod"
        Me.lblstokkod.Size = New System.Drawing.Size(13, 13)
        Me.lblstokkod.TabIndex = 229
        Me.lblstokkod.Text = "0"
        Me.lblstokkod.Visible = False
        '
        'lblstgrpint
        '
        Me.lblstgrpint.AutoSize = True
        Me.lblstgrpint.Location = New System.Drawing.Point(436, 610)
        Me.lblstgrpint.Name = "lblstgrpint"
        Me.lblstgrpint.Size = New System.Drawing.Size(13, 13)
        Me.lblstgrpint.TabIndex = 230
        Me.lblstgrpint.Text = "0"
        Me.lblstgrpint.Visible = False
        '
        'lblstguncelal
        '
        Me.lblstguncelal.AutoSize = True
        Me.lblstguncelal.Location = New System.Drawing.Point(455, 610)
        Me.lblstguncelal.Name = "lblstguncelal"
        Me.lblstguncelal.Size = New System.Drawing.Size(13, 13)
        Me.lblstguncelal.TabIndex = 231
        Me.lblstguncelal.Text = "0"
        Me.lblstguncelal.Visible = False
        '
        'lblstguncelsat
        '
        Me.lblstguncelsat.AutoSize = True
        Me.lblstguncelsat.Location = New System.Drawing.Point(493, 610)
        Me.lblstguncelsat.Name = "lblstguncelsat"
        Me.lblstguncelsat.Size = New System.Drawing.Size(13, 13)
        Me.lblstguncelsat.TabIndex = 232
        Me.lblstguncelsat.Text = "0"
        Me.lblstguncelsat.Visible = False
        '
        'lblcarpan
        '
        Me.lblcarpan.AutoSize = True
        Me.lblcarpan.Location = New System.Drawing.Point(512, 610)
        Me.lblcarpan.Name = "lblcarpan"
        Me.lblcarpan.Size = New System.Drawing.Size(13, 13)
        Me.lblcarpan.TabIndex = 233
        Me.lblcarpan.Text = "0"
        Me.lblcarpan.Visible = False
        '
        'lblsatirkdvtutar
        '
        Me.lblsatirkdvtutar.AutoSize = True
        Me.lblsatirkdvtutar.Location = New System.Drawing.Point(531, 610)
        Me.lblsatirkdvtutar.Name = "lblsatirkdvtutar"
        Me.lblsatirkdvtutar.Size = New System.Drawing.Size(13, 13)
        Me.lblsatirkdvtutar.TabIndex = 234
        Me.lblsatirkdvtutar.Text = "0"
        Me.lblsatirkdvtutar.Visible = False
        '
        'lblsatirotvtutar
        '
        Me.lblsatirotvtutar.AutoSize = True
        Me.lblsatirotvtutar.Location = New System.Drawing.Point(550, 610)
        Me.lblsatirotvtutar.Name = "lblsatirotvtutar"
        Me.lblsatirotvtutar.Size = New System.Drawing.Size(13, 13)
        Me.lblsatirotvtutar.TabIndex = 235
        Me.lblsatirotvtutar.Text = "0"
        Me.lblsatirotvtutar.Visible = False
        '
        'lblbirimcarpan
        '
        Me.lblbirimcarpan.AutoSize = True
        Me.lblbirimcarpan.Location = New System.Drawing.Point(569, 610)
        Me.lblbirimcarpan.Name = "lblbirimcarpan"
        Me.lblbirimcarpan.Size = New System.Drawing.Size(13, 13)
        Me.lblbirimcarpan.TabIndex = 236
        Me.lblbirimcarpan.Text = "1"
        Me.lblbirimcarpan.Visible = False
        '
        'lblsatiraLFiyatAdet
        '
        Me.lblsatiraLFiyatAdet.AutoSize = True
        Me.lblsatiraLFiyatAdet.Location = New System.Drawing.Point(588, 610)
        Me.lblsatiraLFiyatAdet.Name = "lblsatiraLFiyatAdet"
        Me.lblsatiraLFiyatAdet.Size = New System.Drawing.Size(13, 13)
        Me.lblsatiraLFiyatAdet.TabIndex = 237
        Me.lblsatiraLFiyatAdet.Text = "0"
        Me.lblsatiraLFiyatAdet.Visible = False
        '
        'lblasilMiktar
        '
        Me.lblasilMiktar.AutoSize = True
        Me.lblasilMiktar.Location = New System.Drawing.Point(607, 610)
        Me.lblasilMiktar.Name = "lblasilMiktar"
        Me.lblasilMiktar.Size = New System.Drawing.Size(13, 13)
        Me.lblasilMiktar.TabIndex = 238
        Me.lblasilMiktar.Text = "0"
        Me.lblasilMiktar.Visible = False
        '
        'lblaltyuvarla
        '
        Me.lblaltyuvarla.AutoSize = True
        Me.lblaltyuvarla.Location = New System.Drawing.Point(626, 610)
        Me.lblaltyuvarla.Name = "lblaltyuvarla"
        Me.lblaltyuvarla.Size = New System.Drawing.Size(13, 13)
        Me.lblaltyuvarla.TabIndex = 239
        Me.lblaltyuvarla.Text = "0"
        Me.lblaltyuvarla.Visible = False
        '
        'lblmasraftutar
        '
        Me.lblmasraftutar.AutoSize = True
        Me.lblmasraftutar.Location = New System.Drawing.Point(341, 610)
        Me.lblmasraftutar.Name = "lblmasraftutar"
        Me.lblmasraftutar.Size = New System.Drawing.Size(13, 13)
        Me.lblmasraftutar.TabIndex = 240
        Me.lblmasraftutar.Text = "0"
        Me.lblmasraftutar.Visible = False
        '
        'lblfatid
        '
        Me.lblfatid.AutoSize = True
        Me.lblfatid.Location = New System.Drawing.Point(645, 610)
        Me.lblfatid.Name = "lblfatid"
        Me.lblfatid.Size = New System.Drawing.Size(13, 13)
        Me.lblfatid.TabIndex = 241
        Me.lblfatid.Text = "0"
        Me.lblfatid.Visible = False
        '
        'lblirsno
        '
        Me.lblirsno.AutoSize = True
        Me.lblirsno.Location = New System.Drawing.Point(266, 610)
        Me.lblirsno.Name = "lblirsno"
        Me.lblirsno.Size = New System.Drawing.Size(13, 13)
        Me.lblirsno.TabIndex = 242
        Me.lblirsno.Text = "0"
        Me.lblirsno.Visible = False
        '
        'lblilkchkod
        '
        Me.lblilkchkod.AutoSize = True
        Me.lblilkchkod.Location = New System.Drawing.Point(664, 610)
        Me.lblilkchkod.Name = "lblilkchkod"
        Me.lblilkchkod.Size = New System.Drawing.Size(13, 13)
        Me.lblilkchkod.TabIndex = 243
        Me.lblilkchkod.Text = "0"
        Me.lblilkchkod.Visible = False
        '
        'lvilk
        '
        Me.lvilk.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader5})
        Me.lvilk.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvilk.FullRowSelect = True
        Me.lvilk.GridLines = True
        Me.lvilk.HideSelection = False
        Me.lvilk.Location = New System.Drawing.Point(1057, 72)
        Me.lvilk.MultiSelect = False
        Me.lvilk.Name = "lvilk"
        Me.lvilk.Size = New System.Drawing.Size(166, 219)
        Me.lvilk.SmallImageList = Me.img24
        Me.lvilk.TabIndex = 244
        Me.lvilk.UseCompatibleStateImageBehavior = False
        Me.lvilk.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Stok Kodu"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Miktar"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 74
        '
        'lblekirsno
        '
        Me.lblekirsno.AutoSize = True
        Me.lblekirsno.Location = New System.Drawing.Point(474, 610)
        Me.lblekirsno.Name = "lblekirsno"
        Me.lblekirsno.Size = New System.Drawing.Size(13, 13)
        Me.lblekirsno.TabIndex = 245
        Me.lblekirsno.Text = "0"
        Me.lblekirsno.Visible = False
        '
        'lblirsozelkod
        '
        Me.lblirsozelkod.AutoSize = True
        Me.lblirsozelkod.Location = New System.Drawing.Point(682, 610)
        Me.lblirsozelkod.Name = "lblirsozelkod"
        Me.lblirsozelkod.Size = New System.Drawing.Size(13, 13)
        Me.lblirsozelkod.TabIndex = 246
        Me.lblirsozelkod.Text = "0"
        Me.lblirsozelkod.Visible = False
        '
        'lblirno
        '
        Me.lblirno.AutoSize = True
        Me.lblirno.Location = New System.Drawing.Point(1068, 319)
        Me.lblirno.Name = "lblirno"
        Me.lblirno.Size = New System.Drawing.Size(13, 13)
        Me.lblirno.TabIndex = 247
        Me.lblirno.Text = "0"
        Me.lblirno.Visible = False
        '
        'frm_fatal_emt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1005, 659)
        Me.Controls.Add(Me.lblirno)
        Me.Controls.Add(Me.lblirsozelkod)
        Me.Controls.Add(Me.lblekirsno)
        Me.Controls.Add(Me.lvilk)
        Me.Controls.Add(Me.lblilkchkod)
        Me.Controls.Add(Me.lblirsno)
        Me.Controls.Add(Me.lblfatid)
        Me.Controls.Add(Me.lblmasraftutar)
        Me.Controls.Add(Me.lblaltyuvarla)
        Me.Controls.Add(Me.lblasilMiktar)
        Me.Controls.Add(Me.lblsatiraLFiyatAdet)
        Me.Controls.Add(Me.lblbirimcarpan)
        Me.Controls.Add(Me.lblsatirotvtutar)
        Me.Controls.Add(Me.lblsatirkdvtutar)
        Me.Controls.Add(Me.lblcarpan)
        Me.Controls.Add(Me.lblstguncelsat)
        Me.Controls.Add(Me.lblstguncelal)
        Me.Controls.Add(Me.lblstgrpint)
        Me.Controls.Add(Me.lblstokkod)
        Me.Controls.Add(Me.lblchgrpint1)
        Me.Controls.Add(Me.lblvadegunu)
        Me.Controls.Add(Me.lblchvade)
        Me.Controls.Add(Me.lblvadeturu)
        Me.Controls.Add(Me.lblchkod)
        Me.Controls.Add(Me.lblaciklama)
        Me.Controls.Add(Me.lbldurum)
        Me.Controls.Add(Me.GroupMasraf)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupSet4)
        Me.Controls.Add(Me.GroupSet3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupSet2)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_fatal_emt"
        Me.Text = "Emtia Alış Faturası"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.GroupSet2.ResumeLayout(False)
        Me.GroupSet2.PerformLayout()
        Me.Contextsatir.ResumeLayout(False)
        Me.GroupSet4.ResumeLayout(False)
        Me.Contextalt.ResumeLayout(False)
        Me.GroupSet3.ResumeLayout(False)
        Me.ContextMasraf.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupMasraf.ResumeLayout(False)
        Me.GroupMasraf.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
