Partial Class frm_fatsat_std
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_fatsat_std))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"C/H Kodu", "-"}, -1)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"C/H Bakiyesi", "0,00"}, -1)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Vade (Gün)", "0"}, -1)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Stok Kodu", "-"}, -1)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Alış Fiyatı", "0,00"}, -1)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Satış Fiyatı", "0,00"}, -1)
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"KDV%", "0"}, -1)
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Ara toplam", "0"}, -1, System.Drawing.Color.Empty, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer)), Nothing)
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"İskonto", "0"}, -1)
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"İskontolu Toplam", "0"}, -1)
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"KDV", "0"}, -1, System.Drawing.Color.Empty, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer)), Nothing)
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"+/-", "0"}, -1)
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Genel Toplam", "0"}, -1, System.Drawing.Color.Empty, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer)), New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte)))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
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
        Me.cmmyaz_rap = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmyaz_dogru = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.btnxc1 = New System.Windows.Forms.Button()
        Me.lblilkchkod = New System.Windows.Forms.Label()
        Me.lblchborcyuzde = New System.Windows.Forms.Label()
        Me.chkTPT = New System.Windows.Forms.CheckBox()
        Me.lblfatid = New System.Windows.Forms.Label()
        Me.lblaltyuvarla = New System.Windows.Forms.Label()
        Me.lblbarkod = New System.Windows.Forms.Label()
        Me.lblasillitre = New System.Windows.Forms.Label()
        Me.lblsatirFiyatLitre = New System.Windows.Forms.Label()
        Me.lblsatirkdvtutar = New System.Windows.Forms.Label()
        Me.lbldurum = New System.Windows.Forms.Label()
        Me.lblsttip = New System.Windows.Forms.Label()
        Me.lblstgrpint = New System.Windows.Forms.Label()
        Me.lblstguncelal = New System.Windows.Forms.Label()
        Me.lblstguncelsat = New System.Windows.Forms.Label()
        Me.lblstokkod = New System.Windows.Forms.Label()
        Me.lblchgrpint1 = New System.Windows.Forms.Label()
        Me.chk_stk = New System.Windows.Forms.CheckBox()
        Me.lblvadegunu = New System.Windows.Forms.Label()
        Me.chk_chk = New System.Windows.Forms.CheckBox()
        Me.lblvadeturu = New System.Windows.Forms.Label()
        Me.cmbplaka = New System.Windows.Forms.ComboBox()
        Me.lblchvade = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblchkod = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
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
        Me.GroupSet2 = New System.Windows.Forms.GroupBox()
        Me.cmbtip = New System.Windows.Forms.ComboBox()
        Me.txtkdvyuzde = New System.Windows.Forms.TextBox()
        Me.txtsatiskonto = New System.Windows.Forms.TextBox()
        Me.txtsatiskyuzde = New System.Windows.Forms.TextBox()
        Me.cmbbirim = New System.Windows.Forms.ComboBox()
        Me.txtkesafet = New System.Windows.Forms.TextBox()
        Me.txtmiktar = New System.Windows.Forms.TextBox()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xtipx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbirimx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xjkesafet = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbirimfiyatxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsatiskyzdex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsatiskontox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkdvyzdex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarltrex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xasilfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsatirkdvx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xguncelalisxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xirsnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbarkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txttutar = New System.Windows.Forms.TextBox()
        Me.txtbfiyat = New System.Windows.Forms.TextBox()
        Me.cmbstok = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lvbilgi = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupSet3 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtchil = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtchilce = New System.Windows.Forms.TextBox()
        Me.btnfatbilgiguncelle = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtchtc = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtchvn = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtchvd = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtchadres = New System.Windows.Forms.TextBox()
        Me.GroupSet4 = New System.Windows.Forms.GroupBox()
        Me.lvtoplam = New System.Windows.Forms.ListView()
        Me.xbaslikx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdegerx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.lvilk = New System.Windows.Forms.ListView()
        Me.y_kod_y = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.y_mikk_y = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxxtipxxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtaciklama2 = New System.Windows.Forms.TextBox()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.GroupSet2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupSet3.SuspendLayout()
        Me.GroupSet4.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 614)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1000, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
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
        Me.img24.Images.SetKeyName(1, "ui-toolbar.png")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu, Me.cmmekk})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1000, 24)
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
        Me.cmmekk.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyaz_rap, Me.ToolStripMenuItem1, Me.cmmyaz_dogru})
        Me.cmmekk.Name = "cmmekk"
        Me.cmmekk.Size = New System.Drawing.Size(50, 20)
        Me.cmmekk.Text = "Yazdır"
        '
        'cmmyaz_rap
        '
        Me.cmmyaz_rap.Image = CType(resources.GetObject("cmmyaz_rap.Image"), System.Drawing.Image)
        Me.cmmyaz_rap.Name = "cmmyaz_rap"
        Me.cmmyaz_rap.Size = New System.Drawing.Size(166, 22)
        Me.cmmyaz_rap.Text = "Rapor Tasarımı İle"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(163, 6)
        '
        'cmmyaz_dogru
        '
        Me.cmmyaz_dogru.Image = CType(resources.GetObject("cmmyaz_dogru.Image"), System.Drawing.Image)
        Me.cmmyaz_dogru.Name = "cmmyaz_dogru"
        Me.cmmyaz_dogru.Size = New System.Drawing.Size(166, 22)
        Me.cmmyaz_dogru.Text = "Doğrudan Baskı"
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.Label15)
        Me.GroupSet1.Controls.Add(Me.txtaciklama2)
        Me.GroupSet1.Controls.Add(Me.btnxc1)
        Me.GroupSet1.Controls.Add(Me.lblilkchkod)
        Me.GroupSet1.Controls.Add(Me.lblchborcyuzde)
        Me.GroupSet1.Controls.Add(Me.chkTPT)
        Me.GroupSet1.Controls.Add(Me.lblfatid)
        Me.GroupSet1.Controls.Add(Me.lblaltyuvarla)
        Me.GroupSet1.Controls.Add(Me.lblbarkod)
        Me.GroupSet1.Controls.Add(Me.lblasillitre)
        Me.GroupSet1.Controls.Add(Me.lblsatirFiyatLitre)
        Me.GroupSet1.Controls.Add(Me.lblsatirkdvtutar)
        Me.GroupSet1.Controls.Add(Me.lbldurum)
        Me.GroupSet1.Controls.Add(Me.lblsttip)
        Me.GroupSet1.Controls.Add(Me.lblstgrpint)
        Me.GroupSet1.Controls.Add(Me.lblstguncelal)
        Me.GroupSet1.Controls.Add(Me.lblstguncelsat)
        Me.GroupSet1.Controls.Add(Me.lblstokkod)
        Me.GroupSet1.Controls.Add(Me.lblchgrpint1)
        Me.GroupSet1.Controls.Add(Me.chk_stk)
        Me.GroupSet1.Controls.Add(Me.lblvadegunu)
        Me.GroupSet1.Controls.Add(Me.chk_chk)
        Me.GroupSet1.Controls.Add(Me.lblvadeturu)
        Me.GroupSet1.Controls.Add(Me.cmbplaka)
        Me.GroupSet1.Controls.Add(Me.lblchvade)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Controls.Add(Me.lblchkod)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.txtaciklama)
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
        Me.GroupSet1.Location = New System.Drawing.Point(7, 24)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(989, 144)
        Me.GroupSet1.TabIndex = 9
        Me.GroupSet1.TabStop = False
        '
        'btnxc1
        '
        Me.btnxc1.Image = CType(resources.GetObject("btnxc1.Image"), System.Drawing.Image)
        Me.btnxc1.Location = New System.Drawing.Point(463, 14)
        Me.btnxc1.Name = "btnxc1"
        Me.btnxc1.Size = New System.Drawing.Size(23, 24)
        Me.btnxc1.TabIndex = 229
        Me.btnxc1.UseVisualStyleBackColor = True
        '
        'lblilkchkod
        '
        Me.lblilkchkod.AutoSize = True
        Me.lblilkchkod.Location = New System.Drawing.Point(597, 18)
        Me.lblilkchkod.Name = "lblilkchkod"
        Me.lblilkchkod.Size = New System.Drawing.Size(13, 13)
        Me.lblilkchkod.TabIndex = 228
        Me.lblilkchkod.Text = "0"
        Me.lblilkchkod.Visible = False
        '
        'lblchborcyuzde
        '
        Me.lblchborcyuzde.AutoSize = True
        Me.lblchborcyuzde.Location = New System.Drawing.Point(555, 17)
        Me.lblchborcyuzde.Name = "lblchborcyuzde"
        Me.lblchborcyuzde.Size = New System.Drawing.Size(13, 13)
        Me.lblchborcyuzde.TabIndex = 227
        Me.lblchborcyuzde.Text = "0"
        Me.lblchborcyuzde.Visible = False
        '
        'chkTPT
        '
        Me.chkTPT.AutoSize = True
        Me.chkTPT.Location = New System.Drawing.Point(916, 111)
        Me.chkTPT.Name = "chkTPT"
        Me.chkTPT.Size = New System.Drawing.Size(62, 17)
        Me.chkTPT.TabIndex = 226
        Me.chkTPT.Text = "CHOZL"
        Me.chkTPT.UseVisualStyleBackColor = True
        '
        'lblfatid
        '
        Me.lblfatid.AutoSize = True
        Me.lblfatid.Location = New System.Drawing.Point(612, 110)
        Me.lblfatid.Name = "lblfatid"
        Me.lblfatid.Size = New System.Drawing.Size(13, 13)
        Me.lblfatid.TabIndex = 225
        Me.lblfatid.Text = "0"
        Me.lblfatid.Visible = False
        '
        'lblaltyuvarla
        '
        Me.lblaltyuvarla.AutoSize = True
        Me.lblaltyuvarla.Location = New System.Drawing.Point(587, 113)
        Me.lblaltyuvarla.Name = "lblaltyuvarla"
        Me.lblaltyuvarla.Size = New System.Drawing.Size(13, 13)
        Me.lblaltyuvarla.TabIndex = 224
        Me.lblaltyuvarla.Text = "0"
        Me.lblaltyuvarla.Visible = False
        '
        'lblbarkod
        '
        Me.lblbarkod.AutoSize = True
        Me.lblbarkod.Location = New System.Drawing.Point(631, 111)
        Me.lblbarkod.Name = "lblbarkod"
        Me.lblbarkod.Size = New System.Drawing.Size(13, 13)
        Me.lblbarkod.TabIndex = 223
        Me.lblbarkod.Text = "0"
        Me.lblbarkod.Visible = False
        '
        'lblasillitre
        '
        Me.lblasillitre.AutoSize = True
        Me.lblasillitre.Location = New System.Drawing.Point(633, 81)
        Me.lblasillitre.Name = "lblasillitre"
        Me.lblasillitre.Size = New System.Drawing.Size(13, 13)
        Me.lblasillitre.TabIndex = 222
        Me.lblasillitre.Text = "0"
        Me.lblasillitre.Visible = False
        '
        'lblsatirFiyatLitre
        '
        Me.lblsatirFiyatLitre.AutoSize = True
        Me.lblsatirFiyatLitre.Location = New System.Drawing.Point(544, 109)
        Me.lblsatirFiyatLitre.Name = "lblsatirFiyatLitre"
        Me.lblsatirFiyatLitre.Size = New System.Drawing.Size(13, 13)
        Me.lblsatirFiyatLitre.TabIndex = 221
        Me.lblsatirFiyatLitre.Text = "0"
        Me.lblsatirFiyatLitre.Visible = False
        '
        'lblsatirkdvtutar
        '
        Me.lblsatirkdvtutar.AutoSize = True
        Me.lblsatirkdvtutar.Location = New System.Drawing.Point(627, 53)
        Me.lblsatirkdvtutar.Name = "lblsatirkdvtutar"
        Me.lblsatirkdvtutar.Size = New System.Drawing.Size(13, 13)
        Me.lblsatirkdvtutar.TabIndex = 220
        Me.lblsatirkdvtutar.Text = "0"
        Me.lblsatirkdvtutar.Visible = False
        '
        'lbldurum
        '
        Me.lbldurum.AutoSize = True
        Me.lbldurum.Location = New System.Drawing.Point(602, 62)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(13, 13)
        Me.lbldurum.TabIndex = 204
        Me.lbldurum.Text = "0"
        Me.lbldurum.Visible = False
        '
        'lblsttip
        '
        Me.lblsttip.AutoSize = True
        Me.lblsttip.Location = New System.Drawing.Point(619, 34)
        Me.lblsttip.Name = "lblsttip"
        Me.lblsttip.Size = New System.Drawing.Size(14, 13)
        Me.lblsttip.TabIndex = 205
        Me.lblsttip.Text = "A"
        Me.lblsttip.Visible = False
        '
        'lblstgrpint
        '
        Me.lblstgrpint.AutoSize = True
        Me.lblstgrpint.Location = New System.Drawing.Point(600, 34)
        Me.lblstgrpint.Name = "lblstgrpint"
        Me.lblstgrpint.Size = New System.Drawing.Size(13, 13)
        Me.lblstgrpint.TabIndex = 212
        Me.lblstgrpint.Text = "0"
        Me.lblstgrpint.Visible = False
        '
        'lblstguncelal
        '
        Me.lblstguncelal.AutoSize = True
        Me.lblstguncelal.Location = New System.Drawing.Point(545, 62)
        Me.lblstguncelal.Name = "lblstguncelal"
        Me.lblstguncelal.Size = New System.Drawing.Size(13, 13)
        Me.lblstguncelal.TabIndex = 211
        Me.lblstguncelal.Text = "0"
        Me.lblstguncelal.Visible = False
        '
        'lblstguncelsat
        '
        Me.lblstguncelsat.AutoSize = True
        Me.lblstguncelsat.Location = New System.Drawing.Point(581, 33)
        Me.lblstguncelsat.Name = "lblstguncelsat"
        Me.lblstguncelsat.Size = New System.Drawing.Size(13, 13)
        Me.lblstguncelsat.TabIndex = 210
        Me.lblstguncelsat.Text = "0"
        Me.lblstguncelsat.Visible = False
        '
        'lblstokkod
        '
        Me.lblstokkod.AutoSize = True
        Me.lblstokkod.Location = New System.Drawing.Point(545, 34)
        Me.lblstokkod.Name = "lblstokkod"
        Me.lblstokkod.Size = New System.Drawing.Size(13, 13)
        Me.lblstokkod.TabIndex = 209
        Me.lblstokkod.Text = "0"
        Me.lblstokkod.Visible = False
        '
        'lblchgrpint1
        '
        Me.lblchgrpint1.AutoSize = True
        Me.lblchgrpint1.Location = New System.Drawing.Point(564, 62)
        Me.lblchgrpint1.Name = "lblchgrpint1"
        Me.lblchgrpint1.Size = New System.Drawing.Size(13, 13)
        Me.lblchgrpint1.TabIndex = 219
        Me.lblchgrpint1.Text = "0"
        Me.lblchgrpint1.Visible = False
        '
        'chk_stk
        '
        Me.chk_stk.AutoSize = True
        Me.chk_stk.Location = New System.Drawing.Point(858, 111)
        Me.chk_stk.Name = "chk_stk"
        Me.chk_stk.Size = New System.Drawing.Size(56, 17)
        Me.chk_stk.TabIndex = 12
        Me.chk_stk.Text = "STISL"
        Me.chk_stk.UseVisualStyleBackColor = True
        '
        'lblvadegunu
        '
        Me.lblvadegunu.AutoSize = True
        Me.lblvadegunu.Location = New System.Drawing.Point(600, 88)
        Me.lblvadegunu.Name = "lblvadegunu"
        Me.lblvadegunu.Size = New System.Drawing.Size(13, 13)
        Me.lblvadegunu.TabIndex = 218
        Me.lblvadegunu.Text = "0"
        Me.lblvadegunu.Visible = False
        '
        'chk_chk
        '
        Me.chk_chk.AutoSize = True
        Me.chk_chk.Location = New System.Drawing.Point(797, 111)
        Me.chk_chk.Name = "chk_chk"
        Me.chk_chk.Size = New System.Drawing.Size(57, 17)
        Me.chk_chk.TabIndex = 11
        Me.chk_chk.Text = "CHISL"
        Me.chk_chk.UseVisualStyleBackColor = True
        '
        'lblvadeturu
        '
        Me.lblvadeturu.AutoSize = True
        Me.lblvadeturu.Location = New System.Drawing.Point(570, 88)
        Me.lblvadeturu.Name = "lblvadeturu"
        Me.lblvadeturu.Size = New System.Drawing.Size(13, 13)
        Me.lblvadeturu.TabIndex = 217
        Me.lblvadeturu.Text = "0"
        Me.lblvadeturu.Visible = False
        '
        'cmbplaka
        '
        Me.cmbplaka.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbplaka.FormattingEnabled = True
        Me.cmbplaka.Location = New System.Drawing.Point(88, 90)
        Me.cmbplaka.Name = "cmbplaka"
        Me.cmbplaka.Size = New System.Drawing.Size(147, 22)
        Me.cmbplaka.TabIndex = 4
        '
        'lblchvade
        '
        Me.lblchvade.AutoSize = True
        Me.lblchvade.Location = New System.Drawing.Point(583, 62)
        Me.lblchvade.Name = "lblchvade"
        Me.lblchvade.Size = New System.Drawing.Size(13, 13)
        Me.lblchvade.TabIndex = 216
        Me.lblchvade.Text = "0"
        Me.lblchvade.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(-2, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 17)
        Me.Label4.TabIndex = 208
        Me.Label4.Text = "Plaka :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblchkod
        '
        Me.lblchkod.AutoSize = True
        Me.lblchkod.Location = New System.Drawing.Point(545, 88)
        Me.lblchkod.Name = "lblchkod"
        Me.lblchkod.Size = New System.Drawing.Size(13, 13)
        Me.lblchkod.TabIndex = 215
        Me.lblchkod.Text = "0"
        Me.lblchkod.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(7, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 17)
        Me.Label2.TabIndex = 206
        Me.Label2.Text = "Açıklama :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtaciklama
        '
        Me.txtaciklama.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtaciklama.Location = New System.Drawing.Point(88, 40)
        Me.txtaciklama.MaxLength = 100
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(398, 22)
        Me.txtaciklama.TabIndex = 2
        '
        'btnyeniden
        '
        Me.btnyeniden.Image = CType(resources.GetObject("btnyeniden.Image"), System.Drawing.Image)
        Me.btnyeniden.Location = New System.Drawing.Point(462, 114)
        Me.btnyeniden.Name = "btnyeniden"
        Me.btnyeniden.Size = New System.Drawing.Size(24, 24)
        Me.btnyeniden.TabIndex = 204
        Me.btnyeniden.UseVisualStyleBackColor = True
        '
        'txtozelkod
        '
        Me.txtozelkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtozelkod.Location = New System.Drawing.Point(360, 90)
        Me.txtozelkod.MaxLength = 20
        Me.txtozelkod.Name = "txtozelkod"
        Me.txtozelkod.Size = New System.Drawing.Size(126, 22)
        Me.txtozelkod.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(7, 117)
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
        Me.Label11.Location = New System.Drawing.Point(704, 51)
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
        Me.dtvade.Location = New System.Drawing.Point(797, 48)
        Me.dtvade.Name = "dtvade"
        Me.dtvade.Size = New System.Drawing.Size(86, 23)
        Me.dtvade.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(271, 92)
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
        Me.cmbdepo.Location = New System.Drawing.Point(797, 79)
        Me.cmbdepo.Name = "cmbdepo"
        Me.cmbdepo.Size = New System.Drawing.Size(86, 22)
        Me.cmbdepo.TabIndex = 11
        '
        'txtfatno
        '
        Me.txtfatno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtfatno.Location = New System.Drawing.Point(88, 115)
        Me.txtfatno.MaxLength = 20
        Me.txtfatno.Name = "txtfatno"
        Me.txtfatno.Size = New System.Drawing.Size(147, 22)
        Me.txtfatno.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(707, 82)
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
        Me.dtsaat.Location = New System.Drawing.Point(887, 17)
        Me.dtsaat.Name = "dtsaat"
        Me.dtsaat.Size = New System.Drawing.Size(72, 23)
        Me.dtsaat.TabIndex = 9
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(704, 19)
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
        Me.dttarih.Location = New System.Drawing.Point(797, 17)
        Me.dttarih.Name = "dttarih"
        Me.dttarih.Size = New System.Drawing.Size(86, 23)
        Me.dttarih.TabIndex = 8
        '
        'txtiskonto
        '
        Me.txtiskonto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtiskonto.Location = New System.Drawing.Point(360, 115)
        Me.txtiskonto.MaxLength = 14
        Me.txtiskonto.Name = "txtiskonto"
        Me.txtiskonto.Size = New System.Drawing.Size(101, 22)
        Me.txtiskonto.TabIndex = 7
        Me.txtiskonto.Text = "0"
        Me.txtiskonto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(279, 117)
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
        Me.cmbch.Location = New System.Drawing.Point(88, 15)
        Me.cmbch.Name = "cmbch"
        Me.cmbch.Size = New System.Drawing.Size(374, 22)
        Me.cmbch.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(7, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 17)
        Me.Label1.TabIndex = 157
        Me.Label1.Text = "Cari Hesap :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupSet2
        '
        Me.GroupSet2.Controls.Add(Me.cmbtip)
        Me.GroupSet2.Controls.Add(Me.txtkdvyuzde)
        Me.GroupSet2.Controls.Add(Me.txtsatiskonto)
        Me.GroupSet2.Controls.Add(Me.txtsatiskyuzde)
        Me.GroupSet2.Controls.Add(Me.cmbbirim)
        Me.GroupSet2.Controls.Add(Me.txtkesafet)
        Me.GroupSet2.Controls.Add(Me.txtmiktar)
        Me.GroupSet2.Controls.Add(Me.btnekle)
        Me.GroupSet2.Controls.Add(Me.lv1)
        Me.GroupSet2.Controls.Add(Me.txttutar)
        Me.GroupSet2.Controls.Add(Me.txtbfiyat)
        Me.GroupSet2.Controls.Add(Me.cmbstok)
        Me.GroupSet2.Location = New System.Drawing.Point(7, 171)
        Me.GroupSet2.Name = "GroupSet2"
        Me.GroupSet2.Size = New System.Drawing.Size(989, 223)
        Me.GroupSet2.TabIndex = 200
        Me.GroupSet2.TabStop = False
        '
        'cmbtip
        '
        Me.cmbtip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbtip.FormattingEnabled = True
        Me.cmbtip.Location = New System.Drawing.Point(8, 12)
        Me.cmbtip.Name = "cmbtip"
        Me.cmbtip.Size = New System.Drawing.Size(72, 22)
        Me.cmbtip.TabIndex = 13
        '
        'txtkdvyuzde
        '
        Me.txtkdvyuzde.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkdvyuzde.Location = New System.Drawing.Point(800, 12)
        Me.txtkdvyuzde.MaxLength = 2
        Me.txtkdvyuzde.Name = "txtkdvyuzde"
        Me.txtkdvyuzde.Size = New System.Drawing.Size(51, 22)
        Me.txtkdvyuzde.TabIndex = 21
        Me.txtkdvyuzde.Text = "0"
        Me.txtkdvyuzde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtsatiskonto
        '
        Me.txtsatiskonto.Enabled = False
        Me.txtsatiskonto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsatiskonto.Location = New System.Drawing.Point(726, 12)
        Me.txtsatiskonto.MaxLength = 14
        Me.txtsatiskonto.Name = "txtsatiskonto"
        Me.txtsatiskonto.Size = New System.Drawing.Size(73, 22)
        Me.txtsatiskonto.TabIndex = 20
        Me.txtsatiskonto.Text = "0"
        Me.txtsatiskonto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtsatiskyuzde
        '
        Me.txtsatiskyuzde.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsatiskyuzde.Location = New System.Drawing.Point(674, 12)
        Me.txtsatiskyuzde.MaxLength = 14
        Me.txtsatiskyuzde.Name = "txtsatiskyuzde"
        Me.txtsatiskyuzde.Size = New System.Drawing.Size(51, 22)
        Me.txtsatiskyuzde.TabIndex = 19
        Me.txtsatiskyuzde.Text = "0"
        Me.txtsatiskyuzde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbbirim
        '
        Me.cmbbirim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbbirim.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbbirim.FormattingEnabled = True
        Me.cmbbirim.Location = New System.Drawing.Point(438, 12)
        Me.cmbbirim.Name = "cmbbirim"
        Me.cmbbirim.Size = New System.Drawing.Size(73, 22)
        Me.cmbbirim.TabIndex = 16
        '
        'txtkesafet
        '
        Me.txtkesafet.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkesafet.Location = New System.Drawing.Point(512, 12)
        Me.txtkesafet.MaxLength = 20
        Me.txtkesafet.Name = "txtkesafet"
        Me.txtkesafet.Size = New System.Drawing.Size(71, 22)
        Me.txtkesafet.TabIndex = 17
        Me.txtkesafet.Text = "0"
        Me.txtkesafet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtmiktar
        '
        Me.txtmiktar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtmiktar.Location = New System.Drawing.Point(364, 12)
        Me.txtmiktar.MaxLength = 14
        Me.txtmiktar.Name = "txtmiktar"
        Me.txtmiktar.Size = New System.Drawing.Size(73, 22)
        Me.txtmiktar.TabIndex = 15
        Me.txtmiktar.Text = "0"
        Me.txtmiktar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnekle
        '
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.Location = New System.Drawing.Point(943, 11)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(37, 24)
        Me.btnekle.TabIndex = 23
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xtipx, Me.xstkkodx, Me.xstkadx, Me.xmiktarx, Me.xbirimx, Me.xjkesafet, Me.xbirimfiyatxx, Me.xsatiskyzdex, Me.xsatiskontox, Me.xkdvyzdex, Me.xtutarx, Me.xmiktarltrex, Me.xasilfiyatx, Me.xsatirkdvx, Me.xguncelalisxx, Me.xirsnox, Me.xbarkodx})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(8, 37)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(972, 177)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 22
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xtipx
        '
        Me.xtipx.Text = "Tür"
        Me.xtipx.Width = 73
        '
        'xstkkodx
        '
        Me.xstkkodx.Text = "Stok Kodu"
        Me.xstkkodx.Width = 0
        '
        'xstkadx
        '
        Me.xstkadx.Text = "Stok Adı"
        Me.xstkadx.Width = 280
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarx.Width = 75
        '
        'xbirimx
        '
        Me.xbirimx.Text = "Birim"
        Me.xbirimx.Width = 74
        '
        'xjkesafet
        '
        Me.xjkesafet.Text = "Kesafet"
        Me.xjkesafet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xjkesafet.Width = 72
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
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 91
        '
        'xmiktarltrex
        '
        Me.xmiktarltrex.Text = "Asıl Miktar"
        Me.xmiktarltrex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarltrex.Width = 0
        '
        'xasilfiyatx
        '
        Me.xasilfiyatx.Text = "Asıl Fiyat"
        Me.xasilfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xasilfiyatx.Width = 0
        '
        'xsatirkdvx
        '
        Me.xsatirkdvx.Text = "Kdv Tutar"
        Me.xsatirkdvx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsatirkdvx.Width = 0
        '
        'xguncelalisxx
        '
        Me.xguncelalisxx.Text = "Gncl.Alış"
        Me.xguncelalisxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xguncelalisxx.Width = 0
        '
        'xirsnox
        '
        Me.xirsnox.Text = "IRS No"
        Me.xirsnox.Width = 0
        '
        'xbarkodx
        '
        Me.xbarkodx.Text = "Barkod"
        Me.xbarkodx.Width = 0
        '
        'txttutar
        '
        Me.txttutar.Enabled = False
        Me.txttutar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttutar.Location = New System.Drawing.Point(853, 12)
        Me.txttutar.MaxLength = 14
        Me.txttutar.Name = "txttutar"
        Me.txttutar.Size = New System.Drawing.Size(90, 22)
        Me.txttutar.TabIndex = 22
        Me.txttutar.Text = "0"
        Me.txttutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtbfiyat
        '
        Me.txtbfiyat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbfiyat.Location = New System.Drawing.Point(584, 12)
        Me.txtbfiyat.MaxLength = 14
        Me.txtbfiyat.Name = "txtbfiyat"
        Me.txtbfiyat.Size = New System.Drawing.Size(89, 22)
        Me.txtbfiyat.TabIndex = 18
        Me.txtbfiyat.Text = "0"
        Me.txtbfiyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbstok
        '
        Me.cmbstok.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbstok.FormattingEnabled = True
        Me.cmbstok.Location = New System.Drawing.Point(81, 12)
        Me.cmbstok.Name = "cmbstok"
        Me.cmbstok.Size = New System.Drawing.Size(282, 22)
        Me.cmbstok.TabIndex = 14
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lvbilgi)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Gray
        Me.GroupBox1.Location = New System.Drawing.Point(7, 401)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(254, 176)
        Me.GroupBox1.TabIndex = 201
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
        Me.lvbilgi.HideSelection = False
        Me.lvbilgi.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8})
        Me.lvbilgi.Location = New System.Drawing.Point(7, 15)
        Me.lvbilgi.Name = "lvbilgi"
        Me.lvbilgi.Size = New System.Drawing.Size(240, 154)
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
        'GroupSet3
        '
        Me.GroupSet3.Controls.Add(Me.Label13)
        Me.GroupSet3.Controls.Add(Me.txtchil)
        Me.GroupSet3.Controls.Add(Me.Label14)
        Me.GroupSet3.Controls.Add(Me.txtchilce)
        Me.GroupSet3.Controls.Add(Me.btnfatbilgiguncelle)
        Me.GroupSet3.Controls.Add(Me.Label10)
        Me.GroupSet3.Controls.Add(Me.txtchtc)
        Me.GroupSet3.Controls.Add(Me.Label7)
        Me.GroupSet3.Controls.Add(Me.txtchvn)
        Me.GroupSet3.Controls.Add(Me.Label6)
        Me.GroupSet3.Controls.Add(Me.txtchvd)
        Me.GroupSet3.Controls.Add(Me.Label5)
        Me.GroupSet3.Controls.Add(Me.txtchadres)
        Me.GroupSet3.ForeColor = System.Drawing.Color.Gray
        Me.GroupSet3.Location = New System.Drawing.Point(269, 401)
        Me.GroupSet3.Name = "GroupSet3"
        Me.GroupSet3.Size = New System.Drawing.Size(426, 176)
        Me.GroupSet3.TabIndex = 202
        Me.GroupSet3.TabStop = False
        Me.GroupSet3.Text = "C/H Fatura Bilgileri"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(227, 88)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 17)
        Me.Label13.TabIndex = 223
        Me.Label13.Text = "İl :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtchil
        '
        Me.txtchil.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtchil.Location = New System.Drawing.Point(281, 87)
        Me.txtchil.MaxLength = 30
        Me.txtchil.Name = "txtchil"
        Me.txtchil.Size = New System.Drawing.Size(135, 22)
        Me.txtchil.TabIndex = 26
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(5, 88)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 17)
        Me.Label14.TabIndex = 222
        Me.Label14.Text = "İlçe :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtchilce
        '
        Me.txtchilce.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtchilce.Location = New System.Drawing.Point(86, 87)
        Me.txtchilce.MaxLength = 30
        Me.txtchilce.Name = "txtchilce"
        Me.txtchilce.Size = New System.Drawing.Size(135, 22)
        Me.txtchilce.TabIndex = 25
        '
        'btnfatbilgiguncelle
        '
        Me.btnfatbilgiguncelle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnfatbilgiguncelle.Location = New System.Drawing.Point(281, 141)
        Me.btnfatbilgiguncelle.Name = "btnfatbilgiguncelle"
        Me.btnfatbilgiguncelle.Size = New System.Drawing.Size(135, 24)
        Me.btnfatbilgiguncelle.TabIndex = 30
        Me.btnfatbilgiguncelle.Text = "Fatura Bilgisi Güncelle"
        Me.btnfatbilgiguncelle.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(5, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 17)
        Me.Label10.TabIndex = 214
        Me.Label10.Text = "T.C. Kimlik :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtchtc
        '
        Me.txtchtc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtchtc.Location = New System.Drawing.Point(86, 141)
        Me.txtchtc.MaxLength = 20
        Me.txtchtc.Name = "txtchtc"
        Me.txtchtc.Size = New System.Drawing.Size(135, 22)
        Me.txtchtc.TabIndex = 29
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(227, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 17)
        Me.Label7.TabIndex = 212
        Me.Label7.Text = "V.No :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtchvn
        '
        Me.txtchvn.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtchvn.Location = New System.Drawing.Point(281, 114)
        Me.txtchvn.MaxLength = 20
        Me.txtchvn.Name = "txtchvn"
        Me.txtchvn.Size = New System.Drawing.Size(135, 22)
        Me.txtchvn.TabIndex = 28
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(5, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 17)
        Me.Label6.TabIndex = 210
        Me.Label6.Text = "V.Dairesi :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtchvd
        '
        Me.txtchvd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtchvd.Location = New System.Drawing.Point(86, 114)
        Me.txtchvd.MaxLength = 20
        Me.txtchvd.Name = "txtchvd"
        Me.txtchvd.Size = New System.Drawing.Size(135, 22)
        Me.txtchvd.TabIndex = 27
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(5, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 17)
        Me.Label5.TabIndex = 208
        Me.Label5.Text = "Adres :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtchadres
        '
        Me.txtchadres.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtchadres.Location = New System.Drawing.Point(86, 23)
        Me.txtchadres.MaxLength = 200
        Me.txtchadres.Multiline = True
        Me.txtchadres.Name = "txtchadres"
        Me.txtchadres.Size = New System.Drawing.Size(330, 59)
        Me.txtchadres.TabIndex = 24
        '
        'GroupSet4
        '
        Me.GroupSet4.Controls.Add(Me.lvtoplam)
        Me.GroupSet4.ForeColor = System.Drawing.Color.Gray
        Me.GroupSet4.Location = New System.Drawing.Point(703, 401)
        Me.GroupSet4.Name = "GroupSet4"
        Me.GroupSet4.Size = New System.Drawing.Size(293, 176)
        Me.GroupSet4.TabIndex = 203
        Me.GroupSet4.TabStop = False
        Me.GroupSet4.Text = "Liste Toplamları"
        '
        'lvtoplam
        '
        Me.lvtoplam.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xbaslikx, Me.xdegerx})
        Me.lvtoplam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvtoplam.FullRowSelect = True
        Me.lvtoplam.GridLines = True
        Me.lvtoplam.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvtoplam.HideSelection = False
        Me.lvtoplam.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14})
        Me.lvtoplam.Location = New System.Drawing.Point(5, 15)
        Me.lvtoplam.Name = "lvtoplam"
        Me.lvtoplam.Size = New System.Drawing.Size(279, 154)
        Me.lvtoplam.SmallImageList = Me.img24
        Me.lvtoplam.TabIndex = 19
        Me.lvtoplam.UseCompatibleStateImageBehavior = False
        Me.lvtoplam.View = System.Windows.Forms.View.Details
        '
        'xbaslikx
        '
        Me.xbaslikx.Text = "Başlık"
        Me.xbaslikx.Width = 131
        '
        'xdegerx
        '
        Me.xdegerx.Text = "Değer"
        Me.xdegerx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xdegerx.Width = 124
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(734, 581)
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
        Me.btnkaydet.Location = New System.Drawing.Point(821, 581)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(87, 30)
        Me.btnkaydet.TabIndex = 31
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(912, 581)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(10, 0, 8, 0)
        Me.btnkapat.Size = New System.Drawing.Size(85, 30)
        Me.btnkapat.TabIndex = 33
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(7, 581)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(74, 30)
        Me.btnvazgec.TabIndex = 32
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'lvilk
        '
        Me.lvilk.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.y_kod_y, Me.y_mikk_y, Me.xxxtipxxx})
        Me.lvilk.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvilk.FullRowSelect = True
        Me.lvilk.GridLines = True
        Me.lvilk.HideSelection = False
        Me.lvilk.Location = New System.Drawing.Point(1015, 106)
        Me.lvilk.MultiSelect = False
        Me.lvilk.Name = "lvilk"
        Me.lvilk.Size = New System.Drawing.Size(215, 219)
        Me.lvilk.SmallImageList = Me.img24
        Me.lvilk.TabIndex = 226
        Me.lvilk.UseCompatibleStateImageBehavior = False
        Me.lvilk.View = System.Windows.Forms.View.Details
        '
        'y_kod_y
        '
        Me.y_kod_y.Text = "Stok Kodu"
        Me.y_kod_y.Width = 80
        '
        'y_mikk_y
        '
        Me.y_mikk_y.Text = "Miktar"
        Me.y_mikk_y.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.y_mikk_y.Width = 74
        '
        'xxxtipxxx
        '
        Me.xxxtipxxx.Text = "Tip"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(7, 68)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 17)
        Me.Label15.TabIndex = 231
        Me.Label15.Text = "Açıklama-2 :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtaciklama2
        '
        Me.txtaciklama2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtaciklama2.Location = New System.Drawing.Point(88, 65)
        Me.txtaciklama2.MaxLength = 100
        Me.txtaciklama2.Name = "txtaciklama2"
        Me.txtaciklama2.Size = New System.Drawing.Size(398, 22)
        Me.txtaciklama2.TabIndex = 3
        '
        'frm_fatsat_std
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 636)
        Me.Controls.Add(Me.lvilk)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupSet4)
        Me.Controls.Add(Me.GroupSet3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupSet2)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_fatsat_std"
        Me.Text = "Satış Faturası"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.GroupSet2.ResumeLayout(False)
        Me.GroupSet2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupSet3.ResumeLayout(False)
        Me.GroupSet3.PerformLayout()
        Me.GroupSet4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
