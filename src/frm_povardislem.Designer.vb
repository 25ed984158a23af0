Partial Class frm_povardislem
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_povardislem))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_yeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_kaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_ipta = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_vliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblacikfazla = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblada = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblvrdad = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblacltarih = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblackfazlaad = New System.Windows.Forms.Label()
        Me.lblackfazlakod = New System.Windows.Forms.Label()
        Me.lblackfazlatur = New System.Windows.Forms.Label()
        Me.lblsprsad = New System.Windows.Forms.Label()
        Me.lblsprskod = New System.Windows.Forms.Label()
        Me.lblvrdid = New System.Windows.Forms.Label()
        Me.lblbnkhavale = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblprsteslimat = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblprsavans = New System.Windows.Forms.Label()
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
        Me.lblemtia = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblchveresiye = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblsayacli = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbltoplamcikis = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lbltoplamgiris = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblvrddurum = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btn_kapat = New System.Windows.Forms.Button()
        Me.btn_iptal = New System.Windows.Forms.Button()
        Me.btn_vrapor = New System.Windows.Forms.Button()
        Me.btn_vliste = New System.Windows.Forms.Button()
        Me.btn_kabul = New System.Windows.Forms.Button()
        Me.btn_veresiye = New System.Windows.Forms.Button()
        Me.btn_kkt = New System.Windows.Forms.Button()
        Me.btn_gelgit = New System.Windows.Forms.Button()
        Me.btn_sayacli = New System.Windows.Forms.Button()
        Me.btn_nakodeme = New System.Windows.Forms.Button()
        Me.btn_emtia = New System.Windows.Forms.Button()
        Me.btn_tahsilat = New System.Windows.Forms.Button()
        Me.GroupKabul = New System.Windows.Forms.GroupBox()
        Me.chkkkt = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtkaptarih = New System.Windows.Forms.DateTimePicker()
        Me.prbar = New System.Windows.Forms.ProgressBar()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cmbkart = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cmbkasa = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rd4 = New System.Windows.Forms.RadioButton()
        Me.rd3 = New System.Windows.Forms.RadioButton()
        Me.rd2 = New System.Windows.Forms.RadioButton()
        Me.rd1 = New System.Windows.Forms.RadioButton()
        Me.lvprs = New System.Windows.Forms.ListView()
        Me.xprskodx = New System.Windows.Forms.ColumnHeader()
        Me.xprsadx = New System.Windows.Forms.ColumnHeader()
        Me.xprsotokodx = New System.Windows.Forms.ColumnHeader()
        Me.xsayaclix = New System.Windows.Forms.ColumnHeader()
        Me.xemtiax = New System.Windows.Forms.ColumnHeader()
        Me.xnkttahsilx = New System.Windows.Forms.ColumnHeader()
        Me.xchodemex = New System.Windows.Forms.ColumnHeader()
        Me.xprsodemex = New System.Windows.Forms.ColumnHeader()
        Me.xgelirx = New System.Windows.Forms.ColumnHeader()
        Me.xgiderx = New System.Windows.Forms.ColumnHeader()
        Me.xvrsch = New System.Windows.Forms.ColumnHeader()
        Me.xvrsphx = New System.Windows.Forms.ColumnHeader()
        Me.xkkttahsilx = New System.Windows.Forms.ColumnHeader()
        Me.xkktgunsonux = New System.Windows.Forms.ColumnHeader()
        Me.xteslimatx = New System.Windows.Forms.ColumnHeader()
        Me.xackfazlax = New System.Windows.Forms.ColumnHeader()
        Me.ContextPRSDEG = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmsorperdeg = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbldgttur = New System.Windows.Forms.Label()
        Me.TabC1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lvkm = New System.Windows.Forms.ListView()
        Me.xmsgbx = New System.Windows.Forms.ColumnHeader()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lvtah = New System.Windows.Forms.ListView()
        Me.y_prskod_y = New System.Windows.Forms.ColumnHeader()
        Me.y_prs_ad = New System.Windows.Forms.ColumnHeader()
        Me.xchkodx = New System.Windows.Forms.ColumnHeader()
        Me.xchadx = New System.Windows.Forms.ColumnHeader()
        Me.xislemturx = New System.Windows.Forms.ColumnHeader()
        Me.poshesapnox = New System.Windows.Forms.ColumnHeader()
        Me.xtutarx = New System.Windows.Forms.ColumnHeader()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lvfis = New System.Windows.Forms.ListView()
        Me.v_prskodx = New System.Windows.Forms.ColumnHeader()
        Me.v_prsadx = New System.Windows.Forms.ColumnHeader()
        Me.vturx = New System.Windows.Forms.ColumnHeader()
        Me.v_chkod = New System.Windows.Forms.ColumnHeader()
        Me.v_chad = New System.Windows.Forms.ColumnHeader()
        Me.v_plakax = New System.Windows.Forms.ColumnHeader()
        Me.v_aciklamax = New System.Windows.Forms.ColumnHeader()
        Me.vbelgenox = New System.Windows.Forms.ColumnHeader()
        Me.xftarihx = New System.Windows.Forms.ColumnHeader()
        Me.xfvadex = New System.Windows.Forms.ColumnHeader()
        Me.v_tutarx = New System.Windows.Forms.ColumnHeader()
        Me.x_isktutarv = New System.Windows.Forms.ColumnHeader()
        Me.v_otokodx = New System.Windows.Forms.ColumnHeader()
        Me.v_fisidx = New System.Windows.Forms.ColumnHeader()
        Me.v_kartnox = New System.Windows.Forms.ColumnHeader()
        Me.v_stkkod1 = New System.Windows.Forms.ColumnHeader()
        Me.v_stkmik1 = New System.Windows.Forms.ColumnHeader()
        Me.v_stkbrf1 = New System.Windows.Forms.ColumnHeader()
        Me.v_stkkod2 = New System.Windows.Forms.ColumnHeader()
        Me.v_mik2 = New System.Windows.Forms.ColumnHeader()
        Me.v_fiyat2 = New System.Windows.Forms.ColumnHeader()
        Me.v_stkkod3 = New System.Windows.Forms.ColumnHeader()
        Me.v_mik3 = New System.Windows.Forms.ColumnHeader()
        Me.v_fiyat3 = New System.Windows.Forms.ColumnHeader()
        Me.lvvar = New System.Windows.Forms.ListView()
        Me.xstkodx = New System.Windows.Forms.ColumnHeader()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupKabul.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.ContextPRSDEG.SuspendLayout()
        Me.TabC1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(540, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'cmkaismenu
        '
        Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_yeni, Me.cmm_kaydet, Me.ToolStripMenuItem2, Me.cmm_ipta, Me.ToolStripMenuItem1, Me.cmm_vliste})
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblacikfazla)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.lblada)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lblvrdad)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblacltarih)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(501, 70)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'lblacikfazla
        '
        Me.lblacikfazla.BackColor = System.Drawing.Color.Transparent
        Me.lblacikfazla.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblacikfazla.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblacikfazla.ForeColor = System.Drawing.Color.Black
        Me.lblacikfazla.Location = New System.Drawing.Point(373, 41)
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
        Me.Label34.Location = New System.Drawing.Point(275, 41)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(98, 17)
        Me.Label34.TabIndex = 196
        Me.Label34.Text = "Açık / Fazla :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblada
        '
        Me.lblada.BackColor = System.Drawing.Color.Transparent
        Me.lblada.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblada.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblada.ForeColor = System.Drawing.Color.Black
        Me.lblada.Location = New System.Drawing.Point(373, 16)
        Me.lblada.Name = "lblada"
        Me.lblada.Size = New System.Drawing.Size(115, 19)
        Me.lblada.TabIndex = 195
        Me.lblada.Text = "01.01.0001 12:00"
        Me.lblada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(275, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 17)
        Me.Label6.TabIndex = 194
        Me.Label6.Text = "Ada :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblvrdad
        '
        Me.lblvrdad.BackColor = System.Drawing.Color.Transparent
        Me.lblvrdad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblvrdad.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblvrdad.ForeColor = System.Drawing.Color.Black
        Me.lblvrdad.Location = New System.Drawing.Point(104, 41)
        Me.lblvrdad.Name = "lblvrdad"
        Me.lblvrdad.Size = New System.Drawing.Size(148, 19)
        Me.lblvrdad.TabIndex = 193
        Me.lblvrdad.Text = "Vardiya Adı Vardiyası"
        Me.lblvrdad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Label4.Text = "Vardiya Adı :"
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
        Me.GroupBox2.Controls.Add(Me.lblackfazlaad)
        Me.GroupBox2.Controls.Add(Me.lblackfazlakod)
        Me.GroupBox2.Controls.Add(Me.lblackfazlatur)
        Me.GroupBox2.Controls.Add(Me.lblsprsad)
        Me.GroupBox2.Controls.Add(Me.lblsprskod)
        Me.GroupBox2.Controls.Add(Me.lblvrdid)
        Me.GroupBox2.Controls.Add(Me.lblbnkhavale)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.lblprsteslimat)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.lblprsavans)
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
        Me.GroupBox2.Controls.Add(Me.lblemtia)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.lblchveresiye)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.lblsayacli)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 97)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(501, 238)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        '
        'lblackfazlaad
        '
        Me.lblackfazlaad.AutoSize = True
        Me.lblackfazlaad.Location = New System.Drawing.Point(108, 196)
        Me.lblackfazlaad.Name = "lblackfazlaad"
        Me.lblackfazlaad.Size = New System.Drawing.Size(13, 13)
        Me.lblackfazlaad.TabIndex = 221
        Me.lblackfazlaad.Text = "0"
        Me.lblackfazlaad.Visible = False
        '
        'lblackfazlakod
        '
        Me.lblackfazlakod.AutoSize = True
        Me.lblackfazlakod.Location = New System.Drawing.Point(111, 167)
        Me.lblackfazlakod.Name = "lblackfazlakod"
        Me.lblackfazlakod.Size = New System.Drawing.Size(13, 13)
        Me.lblackfazlakod.TabIndex = 220
        Me.lblackfazlakod.Text = "0"
        Me.lblackfazlakod.Visible = False
        '
        'lblackfazlatur
        '
        Me.lblackfazlatur.AutoSize = True
        Me.lblackfazlatur.Location = New System.Drawing.Point(52, 168)
        Me.lblackfazlatur.Name = "lblackfazlatur"
        Me.lblackfazlatur.Size = New System.Drawing.Size(13, 13)
        Me.lblackfazlatur.TabIndex = 219
        Me.lblackfazlatur.Text = "0"
        Me.lblackfazlatur.Visible = False
        '
        'lblsprsad
        '
        Me.lblsprsad.AutoSize = True
        Me.lblsprsad.Location = New System.Drawing.Point(48, 190)
        Me.lblsprsad.Name = "lblsprsad"
        Me.lblsprsad.Size = New System.Drawing.Size(13, 13)
        Me.lblsprsad.TabIndex = 218
        Me.lblsprsad.Text = "0"
        Me.lblsprsad.Visible = False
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
        'lblbnkhavale
        '
        Me.lblbnkhavale.BackColor = System.Drawing.Color.Transparent
        Me.lblbnkhavale.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblbnkhavale.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblbnkhavale.ForeColor = System.Drawing.Color.Black
        Me.lblbnkhavale.Location = New System.Drawing.Point(373, 209)
        Me.lblbnkhavale.Name = "lblbnkhavale"
        Me.lblbnkhavale.Size = New System.Drawing.Size(115, 19)
        Me.lblbnkhavale.TabIndex = 215
        Me.lblbnkhavale.Text = "0,00"
        Me.lblbnkhavale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(273, 209)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 17)
        Me.Label32.TabIndex = 214
        Me.Label32.Text = "Banka Havalesi :"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblprsteslimat
        '
        Me.lblprsteslimat.BackColor = System.Drawing.Color.Transparent
        Me.lblprsteslimat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblprsteslimat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblprsteslimat.ForeColor = System.Drawing.Color.Black
        Me.lblprsteslimat.Location = New System.Drawing.Point(373, 182)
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
        Me.Label28.Location = New System.Drawing.Point(273, 182)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 17)
        Me.Label28.TabIndex = 212
        Me.Label28.Text = "PRS Teslimatlar :"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblprsavans
        '
        Me.lblprsavans.BackColor = System.Drawing.Color.Transparent
        Me.lblprsavans.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblprsavans.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblprsavans.ForeColor = System.Drawing.Color.Black
        Me.lblprsavans.Location = New System.Drawing.Point(373, 154)
        Me.lblprsavans.Name = "lblprsavans"
        Me.lblprsavans.Size = New System.Drawing.Size(115, 19)
        Me.lblprsavans.TabIndex = 211
        Me.lblprsavans.Text = "0,00"
        Me.lblprsavans.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(273, 154)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(100, 17)
        Me.Label30.TabIndex = 210
        Me.Label30.Text = "PRS Avansları :"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblgiderler
        '
        Me.lblgiderler.BackColor = System.Drawing.Color.Transparent
        Me.lblgiderler.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblgiderler.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblgiderler.ForeColor = System.Drawing.Color.Black
        Me.lblgiderler.Location = New System.Drawing.Point(373, 126)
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
        Me.Label24.Location = New System.Drawing.Point(273, 126)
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
        Me.lblkkttahsil.Size = New System.Drawing.Size(115, 19)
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
        Me.lblnakitodemeler.Location = New System.Drawing.Point(373, 98)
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
        Me.Label20.Location = New System.Drawing.Point(273, 98)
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
        Me.lblgelir.Size = New System.Drawing.Size(115, 19)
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
        Me.lblkktsatislar.Location = New System.Drawing.Point(373, 69)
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
        Me.Label16.Location = New System.Drawing.Point(273, 69)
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
        Me.lblnkttahsil.Size = New System.Drawing.Size(115, 19)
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
        Me.lblprsveresiye.Location = New System.Drawing.Point(373, 41)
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
        Me.Label10.Location = New System.Drawing.Point(273, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 17)
        Me.Label10.TabIndex = 196
        Me.Label10.Text = "PRS Veresiye :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblemtia
        '
        Me.lblemtia.BackColor = System.Drawing.Color.Transparent
        Me.lblemtia.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblemtia.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblemtia.ForeColor = System.Drawing.Color.Black
        Me.lblemtia.Location = New System.Drawing.Point(104, 41)
        Me.lblemtia.Name = "lblemtia"
        Me.lblemtia.Size = New System.Drawing.Size(115, 19)
        Me.lblemtia.TabIndex = 195
        Me.lblemtia.Text = "0,00"
        Me.lblemtia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Label14.Text = "Emtia Satışlar :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblchveresiye
        '
        Me.lblchveresiye.BackColor = System.Drawing.Color.Transparent
        Me.lblchveresiye.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblchveresiye.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblchveresiye.ForeColor = System.Drawing.Color.Navy
        Me.lblchveresiye.Location = New System.Drawing.Point(373, 16)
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
        Me.Label8.Location = New System.Drawing.Point(273, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 17)
        Me.Label8.TabIndex = 192
        Me.Label8.Text = "C/H Veresiye :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblsayacli
        '
        Me.lblsayacli.BackColor = System.Drawing.Color.Transparent
        Me.lblsayacli.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblsayacli.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblsayacli.ForeColor = System.Drawing.Color.Maroon
        Me.lblsayacli.Location = New System.Drawing.Point(104, 16)
        Me.lblsayacli.Name = "lblsayacli"
        Me.lblsayacli.Size = New System.Drawing.Size(115, 19)
        Me.lblsayacli.TabIndex = 191
        Me.lblsayacli.Text = "0,00"
        Me.lblsayacli.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Label12.Text = "Sayaçlı Satışlar :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbltoplamcikis)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.lbltoplamgiris)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 334)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(501, 38)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        '
        'lbltoplamcikis
        '
        Me.lbltoplamcikis.BackColor = System.Drawing.Color.Transparent
        Me.lbltoplamcikis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbltoplamcikis.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltoplamcikis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbltoplamcikis.Location = New System.Drawing.Point(373, 12)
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
        Me.Label36.Location = New System.Drawing.Point(273, 12)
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
        Me.lbltoplamgiris.Size = New System.Drawing.Size(115, 19)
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
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblvrddurum, Me.ToolStripStatusLabel1, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 511)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(540, 22)
        Me.StatusStrip1.TabIndex = 15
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
        Me.Panel4.Location = New System.Drawing.Point(0, 507)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(540, 4)
        Me.Panel4.TabIndex = 18
        '
        'btn_kapat
        '
        Me.btn_kapat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_kapat.Image = CType(resources.GetObject("btn_kapat.Image"), System.Drawing.Image)
        Me.btn_kapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_kapat.Location = New System.Drawing.Point(383, 464)
        Me.btn_kapat.Name = "btn_kapat"
        Me.btn_kapat.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btn_kapat.Size = New System.Drawing.Size(126, 38)
        Me.btn_kapat.TabIndex = 11
        Me.btn_kapat.Text = "Kapat"
        Me.btn_kapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_kapat.UseVisualStyleBackColor = True
        '
        'btn_iptal
        '
        Me.btn_iptal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_iptal.Image = CType(resources.GetObject("btn_iptal.Image"), System.Drawing.Image)
        Me.btn_iptal.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_iptal.Location = New System.Drawing.Point(261, 464)
        Me.btn_iptal.Name = "btn_iptal"
        Me.btn_iptal.Padding = New System.Windows.Forms.Padding(3, 0, 5, 0)
        Me.btn_iptal.Size = New System.Drawing.Size(117, 38)
        Me.btn_iptal.TabIndex = 10
        Me.btn_iptal.Text = "Hesap İptal"
        Me.btn_iptal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_iptal.UseVisualStyleBackColor = True
        '
        'btn_vrapor
        '
        Me.btn_vrapor.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_vrapor.Image = CType(resources.GetObject("btn_vrapor.Image"), System.Drawing.Image)
        Me.btn_vrapor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_vrapor.Location = New System.Drawing.Point(134, 464)
        Me.btn_vrapor.Name = "btn_vrapor"
        Me.btn_vrapor.Padding = New System.Windows.Forms.Padding(2, 0, 4, 0)
        Me.btn_vrapor.Size = New System.Drawing.Size(122, 38)
        Me.btn_vrapor.TabIndex = 9
        Me.btn_vrapor.Text = "Vardiya Raporu"
        Me.btn_vrapor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_vrapor.UseVisualStyleBackColor = True
        '
        'btn_vliste
        '
        Me.btn_vliste.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_vliste.Image = CType(resources.GetObject("btn_vliste.Image"), System.Drawing.Image)
        Me.btn_vliste.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_vliste.Location = New System.Drawing.Point(7, 464)
        Me.btn_vliste.Name = "btn_vliste"
        Me.btn_vliste.Padding = New System.Windows.Forms.Padding(2, 0, 4, 0)
        Me.btn_vliste.Size = New System.Drawing.Size(122, 38)
        Me.btn_vliste.TabIndex = 8
        Me.btn_vliste.Text = "Vardiya Listesi"
        Me.btn_vliste.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_vliste.UseVisualStyleBackColor = True
        '
        'btn_kabul
        '
        Me.btn_kabul.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_kabul.Image = CType(resources.GetObject("btn_kabul.Image"), System.Drawing.Image)
        Me.btn_kabul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_kabul.Location = New System.Drawing.Point(383, 420)
        Me.btn_kabul.Name = "btn_kabul"
        Me.btn_kabul.Padding = New System.Windows.Forms.Padding(4, 0, 2, 0)
        Me.btn_kabul.Size = New System.Drawing.Size(126, 38)
        Me.btn_kabul.TabIndex = 7
        Me.btn_kabul.Text = "Hesap Kabul"
        Me.btn_kabul.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_kabul.UseVisualStyleBackColor = True
        '
        'btn_veresiye
        '
        Me.btn_veresiye.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_veresiye.Image = CType(resources.GetObject("btn_veresiye.Image"), System.Drawing.Image)
        Me.btn_veresiye.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_veresiye.Location = New System.Drawing.Point(261, 420)
        Me.btn_veresiye.Name = "btn_veresiye"
        Me.btn_veresiye.Padding = New System.Windows.Forms.Padding(3, 0, 5, 0)
        Me.btn_veresiye.Size = New System.Drawing.Size(117, 38)
        Me.btn_veresiye.TabIndex = 6
        Me.btn_veresiye.Text = "Veresiyeler"
        Me.btn_veresiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_veresiye.UseVisualStyleBackColor = True
        '
        'btn_kkt
        '
        Me.btn_kkt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_kkt.Image = CType(resources.GetObject("btn_kkt.Image"), System.Drawing.Image)
        Me.btn_kkt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_kkt.Location = New System.Drawing.Point(134, 420)
        Me.btn_kkt.Name = "btn_kkt"
        Me.btn_kkt.Size = New System.Drawing.Size(122, 38)
        Me.btn_kkt.TabIndex = 5
        Me.btn_kkt.Text = "K.Kartlı İşlemler"
        Me.btn_kkt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_kkt.UseVisualStyleBackColor = True
        '
        'btn_gelgit
        '
        Me.btn_gelgit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_gelgit.Image = CType(resources.GetObject("btn_gelgit.Image"), System.Drawing.Image)
        Me.btn_gelgit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_gelgit.Location = New System.Drawing.Point(7, 420)
        Me.btn_gelgit.Name = "btn_gelgit"
        Me.btn_gelgit.Padding = New System.Windows.Forms.Padding(2, 0, 4, 0)
        Me.btn_gelgit.Size = New System.Drawing.Size(122, 38)
        Me.btn_gelgit.TabIndex = 4
        Me.btn_gelgit.Text = "Gelir-Giderler"
        Me.btn_gelgit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_gelgit.UseVisualStyleBackColor = True
        '
        'btn_sayacli
        '
        Me.btn_sayacli.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_sayacli.Image = CType(resources.GetObject("btn_sayacli.Image"), System.Drawing.Image)
        Me.btn_sayacli.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_sayacli.Location = New System.Drawing.Point(7, 378)
        Me.btn_sayacli.Name = "btn_sayacli"
        Me.btn_sayacli.Size = New System.Drawing.Size(122, 38)
        Me.btn_sayacli.TabIndex = 0
        Me.btn_sayacli.Text = "Sayaçlı Satışlar"
        Me.btn_sayacli.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_sayacli.UseVisualStyleBackColor = True
        '
        'btn_nakodeme
        '
        Me.btn_nakodeme.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_nakodeme.Image = CType(resources.GetObject("btn_nakodeme.Image"), System.Drawing.Image)
        Me.btn_nakodeme.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_nakodeme.Location = New System.Drawing.Point(383, 378)
        Me.btn_nakodeme.Name = "btn_nakodeme"
        Me.btn_nakodeme.Size = New System.Drawing.Size(126, 38)
        Me.btn_nakodeme.TabIndex = 3
        Me.btn_nakodeme.Text = "Nakit Ödemeler"
        Me.btn_nakodeme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_nakodeme.UseVisualStyleBackColor = True
        '
        'btn_emtia
        '
        Me.btn_emtia.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_emtia.Image = CType(resources.GetObject("btn_emtia.Image"), System.Drawing.Image)
        Me.btn_emtia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_emtia.Location = New System.Drawing.Point(134, 378)
        Me.btn_emtia.Name = "btn_emtia"
        Me.btn_emtia.Size = New System.Drawing.Size(122, 38)
        Me.btn_emtia.TabIndex = 1
        Me.btn_emtia.Text = "Emtia Satışları"
        Me.btn_emtia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_emtia.UseVisualStyleBackColor = True
        '
        'btn_tahsilat
        '
        Me.btn_tahsilat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_tahsilat.Image = CType(resources.GetObject("btn_tahsilat.Image"), System.Drawing.Image)
        Me.btn_tahsilat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_tahsilat.Location = New System.Drawing.Point(261, 378)
        Me.btn_tahsilat.Name = "btn_tahsilat"
        Me.btn_tahsilat.Padding = New System.Windows.Forms.Padding(3, 0, 5, 0)
        Me.btn_tahsilat.Size = New System.Drawing.Size(117, 38)
        Me.btn_tahsilat.TabIndex = 2
        Me.btn_tahsilat.Text = "Tahsilatlar"
        Me.btn_tahsilat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_tahsilat.UseVisualStyleBackColor = True
        '
        'GroupKabul
        '
        Me.GroupKabul.Controls.Add(Me.chkkkt)
        Me.GroupKabul.Controls.Add(Me.Label1)
        Me.GroupKabul.Controls.Add(Me.dtkaptarih)
        Me.GroupKabul.Controls.Add(Me.prbar)
        Me.GroupKabul.Controls.Add(Me.btnvazgec)
        Me.GroupKabul.Controls.Add(Me.btnkaydet)
        Me.GroupKabul.Controls.Add(Me.GroupBox6)
        Me.GroupKabul.Controls.Add(Me.GroupBox5)
        Me.GroupKabul.Controls.Add(Me.GroupBox4)
        Me.GroupKabul.Location = New System.Drawing.Point(570, 293)
        Me.GroupKabul.Name = "GroupKabul"
        Me.GroupKabul.Size = New System.Drawing.Size(501, 194)
        Me.GroupKabul.TabIndex = 19
        Me.GroupKabul.TabStop = False
        '
        'chkkkt
        '
        Me.chkkkt.AutoSize = True
        Me.chkkkt.Location = New System.Drawing.Point(15, 155)
        Me.chkkkt.Name = "chkkkt"
        Me.chkkkt.Size = New System.Drawing.Size(199, 17)
        Me.chkkkt.TabIndex = 200
        Me.chkkkt.Text = "Kredi Kartlı Tahsilatlar Ayrıca Aktarılır."
        Me.chkkkt.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 127)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 17)
        Me.Label1.TabIndex = 199
        Me.Label1.Text = "Kapanış  Tarihi :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtkaptarih
        '
        Me.dtkaptarih.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtkaptarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtkaptarih.Location = New System.Drawing.Point(107, 124)
        Me.dtkaptarih.Name = "dtkaptarih"
        Me.dtkaptarih.Size = New System.Drawing.Size(86, 23)
        Me.dtkaptarih.TabIndex = 29
        '
        'prbar
        '
        Me.prbar.Location = New System.Drawing.Point(10, 178)
        Me.prbar.Name = "prbar"
        Me.prbar.Size = New System.Drawing.Size(475, 10)
        Me.prbar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.prbar.TabIndex = 28
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(314, 117)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(81, 30)
        Me.btnvazgec.TabIndex = 27
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(400, 117)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(85, 30)
        Me.btnkaydet.TabIndex = 26
        Me.btnkaydet.Text = "&Kabul Et"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cmbkart)
        Me.GroupBox6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(201, 64)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(284, 47)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Açık/Fazla Hesabı"
        '
        'cmbkart
        '
        Me.cmbkart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbkart.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbkart.FormattingEnabled = True
        Me.cmbkart.Location = New System.Drawing.Point(10, 16)
        Me.cmbkart.Name = "cmbkart"
        Me.cmbkart.Size = New System.Drawing.Size(266, 22)
        Me.cmbkart.TabIndex = 2
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cmbkasa)
        Me.GroupBox5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(201, 11)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(284, 47)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Nakit Kasa"
        '
        'cmbkasa
        '
        Me.cmbkasa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbkasa.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbkasa.FormattingEnabled = True
        Me.cmbkasa.Location = New System.Drawing.Point(10, 16)
        Me.cmbkasa.Name = "cmbkasa"
        Me.cmbkasa.Size = New System.Drawing.Size(266, 22)
        Me.cmbkasa.TabIndex = 2
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rd4)
        Me.GroupBox4.Controls.Add(Me.rd3)
        Me.GroupBox4.Controls.Add(Me.rd2)
        Me.GroupBox4.Controls.Add(Me.rd1)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(10, 11)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(183, 109)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Açık/Fazla Aktarımı"
        '
        'rd4
        '
        Me.rd4.Location = New System.Drawing.Point(8, 86)
        Me.rd4.Name = "rd4"
        Me.rd4.Size = New System.Drawing.Size(166, 18)
        Me.rd4.TabIndex = 3
        Me.rd4.Text = "Personel İşlemlerine Göre"
        Me.rd4.UseVisualStyleBackColor = True
        '
        'rd3
        '
        Me.rd3.Location = New System.Drawing.Point(8, 64)
        Me.rd3.Name = "rd3"
        Me.rd3.Size = New System.Drawing.Size(166, 18)
        Me.rd3.TabIndex = 2
        Me.rd3.Text = "Gider Kartına"
        Me.rd3.UseVisualStyleBackColor = True
        '
        'rd2
        '
        Me.rd2.Location = New System.Drawing.Point(8, 42)
        Me.rd2.Name = "rd2"
        Me.rd2.Size = New System.Drawing.Size(166, 18)
        Me.rd2.TabIndex = 1
        Me.rd2.Text = "Ada Sorumlusuna"
        Me.rd2.UseVisualStyleBackColor = True
        '
        'rd1
        '
        Me.rd1.Checked = True
        Me.rd1.Location = New System.Drawing.Point(8, 20)
        Me.rd1.Name = "rd1"
        Me.rd1.Size = New System.Drawing.Size(166, 18)
        Me.rd1.TabIndex = 0
        Me.rd1.TabStop = True
        Me.rd1.Text = "Görevli Personele Eşit"
        Me.rd1.UseVisualStyleBackColor = True
        '
        'lvprs
        '
        Me.lvprs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xprskodx, Me.xprsadx, Me.xprsotokodx, Me.xsayaclix, Me.xemtiax, Me.xnkttahsilx, Me.xchodemex, Me.xprsodemex, Me.xgelirx, Me.xgiderx, Me.xvrsch, Me.xvrsphx, Me.xkkttahsilx, Me.xkktgunsonux, Me.xteslimatx, Me.xackfazlax})
        Me.lvprs.ContextMenuStrip = Me.ContextPRSDEG
        Me.lvprs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvprs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvprs.FullRowSelect = True
        Me.lvprs.GridLines = True
        Me.lvprs.HideSelection = False
        Me.lvprs.Location = New System.Drawing.Point(3, 3)
        Me.lvprs.MultiSelect = False
        Me.lvprs.Name = "lvprs"
        Me.lvprs.Size = New System.Drawing.Size(487, 158)
        Me.lvprs.TabIndex = 22
        Me.lvprs.UseCompatibleStateImageBehavior = False
        Me.lvprs.View = System.Windows.Forms.View.Details
        '
        'xprskodx
        '
        Me.xprskodx.Text = "Prs.Kod"
        '
        'xprsadx
        '
        Me.xprsadx.Text = "Prs.Adı"
        Me.xprsadx.Width = 120
        '
        'xprsotokodx
        '
        Me.xprsotokodx.Text = "Prs.Oto Kod"
        Me.xprsotokodx.Width = 0
        '
        'xsayaclix
        '
        Me.xsayaclix.Text = "Syc.Satış"
        Me.xsayaclix.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsayaclix.Width = 80
        '
        'xemtiax
        '
        Me.xemtiax.Text = "Emtia"
        Me.xemtiax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xemtiax.Width = 80
        '
        'xnkttahsilx
        '
        Me.xnkttahsilx.Text = "Nkt.Tahsil"
        Me.xnkttahsilx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xnkttahsilx.Width = 80
        '
        'xchodemex
        '
        Me.xchodemex.Text = "C/H Ödeme"
        Me.xchodemex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xchodemex.Width = 80
        '
        'xprsodemex
        '
        Me.xprsodemex.Text = "PRS Ödeme"
        Me.xprsodemex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xprsodemex.Width = 80
        '
        'xgelirx
        '
        Me.xgelirx.Text = "Gelir"
        Me.xgelirx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xgelirx.Width = 80
        '
        'xgiderx
        '
        Me.xgiderx.Text = "Gider"
        Me.xgiderx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xgiderx.Width = 80
        '
        'xvrsch
        '
        Me.xvrsch.Text = "VRS CH"
        Me.xvrsch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xvrsch.Width = 80
        '
        'xvrsphx
        '
        Me.xvrsphx.Text = "VRS PH"
        Me.xvrsphx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xvrsphx.Width = 80
        '
        'xkkttahsilx
        '
        Me.xkkttahsilx.Text = "KKT Tahsil"
        Me.xkkttahsilx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xkkttahsilx.Width = 80
        '
        'xkktgunsonux
        '
        Me.xkktgunsonux.Text = "KKT Günsonu"
        Me.xkktgunsonux.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xkktgunsonux.Width = 80
        '
        'xteslimatx
        '
        Me.xteslimatx.Text = "Teslimat"
        Me.xteslimatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xteslimatx.Width = 80
        '
        'xackfazlax
        '
        Me.xackfazlax.Text = "Açık/Fazla"
        Me.xackfazlax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xackfazlax.Width = 80
        '
        'ContextPRSDEG
        '
        Me.ContextPRSDEG.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmsorperdeg})
        Me.ContextPRSDEG.Name = "ContextPRSDEG"
        Me.ContextPRSDEG.Size = New System.Drawing.Size(226, 26)
        '
        'cmmsorperdeg
        '
        Me.cmmsorperdeg.Name = "cmmsorperdeg"
        Me.cmmsorperdeg.Size = New System.Drawing.Size(225, 22)
        Me.cmmsorperdeg.Text = "Sorumlu Personel Olarak Ata"
        '
        'lbldgttur
        '
        Me.lbldgttur.AutoSize = True
        Me.lbldgttur.Location = New System.Drawing.Point(571, 65)
        Me.lbldgttur.Name = "lbldgttur"
        Me.lbldgttur.Size = New System.Drawing.Size(13, 13)
        Me.lbldgttur.TabIndex = 23
        Me.lbldgttur.Text = "0"
        Me.lbldgttur.Visible = False
        '
        'TabC1
        '
        Me.TabC1.Controls.Add(Me.TabPage1)
        Me.TabC1.Controls.Add(Me.TabPage2)
        Me.TabC1.Controls.Add(Me.TabPage3)
        Me.TabC1.Controls.Add(Me.TabPage4)
        Me.TabC1.Location = New System.Drawing.Point(570, 97)
        Me.TabC1.Name = "TabC1"
        Me.TabC1.SelectedIndex = 0
        Me.TabC1.Size = New System.Drawing.Size(501, 190)
        Me.TabC1.TabIndex = 24
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lvkm)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(493, 164)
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
        Me.lvkm.Size = New System.Drawing.Size(487, 158)
        Me.lvkm.TabIndex = 23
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
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.lvprs)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(493, 164)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Görevli Personeller"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(29, 29)
        Me.Button1.TabIndex = 23
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lvtah)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(493, 164)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Ödeme ve Tahsilatlar"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lvtah
        '
        Me.lvtah.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.y_prskod_y, Me.y_prs_ad, Me.xchkodx, Me.xchadx, Me.xislemturx, Me.poshesapnox, Me.xtutarx})
        Me.lvtah.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvtah.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvtah.FullRowSelect = True
        Me.lvtah.GridLines = True
        Me.lvtah.HideSelection = False
        Me.lvtah.Location = New System.Drawing.Point(0, 0)
        Me.lvtah.MultiSelect = False
        Me.lvtah.Name = "lvtah"
        Me.lvtah.Size = New System.Drawing.Size(493, 164)
        Me.lvtah.TabIndex = 23
        Me.lvtah.UseCompatibleStateImageBehavior = False
        Me.lvtah.View = System.Windows.Forms.View.Details
        '
        'y_prskod_y
        '
        Me.y_prskod_y.Text = "Prs.Kod"
        '
        'y_prs_ad
        '
        Me.y_prs_ad.Text = "Prs.Adı"
        Me.y_prs_ad.Width = 120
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
        'xislemturx
        '
        Me.xislemturx.Text = "İşlem Türü"
        '
        'poshesapnox
        '
        Me.poshesapnox.Text = "Pos Hesap No"
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lvfis)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(493, 164)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Veresiye Fişleri"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lvfis
        '
        Me.lvfis.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.v_prskodx, Me.v_prsadx, Me.vturx, Me.v_chkod, Me.v_chad, Me.v_plakax, Me.v_aciklamax, Me.vbelgenox, Me.xftarihx, Me.xfvadex, Me.v_tutarx, Me.x_isktutarv, Me.v_otokodx, Me.v_fisidx, Me.v_kartnox, Me.v_stkkod1, Me.v_stkmik1, Me.v_stkbrf1, Me.v_stkkod2, Me.v_mik2, Me.v_fiyat2, Me.v_stkkod3, Me.v_mik3, Me.v_fiyat3})
        Me.lvfis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvfis.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvfis.FullRowSelect = True
        Me.lvfis.GridLines = True
        Me.lvfis.HideSelection = False
        Me.lvfis.Location = New System.Drawing.Point(0, 0)
        Me.lvfis.MultiSelect = False
        Me.lvfis.Name = "lvfis"
        Me.lvfis.Size = New System.Drawing.Size(493, 164)
        Me.lvfis.TabIndex = 24
        Me.lvfis.UseCompatibleStateImageBehavior = False
        Me.lvfis.View = System.Windows.Forms.View.Details
        '
        'v_prskodx
        '
        Me.v_prskodx.Text = "Prs.Kod"
        '
        'v_prsadx
        '
        Me.v_prsadx.Text = "Prs.Adı"
        Me.v_prsadx.Width = 120
        '
        'vturx
        '
        Me.vturx.Text = "Tür"
        '
        'v_chkod
        '
        Me.v_chkod.Text = "C/H Kod"
        '
        'v_chad
        '
        Me.v_chad.Text = "C/H Ad"
        Me.v_chad.Width = 120
        '
        'v_plakax
        '
        Me.v_plakax.Text = "Plaka"
        '
        'v_aciklamax
        '
        Me.v_aciklamax.Text = "Açıklama"
        '
        'vbelgenox
        '
        Me.vbelgenox.Text = "Belge No"
        '
        'xftarihx
        '
        Me.xftarihx.Text = "F.Tarih"
        '
        'xfvadex
        '
        Me.xfvadex.Text = "Vade"
        '
        'v_tutarx
        '
        Me.v_tutarx.Text = "Tutar"
        Me.v_tutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'x_isktutarv
        '
        Me.x_isktutarv.Text = "İsk.Tutar"
        Me.x_isktutarv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'v_otokodx
        '
        Me.v_otokodx.Text = "Oto.Kod"
        '
        'v_fisidx
        '
        Me.v_fisidx.Text = "Fiş ID"
        '
        'v_kartnox
        '
        Me.v_kartnox.Text = "Kartno"
        '
        'v_stkkod1
        '
        Me.v_stkkod1.Text = "S.Kod1"
        '
        'v_stkmik1
        '
        Me.v_stkmik1.Text = "Miktar-1"
        Me.v_stkmik1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'v_stkbrf1
        '
        Me.v_stkbrf1.Text = "B.Fiyat1"
        Me.v_stkbrf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'v_stkkod2
        '
        Me.v_stkkod2.Text = "S.Kod2"
        '
        'v_mik2
        '
        Me.v_mik2.Text = "Miktar2"
        Me.v_mik2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'v_fiyat2
        '
        Me.v_fiyat2.Text = "Fiyat2"
        Me.v_fiyat2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'v_stkkod3
        '
        Me.v_stkkod3.Text = "S.Kod3"
        '
        'v_mik3
        '
        Me.v_mik3.Text = "Miktar3"
        Me.v_mik3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'v_fiyat3
        '
        Me.v_fiyat3.Text = "Fiyat3"
        Me.v_fiyat3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lvvar
        '
        Me.lvvar.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xstkodx})
        Me.lvvar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvvar.FullRowSelect = True
        Me.lvvar.GridLines = True
        Me.lvvar.HideSelection = False
        Me.lvvar.Location = New System.Drawing.Point(884, 30)
        Me.lvvar.MultiSelect = False
        Me.lvvar.Name = "lvvar"
        Me.lvvar.Size = New System.Drawing.Size(133, 48)
        Me.lvvar.TabIndex = 25
        Me.lvvar.UseCompatibleStateImageBehavior = False
        Me.lvvar.View = System.Windows.Forms.View.Details
        '
        'xstkodx
        '
        Me.xstkodx.Text = "TarananStkod"
        '
        'frm_povardislem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 533)
        Me.Controls.Add(Me.lvvar)
        Me.Controls.Add(Me.TabC1)
        Me.Controls.Add(Me.lbldgttur)
        Me.Controls.Add(Me.GroupKabul)
        Me.Controls.Add(Me.btn_kapat)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.btn_iptal)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btn_vrapor)
        Me.Controls.Add(Me.btn_vliste)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btn_kabul)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btn_veresiye)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_kkt)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.btn_gelgit)
        Me.Controls.Add(Me.btn_sayacli)
        Me.Controls.Add(Me.btn_nakodeme)
        Me.Controls.Add(Me.btn_emtia)
        Me.Controls.Add(Me.btn_tahsilat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_povardislem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vardiya Detayı"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupKabul.ResumeLayout(False)
        Me.GroupKabul.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ContextPRSDEG.ResumeLayout(False)
        Me.TabC1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
