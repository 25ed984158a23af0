Partial Class frm_mavardislem
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_mavardislem))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_yeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_kaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_ipta = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_vliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmveriyenile = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblvrddurum = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblacikfazla = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblkasa = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblkasiyer = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblacltarih = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblsprskod = New System.Windows.Forms.Label()
        Me.lblvrdid = New System.Windows.Forms.Label()
        Me.lbldevredenpara = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblprsteslimat = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lbliade = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblgiderler = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblkkttahsil = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblnakitodemeler = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblgelir = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblkktsatislar = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblnkttahsil = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblprsveresiye = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblnakitsatis = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblchveresiye = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbldevirbpara = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbltoplamcikis = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lbltoplamgiris = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.btn_kapat = New System.Windows.Forms.Button()
        Me.btn_iptal = New System.Windows.Forms.Button()
        Me.btn_vrapor = New System.Windows.Forms.Button()
        Me.btn_posveri = New System.Windows.Forms.Button()
        Me.btn_islemliste = New System.Windows.Forms.Button()
        Me.btn_kabul = New System.Windows.Forms.Button()
        Me.btn_satis = New System.Windows.Forms.Button()
        Me.btn_odeme = New System.Windows.Forms.Button()
        Me.btn_tahsilat = New System.Windows.Forms.Button()
        Me.GroupKabul = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtbozuk = New System.Windows.Forms.TextBox()
        Me.txtteslim = New System.Windows.Forms.TextBox()
        Me.dtsaat = New System.Windows.Forms.DateTimePicker()
        Me.dtkaptarih = New System.Windows.Forms.DateTimePicker()
        Me.prbar = New System.Windows.Forms.ProgressBar()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cmbkart = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cmbkasa = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rd2 = New System.Windows.Forms.RadioButton()
        Me.rd1 = New System.Windows.Forms.RadioButton()
        Me.TabC1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lvkm = New System.Windows.Forms.ListView()
        Me.xmsgbx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lvtah = New System.Windows.Forms.ListView()
        Me.xxislemturxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xodemeturux = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xposhesapnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xggkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xggadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xposkomisyonx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xposvadex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xislemidxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lvsi = New System.Windows.Forms.ListView()
        Me.xgrpx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xguncelals = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsaia = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblgiderkod = New System.Windows.Forms.Label()
        Me.lblaftur = New System.Windows.Forms.Label()
        Me.lvvs = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupKabul.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabC1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(509, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'cmkaismenu
        '
        Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_yeni, Me.cmm_kaydet, Me.ToolStripMenuItem2, Me.cmm_ipta, Me.ToolStripMenuItem1, Me.cmm_vliste, Me.ToolStripMenuItem3, Me.cmmveriyenile})
        Me.cmkaismenu.Name = "cmkaismenu"
        Me.cmkaismenu.Size = New System.Drawing.Size(60, 20)
        Me.cmkaismenu.Text = "İşlemler"
        '
        'cmm_yeni
        '
        Me.cmm_yeni.Name = "cmm_yeni"
        Me.cmm_yeni.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmm_yeni.Size = New System.Drawing.Size(159, 22)
        Me.cmm_yeni.Text = "Yeni"
        '
        'cmm_kaydet
        '
        Me.cmm_kaydet.Image = CType(resources.GetObject("cmm_kaydet.Image"), System.Drawing.Image)
        Me.cmm_kaydet.Name = "cmm_kaydet"
        Me.cmm_kaydet.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmm_kaydet.Size = New System.Drawing.Size(159, 22)
        Me.cmm_kaydet.Text = "Hesap Kabul"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(156, 6)
        '
        'cmm_ipta
        '
        Me.cmm_ipta.Image = CType(resources.GetObject("cmm_ipta.Image"), System.Drawing.Image)
        Me.cmm_ipta.Name = "cmm_ipta"
        Me.cmm_ipta.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.cmm_ipta.Size = New System.Drawing.Size(159, 22)
        Me.cmm_ipta.Text = "Hesap İptal"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(156, 6)
        '
        'cmm_vliste
        '
        Me.cmm_vliste.Name = "cmm_vliste"
        Me.cmm_vliste.Size = New System.Drawing.Size(159, 22)
        Me.cmm_vliste.Text = "Vardiya Listesi"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(156, 6)
        '
        'cmmveriyenile
        '
        Me.cmmveriyenile.Name = "cmmveriyenile"
        Me.cmmveriyenile.Size = New System.Drawing.Size(159, 22)
        Me.cmmveriyenile.Text = "Verileri Yenile"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblvrddurum, Me.ToolStripStatusLabel1, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 521)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(509, 22)
        Me.StatusStrip1.TabIndex = 16
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblvrddurum
        '
        Me.lblvrddurum.Name = "lblvrddurum"
        Me.lblvrddurum.Size = New System.Drawing.Size(43, 17)
        Me.lblvrddurum.Text = "Durum"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Silver
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel1.Text = "|"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(102, 17)
        Me.tl_mesaj.Text = "İşlem Bekleniyor.."
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 517)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(509, 4)
        Me.Panel4.TabIndex = 19
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblacikfazla)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.lblkasa)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lblkasiyer)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblacltarih)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(484, 70)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        '
        'lblacikfazla
        '
        Me.lblacikfazla.BackColor = System.Drawing.Color.Transparent
        Me.lblacikfazla.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblacikfazla.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblacikfazla.ForeColor = System.Drawing.Color.Black
        Me.lblacikfazla.Location = New System.Drawing.Point(361, 41)
        Me.lblacikfazla.Name = "lblacikfazla"
        Me.lblacikfazla.Size = New System.Drawing.Size(115, 19)
        Me.lblacikfazla.TabIndex = 197
        Me.lblacikfazla.Text = "0,00"
        Me.lblacikfazla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(263, 41)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(98, 17)
        Me.Label34.TabIndex = 196
        Me.Label34.Text = "Açık / Fazla :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblkasa
        '
        Me.lblkasa.BackColor = System.Drawing.Color.Transparent
        Me.lblkasa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkasa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblkasa.ForeColor = System.Drawing.Color.Black
        Me.lblkasa.Location = New System.Drawing.Point(361, 16)
        Me.lblkasa.Name = "lblkasa"
        Me.lblkasa.Size = New System.Drawing.Size(115, 19)
        Me.lblkasa.TabIndex = 195
        Me.lblkasa.Text = "01.01.0001 12:00"
        Me.lblkasa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(263, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 17)
        Me.Label6.TabIndex = 194
        Me.Label6.Text = "Kasa :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblkasiyer
        '
        Me.lblkasiyer.BackColor = System.Drawing.Color.Transparent
        Me.lblkasiyer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkasiyer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblkasiyer.ForeColor = System.Drawing.Color.Black
        Me.lblkasiyer.Location = New System.Drawing.Point(104, 41)
        Me.lblkasiyer.Name = "lblkasiyer"
        Me.lblkasiyer.Size = New System.Drawing.Size(148, 19)
        Me.lblkasiyer.TabIndex = 193
        Me.lblkasiyer.Text = "Vardiya Adı Vardiyası"
        Me.lblkasiyer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(4, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 17)
        Me.Label4.TabIndex = 192
        Me.Label4.Text = "Kasiyer :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblacltarih
        '
        Me.lblacltarih.BackColor = System.Drawing.Color.Transparent
        Me.lblacltarih.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblacltarih.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblacltarih.ForeColor = System.Drawing.Color.Black
        Me.lblacltarih.Location = New System.Drawing.Point(104, 16)
        Me.lblacltarih.Name = "lblacltarih"
        Me.lblacltarih.Size = New System.Drawing.Size(115, 19)
        Me.lblacltarih.TabIndex = 191
        Me.lblacltarih.Text = "01.01.0001 12:00"
        Me.lblacltarih.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(4, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 17)
        Me.Label3.TabIndex = 190
        Me.Label3.Text = "Açılış Tarihi :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblsprskod)
        Me.GroupBox2.Controls.Add(Me.lblvrdid)
        Me.GroupBox2.Controls.Add(Me.lbldevredenpara)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.lblprsteslimat)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.lbliade)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.lblgiderler)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.lblkkttahsil)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.lblnakitodemeler)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.lblgelir)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.lblkktsatislar)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.lblnkttahsil)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.lblprsveresiye)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.lblnakitsatis)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.lblchveresiye)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.lbldevirbpara)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 96)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(484, 234)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        '
        'lblsprskod
        '
        Me.lblsprskod.AutoSize = True
        Me.lblsprskod.Location = New System.Drawing.Point(20, 191)
        Me.lblsprskod.Name = "lblsprskod"
        Me.lblsprskod.Size = New System.Drawing.Size(13, 13)
        Me.lblsprskod.TabIndex = 217
        Me.lblsprskod.Text = "0"
        Me.lblsprskod.Visible = False
        '
        'lblvrdid
        '
        Me.lblvrdid.AutoSize = True
        Me.lblvrdid.Location = New System.Drawing.Point(20, 172)
        Me.lblvrdid.Name = "lblvrdid"
        Me.lblvrdid.Size = New System.Drawing.Size(13, 13)
        Me.lblvrdid.TabIndex = 216
        Me.lblvrdid.Text = "0"
        Me.lblvrdid.Visible = False
        '
        'lbldevredenpara
        '
        Me.lbldevredenpara.BackColor = System.Drawing.Color.Transparent
        Me.lbldevredenpara.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbldevredenpara.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbldevredenpara.ForeColor = System.Drawing.Color.Black
        Me.lbldevredenpara.Location = New System.Drawing.Point(361, 209)
        Me.lbldevredenpara.Name = "lbldevredenpara"
        Me.lbldevredenpara.Size = New System.Drawing.Size(115, 19)
        Me.lbldevredenpara.TabIndex = 215
        Me.lbldevredenpara.Text = "0,00"
        Me.lbldevredenpara.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(246, 209)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(115, 17)
        Me.Label32.TabIndex = 214
        Me.Label32.Text = "Devreden Bozuk P.:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblprsteslimat
        '
        Me.lblprsteslimat.BackColor = System.Drawing.Color.Transparent
        Me.lblprsteslimat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblprsteslimat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblprsteslimat.ForeColor = System.Drawing.Color.Black
        Me.lblprsteslimat.Location = New System.Drawing.Point(361, 182)
        Me.lblprsteslimat.Name = "lblprsteslimat"
        Me.lblprsteslimat.Size = New System.Drawing.Size(115, 19)
        Me.lblprsteslimat.TabIndex = 213
        Me.lblprsteslimat.Text = "0,00"
        Me.lblprsteslimat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(261, 182)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 17)
        Me.Label28.TabIndex = 212
        Me.Label28.Text = "PRS Teslimatlar :"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbliade
        '
        Me.lbliade.BackColor = System.Drawing.Color.Transparent
        Me.lbliade.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbliade.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbliade.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbliade.Location = New System.Drawing.Point(361, 154)
        Me.lbliade.Name = "lbliade"
        Me.lbliade.Size = New System.Drawing.Size(115, 19)
        Me.lbliade.TabIndex = 211
        Me.lbliade.Text = "0,00"
        Me.lbliade.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(261, 154)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(100, 17)
        Me.Label30.TabIndex = 210
        Me.Label30.Text = "İadeler :"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblgiderler
        '
        Me.lblgiderler.BackColor = System.Drawing.Color.Transparent
        Me.lblgiderler.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblgiderler.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblgiderler.ForeColor = System.Drawing.Color.Black
        Me.lblgiderler.Location = New System.Drawing.Point(361, 126)
        Me.lblgiderler.Name = "lblgiderler"
        Me.lblgiderler.Size = New System.Drawing.Size(115, 19)
        Me.lblgiderler.TabIndex = 209
        Me.lblgiderler.Text = "0,00"
        Me.lblgiderler.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(261, 126)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(100, 17)
        Me.Label24.TabIndex = 208
        Me.Label24.Text = "Giderler :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblkkttahsil
        '
        Me.lblkkttahsil.BackColor = System.Drawing.Color.Transparent
        Me.lblkkttahsil.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkkttahsil.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblkkttahsil.ForeColor = System.Drawing.Color.Black
        Me.lblkkttahsil.Location = New System.Drawing.Point(104, 126)
        Me.lblkkttahsil.Name = "lblkkttahsil"
        Me.lblkkttahsil.Size = New System.Drawing.Size(112, 19)
        Me.lblkkttahsil.TabIndex = 207
        Me.lblkkttahsil.Text = "0,00"
        Me.lblkkttahsil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(4, 126)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 17)
        Me.Label26.TabIndex = 206
        Me.Label26.Text = "KKT Tahsilatlar :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblnakitodemeler
        '
        Me.lblnakitodemeler.BackColor = System.Drawing.Color.Transparent
        Me.lblnakitodemeler.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnakitodemeler.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblnakitodemeler.ForeColor = System.Drawing.Color.Black
        Me.lblnakitodemeler.Location = New System.Drawing.Point(361, 98)
        Me.lblnakitodemeler.Name = "lblnakitodemeler"
        Me.lblnakitodemeler.Size = New System.Drawing.Size(115, 19)
        Me.lblnakitodemeler.TabIndex = 205
        Me.lblnakitodemeler.Text = "0,00"
        Me.lblnakitodemeler.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(261, 98)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 17)
        Me.Label20.TabIndex = 204
        Me.Label20.Text = "Nakit Ödemeler :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblgelir
        '
        Me.lblgelir.BackColor = System.Drawing.Color.Transparent
        Me.lblgelir.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblgelir.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblgelir.ForeColor = System.Drawing.Color.Black
        Me.lblgelir.Location = New System.Drawing.Point(104, 98)
        Me.lblgelir.Name = "lblgelir"
        Me.lblgelir.Size = New System.Drawing.Size(112, 19)
        Me.lblgelir.TabIndex = 203
        Me.lblgelir.Text = "0,00"
        Me.lblgelir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(4, 98)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 17)
        Me.Label22.TabIndex = 202
        Me.Label22.Text = "Gelirler :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblkktsatislar
        '
        Me.lblkktsatislar.BackColor = System.Drawing.Color.Transparent
        Me.lblkktsatislar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkktsatislar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblkktsatislar.ForeColor = System.Drawing.Color.Black
        Me.lblkktsatislar.Location = New System.Drawing.Point(361, 69)
        Me.lblkktsatislar.Name = "lblkktsatislar"
        Me.lblkktsatislar.Size = New System.Drawing.Size(115, 19)
        Me.lblkktsatislar.TabIndex = 201
        Me.lblkktsatislar.Text = "0,00"
        Me.lblkktsatislar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(261, 69)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 17)
        Me.Label16.TabIndex = 200
        Me.Label16.Text = "KKT Satışlar :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblnkttahsil
        '
        Me.lblnkttahsil.BackColor = System.Drawing.Color.Transparent
        Me.lblnkttahsil.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnkttahsil.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblnkttahsil.ForeColor = System.Drawing.Color.Black
        Me.lblnkttahsil.Location = New System.Drawing.Point(104, 69)
        Me.lblnkttahsil.Name = "lblnkttahsil"
        Me.lblnkttahsil.Size = New System.Drawing.Size(112, 19)
        Me.lblnkttahsil.TabIndex = 199
        Me.lblnkttahsil.Text = "0,00"
        Me.lblnkttahsil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(4, 69)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 17)
        Me.Label18.TabIndex = 198
        Me.Label18.Text = "Nakit Tahsilatlar :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblprsveresiye
        '
        Me.lblprsveresiye.BackColor = System.Drawing.Color.Transparent
        Me.lblprsveresiye.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblprsveresiye.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblprsveresiye.ForeColor = System.Drawing.Color.Black
        Me.lblprsveresiye.Location = New System.Drawing.Point(361, 41)
        Me.lblprsveresiye.Name = "lblprsveresiye"
        Me.lblprsveresiye.Size = New System.Drawing.Size(115, 19)
        Me.lblprsveresiye.TabIndex = 197
        Me.lblprsveresiye.Text = "0,00"
        Me.lblprsveresiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(261, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 17)
        Me.Label10.TabIndex = 196
        Me.Label10.Text = "PRS Veresiye :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblnakitsatis
        '
        Me.lblnakitsatis.BackColor = System.Drawing.Color.Transparent
        Me.lblnakitsatis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblnakitsatis.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblnakitsatis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblnakitsatis.Location = New System.Drawing.Point(104, 41)
        Me.lblnakitsatis.Name = "lblnakitsatis"
        Me.lblnakitsatis.Size = New System.Drawing.Size(112, 19)
        Me.lblnakitsatis.TabIndex = 195
        Me.lblnakitsatis.Text = "0,00"
        Me.lblnakitsatis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(4, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 17)
        Me.Label14.TabIndex = 194
        Me.Label14.Text = "Nakit Satışlar :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblchveresiye
        '
        Me.lblchveresiye.BackColor = System.Drawing.Color.Transparent
        Me.lblchveresiye.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblchveresiye.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblchveresiye.ForeColor = System.Drawing.Color.Navy
        Me.lblchveresiye.Location = New System.Drawing.Point(361, 16)
        Me.lblchveresiye.Name = "lblchveresiye"
        Me.lblchveresiye.Size = New System.Drawing.Size(115, 19)
        Me.lblchveresiye.TabIndex = 193
        Me.lblchveresiye.Text = "0,00"
        Me.lblchveresiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(261, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 17)
        Me.Label8.TabIndex = 192
        Me.Label8.Text = "C/H Veresiye :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbldevirbpara
        '
        Me.lbldevirbpara.BackColor = System.Drawing.Color.Transparent
        Me.lbldevirbpara.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbldevirbpara.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbldevirbpara.ForeColor = System.Drawing.Color.Black
        Me.lbldevirbpara.Location = New System.Drawing.Point(104, 16)
        Me.lbldevirbpara.Name = "lbldevirbpara"
        Me.lbldevirbpara.Size = New System.Drawing.Size(112, 19)
        Me.lbldevirbpara.TabIndex = 191
        Me.lbldevirbpara.Text = "0,00"
        Me.lbldevirbpara.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(4, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 17)
        Me.Label12.TabIndex = 190
        Me.Label12.Text = "Devir Bozuk P.:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbltoplamcikis)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.lbltoplamgiris)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 336)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(484, 38)
        Me.GroupBox3.TabIndex = 22
        Me.GroupBox3.TabStop = False
        '
        'lbltoplamcikis
        '
        Me.lbltoplamcikis.BackColor = System.Drawing.Color.Transparent
        Me.lbltoplamcikis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbltoplamcikis.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltoplamcikis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbltoplamcikis.Location = New System.Drawing.Point(361, 12)
        Me.lbltoplamcikis.Name = "lbltoplamcikis"
        Me.lbltoplamcikis.Size = New System.Drawing.Size(115, 19)
        Me.lbltoplamcikis.TabIndex = 213
        Me.lbltoplamcikis.Text = "0,00"
        Me.lbltoplamcikis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(261, 12)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(100, 17)
        Me.Label36.TabIndex = 212
        Me.Label36.Text = "Çıkışlar Toplamı :"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltoplamgiris
        '
        Me.lbltoplamgiris.BackColor = System.Drawing.Color.Transparent
        Me.lbltoplamgiris.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbltoplamgiris.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltoplamgiris.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbltoplamgiris.Location = New System.Drawing.Point(104, 12)
        Me.lbltoplamgiris.Name = "lbltoplamgiris"
        Me.lbltoplamgiris.Size = New System.Drawing.Size(112, 19)
        Me.lbltoplamgiris.TabIndex = 211
        Me.lbltoplamgiris.Text = "0,00"
        Me.lbltoplamgiris.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(4, 12)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 17)
        Me.Label38.TabIndex = 210
        Me.Label38.Text = "Girişler Toplamı :"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_kapat
        '
        Me.btn_kapat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_kapat.Image = CType(resources.GetObject("btn_kapat.Image"), System.Drawing.Image)
        Me.btn_kapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_kapat.Location = New System.Drawing.Point(337, 469)
        Me.btn_kapat.Name = "btn_kapat"
        Me.btn_kapat.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btn_kapat.Size = New System.Drawing.Size(155, 39)
        Me.btn_kapat.TabIndex = 9
        Me.btn_kapat.Text = "Kapat"
        Me.btn_kapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_kapat.UseVisualStyleBackColor = True
        '
        'btn_iptal
        '
        Me.btn_iptal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_iptal.Image = CType(resources.GetObject("btn_iptal.Image"), System.Drawing.Image)
        Me.btn_iptal.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_iptal.Location = New System.Drawing.Point(172, 469)
        Me.btn_iptal.Name = "btn_iptal"
        Me.btn_iptal.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.btn_iptal.Size = New System.Drawing.Size(155, 39)
        Me.btn_iptal.TabIndex = 8
        Me.btn_iptal.Text = "Hesap İptal"
        Me.btn_iptal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_iptal.UseVisualStyleBackColor = True
        '
        'btn_vrapor
        '
        Me.btn_vrapor.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_vrapor.Image = CType(resources.GetObject("btn_vrapor.Image"), System.Drawing.Image)
        Me.btn_vrapor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_vrapor.Location = New System.Drawing.Point(7, 469)
        Me.btn_vrapor.Name = "btn_vrapor"
        Me.btn_vrapor.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.btn_vrapor.Size = New System.Drawing.Size(155, 39)
        Me.btn_vrapor.TabIndex = 7
        Me.btn_vrapor.Text = "Vardiya Raporu"
        Me.btn_vrapor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_vrapor.UseVisualStyleBackColor = True
        '
        'btn_posveri
        '
        Me.btn_posveri.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_posveri.Image = CType(resources.GetObject("btn_posveri.Image"), System.Drawing.Image)
        Me.btn_posveri.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_posveri.Location = New System.Drawing.Point(7, 424)
        Me.btn_posveri.Name = "btn_posveri"
        Me.btn_posveri.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.btn_posveri.Size = New System.Drawing.Size(155, 39)
        Me.btn_posveri.TabIndex = 4
        Me.btn_posveri.Text = "POS Veri Aktarımı"
        Me.btn_posveri.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_posveri.UseVisualStyleBackColor = True
        '
        'btn_islemliste
        '
        Me.btn_islemliste.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_islemliste.Image = CType(resources.GetObject("btn_islemliste.Image"), System.Drawing.Image)
        Me.btn_islemliste.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_islemliste.Location = New System.Drawing.Point(172, 424)
        Me.btn_islemliste.Name = "btn_islemliste"
        Me.btn_islemliste.Padding = New System.Windows.Forms.Padding(9, 0, 9, 0)
        Me.btn_islemliste.Size = New System.Drawing.Size(155, 39)
        Me.btn_islemliste.TabIndex = 5
        Me.btn_islemliste.Text = "İşlemler Listesi"
        Me.btn_islemliste.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_islemliste.UseVisualStyleBackColor = True
        '
        'btn_kabul
        '
        Me.btn_kabul.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_kabul.Image = CType(resources.GetObject("btn_kabul.Image"), System.Drawing.Image)
        Me.btn_kabul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_kabul.Location = New System.Drawing.Point(337, 424)
        Me.btn_kabul.Name = "btn_kabul"
        Me.btn_kabul.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.btn_kabul.Size = New System.Drawing.Size(155, 39)
        Me.btn_kabul.TabIndex = 6
        Me.btn_kabul.Text = "Hesap Kabul"
        Me.btn_kabul.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_kabul.UseVisualStyleBackColor = True
        '
        'btn_satis
        '
        Me.btn_satis.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_satis.Image = CType(resources.GetObject("btn_satis.Image"), System.Drawing.Image)
        Me.btn_satis.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_satis.Location = New System.Drawing.Point(7, 380)
        Me.btn_satis.Name = "btn_satis"
        Me.btn_satis.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.btn_satis.Size = New System.Drawing.Size(155, 39)
        Me.btn_satis.TabIndex = 1
        Me.btn_satis.Text = "Perakende Satış"
        Me.btn_satis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_satis.UseVisualStyleBackColor = True
        '
        'btn_odeme
        '
        Me.btn_odeme.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_odeme.Image = CType(resources.GetObject("btn_odeme.Image"), System.Drawing.Image)
        Me.btn_odeme.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_odeme.Location = New System.Drawing.Point(172, 380)
        Me.btn_odeme.Name = "btn_odeme"
        Me.btn_odeme.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.btn_odeme.Size = New System.Drawing.Size(155, 39)
        Me.btn_odeme.TabIndex = 2
        Me.btn_odeme.Text = "Ödeme ve Gider"
        Me.btn_odeme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_odeme.UseVisualStyleBackColor = True
        '
        'btn_tahsilat
        '
        Me.btn_tahsilat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_tahsilat.Image = CType(resources.GetObject("btn_tahsilat.Image"), System.Drawing.Image)
        Me.btn_tahsilat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_tahsilat.Location = New System.Drawing.Point(337, 380)
        Me.btn_tahsilat.Name = "btn_tahsilat"
        Me.btn_tahsilat.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.btn_tahsilat.Size = New System.Drawing.Size(155, 39)
        Me.btn_tahsilat.TabIndex = 3
        Me.btn_tahsilat.Text = "Tahsilat ve Gelir"
        Me.btn_tahsilat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_tahsilat.UseVisualStyleBackColor = True
        '
        'GroupKabul
        '
        Me.GroupKabul.Controls.Add(Me.GroupBox7)
        Me.GroupKabul.Controls.Add(Me.prbar)
        Me.GroupKabul.Controls.Add(Me.btnvazgec)
        Me.GroupKabul.Controls.Add(Me.btnkaydet)
        Me.GroupKabul.Controls.Add(Me.GroupBox6)
        Me.GroupKabul.Controls.Add(Me.GroupBox5)
        Me.GroupKabul.Controls.Add(Me.GroupBox4)
        Me.GroupKabul.Location = New System.Drawing.Point(525, 336)
        Me.GroupKabul.Name = "GroupKabul"
        Me.GroupKabul.Size = New System.Drawing.Size(484, 173)
        Me.GroupKabul.TabIndex = 23
        Me.GroupKabul.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button1)
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.Label1)
        Me.GroupBox7.Controls.Add(Me.txtbozuk)
        Me.GroupBox7.Controls.Add(Me.txtteslim)
        Me.GroupBox7.Controls.Add(Me.dtsaat)
        Me.GroupBox7.Controls.Add(Me.dtkaptarih)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 54)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(212, 106)
        Me.GroupBox7.TabIndex = 202
        Me.GroupBox7.TabStop = False
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(153, 75)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(53, 24)
        Me.Button1.TabIndex = 16
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 17)
        Me.Label5.TabIndex = 206
        Me.Label5.Text = "Bzk.Para :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(5, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 17)
        Me.Label2.TabIndex = 205
        Me.Label2.Text = "Teslimat :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 17)
        Me.Label1.TabIndex = 204
        Me.Label1.Text = "Kapanış :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtbozuk
        '
        Me.txtbozuk.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbozuk.Location = New System.Drawing.Point(62, 76)
        Me.txtbozuk.Name = "txtbozuk"
        Me.txtbozuk.Size = New System.Drawing.Size(86, 22)
        Me.txtbozuk.TabIndex = 15
        Me.txtbozuk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtteslim
        '
        Me.txtteslim.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtteslim.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtteslim.Location = New System.Drawing.Point(62, 46)
        Me.txtteslim.Name = "txtteslim"
        Me.txtteslim.Size = New System.Drawing.Size(86, 22)
        Me.txtteslim.TabIndex = 14
        Me.txtteslim.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtsaat
        '
        Me.dtsaat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtsaat.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtsaat.Location = New System.Drawing.Point(151, 15)
        Me.dtsaat.Name = "dtsaat"
        Me.dtsaat.Size = New System.Drawing.Size(55, 23)
        Me.dtsaat.TabIndex = 13
        '
        'dtkaptarih
        '
        Me.dtkaptarih.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtkaptarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtkaptarih.Location = New System.Drawing.Point(62, 15)
        Me.dtkaptarih.Name = "dtkaptarih"
        Me.dtkaptarih.Size = New System.Drawing.Size(86, 23)
        Me.dtkaptarih.TabIndex = 12
        '
        'prbar
        '
        Me.prbar.Location = New System.Drawing.Point(8, 160)
        Me.prbar.Name = "prbar"
        Me.prbar.Size = New System.Drawing.Size(470, 10)
        Me.prbar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.prbar.TabIndex = 203
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(308, 123)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(81, 30)
        Me.btnvazgec.TabIndex = 20
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(394, 123)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(85, 30)
        Me.btnkaydet.TabIndex = 19
        Me.btnkaydet.Text = "&Kabul Et"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cmbkart)
        Me.GroupBox6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(225, 61)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(252, 47)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Açık/Fazla Hesabı"
        '
        'cmbkart
        '
        Me.cmbkart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbkart.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbkart.FormattingEnabled = True
        Me.cmbkart.Location = New System.Drawing.Point(6, 16)
        Me.cmbkart.Name = "cmbkart"
        Me.cmbkart.Size = New System.Drawing.Size(241, 22)
        Me.cmbkart.TabIndex = 18
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cmbkasa)
        Me.GroupBox5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(225, 7)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(252, 48)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Nakit Kasa"
        '
        'cmbkasa
        '
        Me.cmbkasa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbkasa.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbkasa.FormattingEnabled = True
        Me.cmbkasa.Location = New System.Drawing.Point(6, 16)
        Me.cmbkasa.Name = "cmbkasa"
        Me.cmbkasa.Size = New System.Drawing.Size(241, 22)
        Me.cmbkasa.TabIndex = 17
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rd2)
        Me.GroupBox4.Controls.Add(Me.rd1)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(212, 48)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Açık/Fazla Aktarımı"
        '
        'rd2
        '
        Me.rd2.Location = New System.Drawing.Point(88, 20)
        Me.rd2.Name = "rd2"
        Me.rd2.Size = New System.Drawing.Size(98, 18)
        Me.rd2.TabIndex = 11
        Me.rd2.Text = "Gider Kartına"
        Me.rd2.UseVisualStyleBackColor = True
        '
        'rd1
        '
        Me.rd1.Checked = True
        Me.rd1.Location = New System.Drawing.Point(8, 20)
        Me.rd1.Name = "rd1"
        Me.rd1.Size = New System.Drawing.Size(78, 18)
        Me.rd1.TabIndex = 10
        Me.rd1.TabStop = True
        Me.rd1.Text = "Kasiyere"
        Me.rd1.UseVisualStyleBackColor = True
        '
        'TabC1
        '
        Me.TabC1.Controls.Add(Me.TabPage1)
        Me.TabC1.Controls.Add(Me.TabPage2)
        Me.TabC1.Controls.Add(Me.TabPage3)
        Me.TabC1.Location = New System.Drawing.Point(525, 169)
        Me.TabC1.Name = "TabC1"
        Me.TabC1.SelectedIndex = 0
        Me.TabC1.Size = New System.Drawing.Size(484, 161)
        Me.TabC1.TabIndex = 24
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lvkm)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(476, 135)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "İşlem Akışı"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lvkm
        '
        Me.lvkm.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xmsgbx})
        Me.lvkm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvkm.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvkm.FullRowSelect = True
        Me.lvkm.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvkm.HideSelection = False
        Me.lvkm.Location = New System.Drawing.Point(3, 3)
        Me.lvkm.MultiSelect = False
        Me.lvkm.Name = "lvkm"
        Me.lvkm.Size = New System.Drawing.Size(470, 129)
        Me.lvkm.TabIndex = 24
        Me.lvkm.UseCompatibleStateImageBehavior = False
        Me.lvkm.View = System.Windows.Forms.View.Details
        '
        'xmsgbx
        '
        Me.xmsgbx.Text = "Mesaj"
        Me.xmsgbx.Width = 450
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lvtah)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(476, 135)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Ödeme ve Tahsilatlar"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lvtah
        '
        Me.lvtah.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxislemturxx, Me.xodemeturux, Me.xchkodx, Me.xchadx, Me.xtutarxx, Me.xposhesapnox, Me.xggkodx, Me.xggadx, Me.xposkomisyonx, Me.xposvadex, Me.xislemidxx})
        Me.lvtah.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvtah.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvtah.FullRowSelect = True
        Me.lvtah.GridLines = True
        Me.lvtah.HideSelection = False
        Me.lvtah.Location = New System.Drawing.Point(3, 3)
        Me.lvtah.MultiSelect = False
        Me.lvtah.Name = "lvtah"
        Me.lvtah.Size = New System.Drawing.Size(470, 129)
        Me.lvtah.TabIndex = 24
        Me.lvtah.UseCompatibleStateImageBehavior = False
        Me.lvtah.View = System.Windows.Forms.View.Details
        '
        'xxislemturxx
        '
        Me.xxislemturxx.Text = "İşlem Türü"
        Me.xxislemturxx.Width = 80
        '
        'xodemeturux
        '
        Me.xodemeturux.Text = "Ödeme Türü"
        Me.xodemeturux.Width = 80
        '
        'xchkodx
        '
        Me.xchkodx.Text = "C/H Kod"
        '
        'xchadx
        '
        Me.xchadx.Text = "C/H Ad"
        Me.xchadx.Width = 120
        '
        'xtutarxx
        '
        Me.xtutarxx.Text = "Tutar"
        Me.xtutarxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarxx.Width = 70
        '
        'xposhesapnox
        '
        Me.xposhesapnox.Text = "Pos.Hesap No"
        Me.xposhesapnox.Width = 70
        '
        'xggkodx
        '
        Me.xggkodx.Text = "GG Kod"
        '
        'xggadx
        '
        Me.xggadx.Text = "GG Adı"
        Me.xggadx.Width = 120
        '
        'xposkomisyonx
        '
        Me.xposkomisyonx.Text = "Pos Komisyon"
        '
        'xposvadex
        '
        Me.xposvadex.Text = "Pos Vade"
        '
        'xislemidxx
        '
        Me.xislemidxx.Text = "İşlem Kimliği"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lvsi)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(476, 135)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Satış-İadeler"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lvsi
        '
        Me.lvsi.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xgrpx, Me.xkodx, Me.xstkadx, Me.xmiktarx, Me.xbfiyatx, Me.xtutarx, Me.xguncelals, Me.xsaia})
        Me.lvsi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvsi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvsi.FullRowSelect = True
        Me.lvsi.GridLines = True
        Me.lvsi.HideSelection = False
        Me.lvsi.Location = New System.Drawing.Point(0, 0)
        Me.lvsi.MultiSelect = False
        Me.lvsi.Name = "lvsi"
        Me.lvsi.Size = New System.Drawing.Size(476, 135)
        Me.lvsi.TabIndex = 25
        Me.lvsi.UseCompatibleStateImageBehavior = False
        Me.lvsi.View = System.Windows.Forms.View.Details
        '
        'xgrpx
        '
        Me.xgrpx.Text = "Grup"
        '
        'xkodx
        '
        Me.xkodx.Text = "Kısa Kod"
        '
        'xstkadx
        '
        Me.xstkadx.Text = "Ürün Adı"
        Me.xstkadx.Width = 120
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xbfiyatx
        '
        Me.xbfiyatx.Text = "B.Fiyat"
        Me.xbfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xguncelals
        '
        Me.xguncelals.Text = "G.Alış F."
        Me.xguncelals.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xsaia
        '
        Me.xsaia.Text = "S/I"
        '
        'lblgiderkod
        '
        Me.lblgiderkod.AutoSize = True
        Me.lblgiderkod.Location = New System.Drawing.Point(659, 92)
        Me.lblgiderkod.Name = "lblgiderkod"
        Me.lblgiderkod.Size = New System.Drawing.Size(13, 13)
        Me.lblgiderkod.TabIndex = 25
        Me.lblgiderkod.Text = "0"
        Me.lblgiderkod.Visible = False
        '
        'lblaftur
        '
        Me.lblaftur.AutoSize = True
        Me.lblaftur.Location = New System.Drawing.Point(727, 88)
        Me.lblaftur.Name = "lblaftur"
        Me.lblaftur.Size = New System.Drawing.Size(13, 13)
        Me.lblaftur.TabIndex = 26
        Me.lblaftur.Text = "0"
        Me.lblaftur.Visible = False
        '
        'lvvs
        '
        Me.lvvs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.lvvs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvvs.FullRowSelect = True
        Me.lvvs.GridLines = True
        Me.lvvs.HideSelection = False
        Me.lvvs.Location = New System.Drawing.Point(533, 25)
        Me.lvvs.MultiSelect = False
        Me.lvvs.Name = "lvvs"
        Me.lvvs.Size = New System.Drawing.Size(159, 138)
        Me.lvvs.TabIndex = 27
        Me.lvvs.UseCompatibleStateImageBehavior = False
        Me.lvvs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Kısa Kod"
        '
        'frm_mavardislem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(509, 543)
        Me.Controls.Add(Me.lvvs)
        Me.Controls.Add(Me.lblaftur)
        Me.Controls.Add(Me.lblgiderkod)
        Me.Controls.Add(Me.TabC1)
        Me.Controls.Add(Me.GroupKabul)
        Me.Controls.Add(Me.btn_kapat)
        Me.Controls.Add(Me.btn_iptal)
        Me.Controls.Add(Me.btn_vrapor)
        Me.Controls.Add(Me.btn_posveri)
        Me.Controls.Add(Me.btn_islemliste)
        Me.Controls.Add(Me.btn_kabul)
        Me.Controls.Add(Me.btn_satis)
        Me.Controls.Add(Me.btn_odeme)
        Me.Controls.Add(Me.btn_tahsilat)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_mavardislem"
        Me.Text = "Market Vardiyası Detayı"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupKabul.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.TabC1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
