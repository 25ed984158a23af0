Partial Class frm_vproislem
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_vproislem))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbltarih1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtkartno = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.cmmbaslan = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlmesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabC1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnmusteriara = New System.Windows.Forms.Button()
        Me.btnislemliste = New System.Windows.Forms.Button()
        Me.btnyeniokuma = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnyenipuan = New System.Windows.Forms.Button()
        Me.btnpukullan = New System.Windows.Forms.Button()
        Me.btn_k1_online = New System.Windows.Forms.Button()
        Me.btn_k1_geri = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.labelpchpuan = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PanPic2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Pic2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelASKART = New System.Windows.Forms.Label()
        Me.Labelekstra = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Labelkrdurum = New System.Windows.Forms.Label()
        Me.Labelkrtip = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Labelpcmeslek = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Labelpcgrup = New System.Windows.Forms.Label()
        Me.Labelkrkartno = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Labelkrsonislem = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Labelpcgsm = New System.Windows.Forms.Label()
        Me.Labelpctelefon = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Labelkrkullanici = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Labelplaka = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Labelfirmaad = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnkaydet1 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Labelyenipuan = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Labelekpukart = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Labelextrapuan = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Labelislempuan = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblstkkod = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Labelmiktar = New System.Windows.Forms.Label()
        Me.Labelbfiyat = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txttutar = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtykasano = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Combostok = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Comboodeme = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Labelbelgeno = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lb_kamppuan = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Labeltarih = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lb_kampad = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.btngeri4 = New System.Windows.Forms.Button()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xkartnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkullanicix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtarihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbelgenox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkullanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkazanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xislemturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnyazdir3 = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.btncikart = New System.Windows.Forms.Button()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.btnkaydet_5 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Labelkalanpuan = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Labelpubak = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lvk2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cc_stkkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xx_pouanxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkulmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbirimfiyatxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.img32 = New System.Windows.Forms.ImageList(Me.components)
        Me.lvk1 = New System.Windows.Forms.ListView()
        Me.xadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xpuanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyatxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Labelbelgeno2 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lb_kamppuan2 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Labeltarih2 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lb_kampad2 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblKARTsub = New System.Windows.Forms.Label()
        Me.lblPCHKOD = New System.Windows.Forms.Label()
        Me.Labelresimyol = New System.Windows.Forms.Label()
        Me.LabelDOGRUDAN = New System.Windows.Forms.Label()
        Me.lblKMPno = New System.Windows.Forms.Label()
        Me.Labelggad = New System.Windows.Forms.Label()
        Me.lblBLGyazdir = New System.Windows.Forms.Label()
        Me.lblYUZDE = New System.Windows.Forms.Label()
        Me.lbltopkul = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabC1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PanPic2.SuspendLayout()
        CType(Me.Pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel1.Controls.Add(Me.lbltarih1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(704, 52)
        Me.Panel1.TabIndex = 1
        '
        'lbltarih1
        '
        Me.lbltarih1.BackColor = System.Drawing.Color.Transparent
        Me.lbltarih1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltarih1.ForeColor = System.Drawing.Color.White
        Me.lbltarih1.Location = New System.Drawing.Point(498, 28)
        Me.lbltarih1.Name = "lbltarih1"
        Me.lbltarih1.Size = New System.Drawing.Size(202, 17)
        Me.lbltarih1.TabIndex = 1
        Me.lbltarih1.Text = "1 Ocak 2017 Cumartesi"
        Me.lbltarih1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(520, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Kartlı Parapuan Sistemi"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtkartno
        '
        Me.txtkartno.Location = New System.Drawing.Point(202, 516)
        Me.txtkartno.Name = "txtkartno"
        Me.txtkartno.Size = New System.Drawing.Size(93, 20)
        Me.txtkartno.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton1, Me.ToolStripStatusLabel1, Me.tlmesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 502)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(704, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmbaslan})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(32, 20)
        Me.ToolStripSplitButton1.Text = "ToolStripSplitButton1"
        '
        'cmmbaslan
        '
        Me.cmmbaslan.Name = "cmmbaslan"
        Me.cmmbaslan.Size = New System.Drawing.Size(162, 22)
        Me.cmmbaslan.Text = "Başlangıca Dön"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(14, 17)
        Me.ToolStripStatusLabel1.Text = "|"
        '
        'tlmesaj
        '
        Me.tlmesaj.Name = "tlmesaj"
        Me.tlmesaj.Size = New System.Drawing.Size(80, 17)
        Me.tlmesaj.Text = "Nova Yazılım"
        '
        'TabC1
        '
        Me.TabC1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabC1.Controls.Add(Me.TabPage1)
        Me.TabC1.Controls.Add(Me.TabPage2)
        Me.TabC1.Controls.Add(Me.TabPage3)
        Me.TabC1.Controls.Add(Me.TabPage4)
        Me.TabC1.Controls.Add(Me.TabPage5)
        Me.TabC1.Location = New System.Drawing.Point(-1, 50)
        Me.TabC1.Name = "TabC1"
        Me.TabC1.SelectedIndex = 0
        Me.TabC1.Size = New System.Drawing.Size(708, 441)
        Me.TabC1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnmusteriara)
        Me.TabPage1.Controls.Add(Me.btnislemliste)
        Me.TabPage1.Controls.Add(Me.btnyeniokuma)
        Me.TabPage1.Controls.Add(Me.btnkapat)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(700, 415)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Menu"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnmusteriara
        '
        Me.btnmusteriara.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnmusteriara.Image = CType(resources.GetObject("btnmusteriara.Image"), System.Drawing.Image)
        Me.btnmusteriara.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnmusteriara.Location = New System.Drawing.Point(82, 228)
        Me.btnmusteriara.Name = "btnmusteriara"
        Me.btnmusteriara.Padding = New System.Windows.Forms.Padding(0, 14, 0, 14)
        Me.btnmusteriara.Size = New System.Drawing.Size(228, 129)
        Me.btnmusteriara.TabIndex = 9
        Me.btnmusteriara.Text = "Müşteri (Kullanıcı) Arama"
        Me.btnmusteriara.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnmusteriara.UseVisualStyleBackColor = True
        '
        'btnislemliste
        '
        Me.btnislemliste.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnislemliste.Image = CType(resources.GetObject("btnislemliste.Image"), System.Drawing.Image)
        Me.btnislemliste.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnislemliste.Location = New System.Drawing.Point(391, 54)
        Me.btnislemliste.Name = "btnislemliste"
        Me.btnislemliste.Padding = New System.Windows.Forms.Padding(0, 14, 0, 14)
        Me.btnislemliste.Size = New System.Drawing.Size(228, 129)
        Me.btnislemliste.TabIndex = 7
        Me.btnislemliste.Text = "İşlemlerim"
        Me.btnislemliste.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnislemliste.UseVisualStyleBackColor = True
        '
        'btnyeniokuma
        '
        Me.btnyeniokuma.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnyeniokuma.Image = CType(resources.GetObject("btnyeniokuma.Image"), System.Drawing.Image)
        Me.btnyeniokuma.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnyeniokuma.Location = New System.Drawing.Point(82, 54)
        Me.btnyeniokuma.Name = "btnyeniokuma"
        Me.btnyeniokuma.Padding = New System.Windows.Forms.Padding(0, 14, 0, 14)
        Me.btnyeniokuma.Size = New System.Drawing.Size(228, 129)
        Me.btnyeniokuma.TabIndex = 6
        Me.btnyeniokuma.Text = "Yeni Okuma"
        Me.btnyeniokuma.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnyeniokuma.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnkapat.Location = New System.Drawing.Point(391, 228)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(0, 14, 0, 14)
        Me.btnkapat.Size = New System.Drawing.Size(228, 129)
        Me.btnkapat.TabIndex = 8
        Me.btnkapat.Text = "Çıkış"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnyenipuan)
        Me.TabPage2.Controls.Add(Me.btnpukullan)
        Me.TabPage2.Controls.Add(Me.btn_k1_online)
        Me.TabPage2.Controls.Add(Me.btn_k1_geri)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.Labelfirmaad)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(700, 415)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Kart - PCH Bilgi"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnyenipuan
        '
        Me.btnyenipuan.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnyenipuan.Image = CType(resources.GetObject("btnyenipuan.Image"), System.Drawing.Image)
        Me.btnyenipuan.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyenipuan.Location = New System.Drawing.Point(387, 352)
        Me.btnyenipuan.Name = "btnyenipuan"
        Me.btnyenipuan.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnyenipuan.Size = New System.Drawing.Size(150, 47)
        Me.btnyenipuan.TabIndex = 13
        Me.btnyenipuan.Text = "Yeni Alışveriş"
        Me.btnyenipuan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyenipuan.UseVisualStyleBackColor = True
        '
        'btnpukullan
        '
        Me.btnpukullan.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnpukullan.Image = CType(resources.GetObject("btnpukullan.Image"), System.Drawing.Image)
        Me.btnpukullan.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnpukullan.Location = New System.Drawing.Point(220, 352)
        Me.btnpukullan.Name = "btnpukullan"
        Me.btnpukullan.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnpukullan.Size = New System.Drawing.Size(157, 47)
        Me.btnpukullan.TabIndex = 12
        Me.btnpukullan.Text = "Puan Kullanımı"
        Me.btnpukullan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnpukullan.UseVisualStyleBackColor = True
        '
        'btn_k1_online
        '
        Me.btn_k1_online.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_k1_online.Image = CType(resources.GetObject("btn_k1_online.Image"), System.Drawing.Image)
        Me.btn_k1_online.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_k1_online.Location = New System.Drawing.Point(547, 352)
        Me.btn_k1_online.Name = "btn_k1_online"
        Me.btn_k1_online.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btn_k1_online.Size = New System.Drawing.Size(147, 47)
        Me.btn_k1_online.TabIndex = 11
        Me.btn_k1_online.Text = "Online Satışlar"
        Me.btn_k1_online.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_k1_online.UseVisualStyleBackColor = True
        '
        'btn_k1_geri
        '
        Me.btn_k1_geri.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_k1_geri.Image = CType(resources.GetObject("btn_k1_geri.Image"), System.Drawing.Image)
        Me.btn_k1_geri.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_k1_geri.Location = New System.Drawing.Point(7, 353)
        Me.btn_k1_geri.Name = "btn_k1_geri"
        Me.btn_k1_geri.Padding = New System.Windows.Forms.Padding(15, 0, 20, 0)
        Me.btn_k1_geri.Size = New System.Drawing.Size(104, 47)
        Me.btn_k1_geri.TabIndex = 9
        Me.btn_k1_geri.Text = "Geri"
        Me.btn_k1_geri.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_k1_geri.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.labelpchpuan)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(481, 238)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(212, 98)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'labelpchpuan
        '
        Me.labelpchpuan.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.labelpchpuan.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.labelpchpuan.Location = New System.Drawing.Point(6, 43)
        Me.labelpchpuan.Name = "labelpchpuan"
        Me.labelpchpuan.Size = New System.Drawing.Size(202, 42)
        Me.labelpchpuan.TabIndex = 5
        Me.labelpchpuan.Text = "0,0"
        Me.labelpchpuan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(202, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Müşteri Puanı"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PanPic2)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(481, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(212, 222)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        '
        'PanPic2
        '
        Me.PanPic2.Controls.Add(Me.Label2)
        Me.PanPic2.Controls.Add(Me.Pic2)
        Me.PanPic2.Location = New System.Drawing.Point(22, 32)
        Me.PanPic2.Name = "PanPic2"
        Me.PanPic2.Size = New System.Drawing.Size(170, 167)
        Me.PanPic2.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 147)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Kayıtlı Resim Yok"
        '
        'Pic2
        '
        Me.Pic2.Image = CType(resources.GetObject("Pic2.Image"), System.Drawing.Image)
        Me.Pic2.ImageLocation = ""
        Me.Pic2.Location = New System.Drawing.Point(27, 8)
        Me.Pic2.Name = "Pic2"
        Me.Pic2.Size = New System.Drawing.Size(125, 132)
        Me.Pic2.TabIndex = 1
        Me.Pic2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(8, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(196, 198)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelASKART)
        Me.GroupBox2.Controls.Add(Me.Labelekstra)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Labelkrdurum)
        Me.GroupBox2.Controls.Add(Me.Labelkrtip)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Labelpcmeslek)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Labelpcgrup)
        Me.GroupBox2.Controls.Add(Me.Labelkrkartno)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Labelkrsonislem)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Labelpcgsm)
        Me.GroupBox2.Controls.Add(Me.Labelpctelefon)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Labelkrkullanici)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Labelplaka)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 38)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(463, 298)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'LabelASKART
        '
        Me.LabelASKART.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelASKART.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LabelASKART.ForeColor = System.Drawing.Color.Navy
        Me.LabelASKART.Location = New System.Drawing.Point(266, 192)
        Me.LabelASKART.Name = "LabelASKART"
        Me.LabelASKART.Size = New System.Drawing.Size(159, 22)
        Me.LabelASKART.TabIndex = 23
        Me.LabelASKART.Text = "0000 0000"
        Me.LabelASKART.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Labelekstra
        '
        Me.Labelekstra.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelekstra.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelekstra.ForeColor = System.Drawing.Color.Black
        Me.Labelekstra.Location = New System.Drawing.Point(101, 264)
        Me.Labelekstra.Name = "Labelekstra"
        Me.Labelekstra.Size = New System.Drawing.Size(159, 22)
        Me.Labelekstra.TabIndex = 22
        Me.Labelekstra.Text = "0"
        Me.Labelekstra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(10, 264)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 21)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Extra % :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelkrdurum
        '
        Me.Labelkrdurum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelkrdurum.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelkrdurum.ForeColor = System.Drawing.Color.Black
        Me.Labelkrdurum.Location = New System.Drawing.Point(266, 225)
        Me.Labelkrdurum.Name = "Labelkrdurum"
        Me.Labelkrdurum.Size = New System.Drawing.Size(159, 22)
        Me.Labelkrdurum.TabIndex = 20
        Me.Labelkrdurum.Text = "A"
        Me.Labelkrdurum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Labelkrtip
        '
        Me.Labelkrtip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelkrtip.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelkrtip.ForeColor = System.Drawing.Color.Black
        Me.Labelkrtip.Location = New System.Drawing.Point(101, 226)
        Me.Labelkrtip.Name = "Labelkrtip"
        Me.Labelkrtip.Size = New System.Drawing.Size(159, 22)
        Me.Labelkrtip.TabIndex = 18
        Me.Labelkrtip.Text = "A"
        Me.Labelkrtip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(10, 226)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 21)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Tip / Durum :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelpcmeslek
        '
        Me.Labelpcmeslek.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelpcmeslek.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelpcmeslek.ForeColor = System.Drawing.Color.Black
        Me.Labelpcmeslek.Location = New System.Drawing.Point(101, 124)
        Me.Labelpcmeslek.Name = "Labelpcmeslek"
        Me.Labelpcmeslek.Size = New System.Drawing.Size(159, 22)
        Me.Labelpcmeslek.TabIndex = 16
        Me.Labelpcmeslek.Text = "0"
        Me.Labelpcmeslek.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(10, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 21)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Meslek :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelpcgrup
        '
        Me.Labelpcgrup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelpcgrup.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelpcgrup.ForeColor = System.Drawing.Color.Black
        Me.Labelpcgrup.Location = New System.Drawing.Point(266, 22)
        Me.Labelpcgrup.Name = "Labelpcgrup"
        Me.Labelpcgrup.Size = New System.Drawing.Size(159, 22)
        Me.Labelpcgrup.TabIndex = 14
        Me.Labelpcgrup.Text = "Grup"
        Me.Labelpcgrup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Labelkrkartno
        '
        Me.Labelkrkartno.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelkrkartno.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelkrkartno.ForeColor = System.Drawing.Color.Navy
        Me.Labelkrkartno.Location = New System.Drawing.Point(101, 192)
        Me.Labelkrkartno.Name = "Labelkrkartno"
        Me.Labelkrkartno.Size = New System.Drawing.Size(159, 22)
        Me.Labelkrkartno.TabIndex = 13
        Me.Labelkrkartno.Text = "0000 0000"
        Me.Labelkrkartno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(10, 192)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 21)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Kart No :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelkrsonislem
        '
        Me.Labelkrsonislem.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelkrsonislem.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelkrsonislem.ForeColor = System.Drawing.Color.Black
        Me.Labelkrsonislem.Location = New System.Drawing.Point(101, 158)
        Me.Labelkrsonislem.Name = "Labelkrsonislem"
        Me.Labelkrsonislem.Size = New System.Drawing.Size(159, 22)
        Me.Labelkrsonislem.TabIndex = 11
        Me.Labelkrsonislem.Text = "01.01.2017"
        Me.Labelkrsonislem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(10, 158)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 21)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Son İşlem :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelpcgsm
        '
        Me.Labelpcgsm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelpcgsm.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelpcgsm.ForeColor = System.Drawing.Color.Black
        Me.Labelpcgsm.Location = New System.Drawing.Point(266, 90)
        Me.Labelpcgsm.Name = "Labelpcgsm"
        Me.Labelpcgsm.Size = New System.Drawing.Size(159, 22)
        Me.Labelpcgsm.TabIndex = 9
        Me.Labelpcgsm.Text = "0"
        Me.Labelpcgsm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Labelpctelefon
        '
        Me.Labelpctelefon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelpctelefon.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelpctelefon.ForeColor = System.Drawing.Color.Black
        Me.Labelpctelefon.Location = New System.Drawing.Point(101, 90)
        Me.Labelpctelefon.Name = "Labelpctelefon"
        Me.Labelpctelefon.Size = New System.Drawing.Size(159, 22)
        Me.Labelpctelefon.TabIndex = 8
        Me.Labelpctelefon.Text = "0"
        Me.Labelpctelefon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(10, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 21)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Tel./GSM :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelkrkullanici
        '
        Me.Labelkrkullanici.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelkrkullanici.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelkrkullanici.ForeColor = System.Drawing.Color.Black
        Me.Labelkrkullanici.Location = New System.Drawing.Point(101, 56)
        Me.Labelkrkullanici.Name = "Labelkrkullanici"
        Me.Labelkrkullanici.Size = New System.Drawing.Size(324, 22)
        Me.Labelkrkullanici.TabIndex = 6
        Me.Labelkrkullanici.Text = "Kullanıcı"
        Me.Labelkrkullanici.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(10, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 21)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Kullanıcı :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelplaka
        '
        Me.Labelplaka.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelplaka.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelplaka.ForeColor = System.Drawing.Color.Black
        Me.Labelplaka.Location = New System.Drawing.Point(101, 22)
        Me.Labelplaka.Name = "Labelplaka"
        Me.Labelplaka.Size = New System.Drawing.Size(159, 22)
        Me.Labelplaka.TabIndex = 4
        Me.Labelplaka.Text = "Plaka"
        Me.Labelplaka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(10, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 21)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Plaka / Grup :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelfirmaad
        '
        Me.Labelfirmaad.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Labelfirmaad.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelfirmaad.Location = New System.Drawing.Point(7, 9)
        Me.Labelfirmaad.Name = "Labelfirmaad"
        Me.Labelfirmaad.Size = New System.Drawing.Size(463, 29)
        Me.Labelfirmaad.TabIndex = 3
        Me.Labelfirmaad.Text = "Firma Adı"
        Me.Labelfirmaad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button3)
        Me.TabPage3.Controls.Add(Me.btnkaydet1)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(700, 415)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Vpro İşlem"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(8, 351)
        Me.Button3.Name = "Button3"
        Me.Button3.Padding = New System.Windows.Forms.Padding(15, 0, 20, 0)
        Me.Button3.Size = New System.Drawing.Size(104, 47)
        Me.Button3.TabIndex = 20
        Me.Button3.Text = "Geri"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = True
        '
        'btnkaydet1
        '
        Me.btnkaydet1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnkaydet1.Image = CType(resources.GetObject("btnkaydet1.Image"), System.Drawing.Image)
        Me.btnkaydet1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet1.Location = New System.Drawing.Point(118, 351)
        Me.btnkaydet1.Name = "btnkaydet1"
        Me.btnkaydet1.Padding = New System.Windows.Forms.Padding(15, 0, 20, 0)
        Me.btnkaydet1.Size = New System.Drawing.Size(178, 47)
        Me.btnkaydet1.TabIndex = 18
        Me.btnkaydet1.Text = "İşlemi Kaydet"
        Me.btnkaydet1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Labelyenipuan)
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.GroupBox6.Controls.Add(Me.Labelekpukart)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.Labelextrapuan)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Labelislempuan)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.lblstkkod)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Labelmiktar)
        Me.GroupBox6.Controls.Add(Me.Labelbfiyat)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Location = New System.Drawing.Point(425, 80)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(266, 245)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        '
        'Labelyenipuan
        '
        Me.Labelyenipuan.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Labelyenipuan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Labelyenipuan.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelyenipuan.ForeColor = System.Drawing.Color.White
        Me.Labelyenipuan.Location = New System.Drawing.Point(98, 208)
        Me.Labelyenipuan.Name = "Labelyenipuan"
        Me.Labelyenipuan.Size = New System.Drawing.Size(128, 23)
        Me.Labelyenipuan.TabIndex = 39
        Me.Labelyenipuan.Text = "0,00"
        Me.Labelyenipuan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(13, 210)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 19)
        Me.Label30.TabIndex = 38
        Me.Label30.Text = "Yeni Puan :"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelekpukart
        '
        Me.Labelekpukart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Labelekpukart.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelekpukart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Labelekpukart.Location = New System.Drawing.Point(98, 176)
        Me.Labelekpukart.Name = "Labelekpukart"
        Me.Labelekpukart.Size = New System.Drawing.Size(128, 23)
        Me.Labelekpukart.TabIndex = 37
        Me.Labelekpukart.Text = "0,00"
        Me.Labelekpukart.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(13, 178)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(80, 19)
        Me.Label28.TabIndex = 36
        Me.Label28.Text = "Kart Extra :"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelextrapuan
        '
        Me.Labelextrapuan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Labelextrapuan.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelextrapuan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Labelextrapuan.Location = New System.Drawing.Point(98, 144)
        Me.Labelextrapuan.Name = "Labelextrapuan"
        Me.Labelextrapuan.Size = New System.Drawing.Size(128, 23)
        Me.Labelextrapuan.TabIndex = 35
        Me.Labelextrapuan.Text = "0,00"
        Me.Labelextrapuan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(13, 146)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(80, 19)
        Me.Label26.TabIndex = 34
        Me.Label26.Text = "Ürün Extra :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelislempuan
        '
        Me.Labelislempuan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Labelislempuan.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelislempuan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Labelislempuan.Location = New System.Drawing.Point(98, 112)
        Me.Labelislempuan.Name = "Labelislempuan"
        Me.Labelislempuan.Size = New System.Drawing.Size(128, 23)
        Me.Labelislempuan.TabIndex = 33
        Me.Labelislempuan.Text = "0,00"
        Me.Labelislempuan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(13, 114)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(80, 19)
        Me.Label24.TabIndex = 32
        Me.Label24.Text = "İşlem Puanı :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblstkkod
        '
        Me.lblstkkod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblstkkod.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblstkkod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblstkkod.Location = New System.Drawing.Point(98, 16)
        Me.lblstkkod.Name = "lblstkkod"
        Me.lblstkkod.Size = New System.Drawing.Size(128, 23)
        Me.lblstkkod.TabIndex = 31
        Me.lblstkkod.Text = "0"
        Me.lblstkkod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(13, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 19)
        Me.Label20.TabIndex = 30
        Me.Label20.Text = "Ürün Kodu :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelmiktar
        '
        Me.Labelmiktar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Labelmiktar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelmiktar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Labelmiktar.Location = New System.Drawing.Point(98, 48)
        Me.Labelmiktar.Name = "Labelmiktar"
        Me.Labelmiktar.Size = New System.Drawing.Size(128, 23)
        Me.Labelmiktar.TabIndex = 27
        Me.Labelmiktar.Text = "0,00"
        Me.Labelmiktar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelbfiyat
        '
        Me.Labelbfiyat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Labelbfiyat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelbfiyat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Labelbfiyat.Location = New System.Drawing.Point(98, 80)
        Me.Labelbfiyat.Name = "Labelbfiyat"
        Me.Labelbfiyat.Size = New System.Drawing.Size(128, 23)
        Me.Labelbfiyat.TabIndex = 29
        Me.Labelbfiyat.Text = "0,00"
        Me.Labelbfiyat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(13, 82)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 19)
        Me.Label22.TabIndex = 28
        Me.Label22.Text = "B.Fiyat :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(13, 50)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 19)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "Miktar :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txttutar)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.txtykasano)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Combostok)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Comboodeme)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 80)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(402, 245)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'txttutar
        '
        Me.txttutar.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttutar.ForeColor = System.Drawing.Color.Navy
        Me.txttutar.Location = New System.Drawing.Point(107, 150)
        Me.txttutar.MaxLength = 14
        Me.txttutar.Name = "txttutar"
        Me.txttutar.Size = New System.Drawing.Size(153, 30)
        Me.txttutar.TabIndex = 20
        Me.txttutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(16, 153)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 20)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "Tutar :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtykasano
        '
        Me.txtykasano.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtykasano.Location = New System.Drawing.Point(107, 106)
        Me.txtykasano.MaxLength = 20
        Me.txtykasano.Name = "txtykasano"
        Me.txtykasano.Size = New System.Drawing.Size(153, 27)
        Me.txtykasano.TabIndex = 19
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(18, 109)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 20)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Y.Kasa No :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(18, 65)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 20)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Ürün Adı :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Combostok
        '
        Me.Combostok.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combostok.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Combostok.FormattingEnabled = True
        Me.Combostok.Location = New System.Drawing.Point(107, 61)
        Me.Combostok.Name = "Combostok"
        Me.Combostok.Size = New System.Drawing.Size(274, 27)
        Me.Combostok.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(18, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 20)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Ödeme Türü :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Comboodeme
        '
        Me.Comboodeme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comboodeme.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Comboodeme.FormattingEnabled = True
        Me.Comboodeme.Location = New System.Drawing.Point(107, 19)
        Me.Comboodeme.Name = "Comboodeme"
        Me.Comboodeme.Size = New System.Drawing.Size(274, 27)
        Me.Comboodeme.TabIndex = 13
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Labelbelgeno)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.lb_kamppuan)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Labeltarih)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.lb_kampad)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(683, 72)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'Labelbelgeno
        '
        Me.Labelbelgeno.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelbelgeno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelbelgeno.ForeColor = System.Drawing.Color.Black
        Me.Labelbelgeno.Location = New System.Drawing.Point(490, 43)
        Me.Labelbelgeno.Name = "Labelbelgeno"
        Me.Labelbelgeno.Size = New System.Drawing.Size(176, 19)
        Me.Labelbelgeno.TabIndex = 12
        Me.Labelbelgeno.Text = "0000"
        Me.Labelbelgeno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(388, 42)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(101, 18)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Belge No :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_kamppuan
        '
        Me.lb_kamppuan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_kamppuan.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lb_kamppuan.ForeColor = System.Drawing.Color.Black
        Me.lb_kamppuan.Location = New System.Drawing.Point(490, 16)
        Me.lb_kamppuan.Name = "lb_kamppuan"
        Me.lb_kamppuan.Size = New System.Drawing.Size(176, 19)
        Me.lb_kamppuan.TabIndex = 10
        Me.lb_kamppuan.Text = "A1"
        Me.lb_kamppuan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(388, 15)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(101, 18)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Puanlama Sist.:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labeltarih
        '
        Me.Labeltarih.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labeltarih.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labeltarih.ForeColor = System.Drawing.Color.Black
        Me.Labeltarih.Location = New System.Drawing.Point(107, 43)
        Me.Labeltarih.Name = "Labeltarih"
        Me.Labeltarih.Size = New System.Drawing.Size(176, 19)
        Me.Labeltarih.TabIndex = 8
        Me.Labeltarih.Text = "01.01.2017 23:15"
        Me.Labeltarih.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(5, 42)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(101, 18)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "İşlem Tarihi :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_kampad
        '
        Me.lb_kampad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_kampad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lb_kampad.ForeColor = System.Drawing.Color.Black
        Me.lb_kampad.Location = New System.Drawing.Point(107, 16)
        Me.lb_kampad.Name = "lb_kampad"
        Me.lb_kampad.Size = New System.Drawing.Size(176, 19)
        Me.lb_kampad.TabIndex = 6
        Me.lb_kampad.Text = "Geçerli Kampanya"
        Me.lb_kampad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(5, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 18)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Geçerli Kampanya :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btngeri4)
        Me.TabPage4.Controls.Add(Me.lv1)
        Me.TabPage4.Controls.Add(Me.btnyazdir3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(700, 415)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "İşlemler Listesi"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btngeri4
        '
        Me.btngeri4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btngeri4.Image = CType(resources.GetObject("btngeri4.Image"), System.Drawing.Image)
        Me.btngeri4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btngeri4.Location = New System.Drawing.Point(6, 351)
        Me.btngeri4.Name = "btngeri4"
        Me.btngeri4.Padding = New System.Windows.Forms.Padding(15, 0, 20, 0)
        Me.btngeri4.Size = New System.Drawing.Size(104, 47)
        Me.btngeri4.TabIndex = 32
        Me.btngeri4.Text = "Geri"
        Me.btngeri4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btngeri4.UseVisualStyleBackColor = True
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkartnox, Me.xkullanicix, Me.xtarihx, Me.xbelgenox, Me.xkullanx, Me.xkazanx, Me.xislemturx, Me.xtutarx})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 4)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(684, 343)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 31
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xkartnox
        '
        Me.xkartnox.Text = "Kart No"
        Me.xkartnox.Width = 100
        '
        'xkullanicix
        '
        Me.xkullanicix.Text = "Kullanıcı"
        Me.xkullanicix.Width = 180
        '
        'xtarihx
        '
        Me.xtarihx.Text = "Tarih"
        Me.xtarihx.Width = 110
        '
        'xbelgenox
        '
        Me.xbelgenox.Text = "Belge No"
        Me.xbelgenox.Width = 80
        '
        'xkullanx
        '
        Me.xkullanx.Text = "Kullanılan"
        Me.xkullanx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xkullanx.Width = 66
        '
        'xkazanx
        '
        Me.xkazanx.Text = "Kazanılan"
        Me.xkazanx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xkazanx.Width = 66
        '
        'xislemturx
        '
        Me.xislemturx.Text = "İşlem Türü"
        Me.xislemturx.Width = 0
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 70
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "ui-toolbar.png")
        '
        'btnyazdir3
        '
        Me.btnyazdir3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnyazdir3.Image = CType(resources.GetObject("btnyazdir3.Image"), System.Drawing.Image)
        Me.btnyazdir3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyazdir3.Location = New System.Drawing.Point(116, 351)
        Me.btnyazdir3.Name = "btnyazdir3"
        Me.btnyazdir3.Padding = New System.Windows.Forms.Padding(10, 0, 20, 0)
        Me.btnyazdir3.Size = New System.Drawing.Size(197, 47)
        Me.btnyazdir3.TabIndex = 20
        Me.btnyazdir3.Text = "Seçili Fişi Tekrar Yazdır"
        Me.btnyazdir3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyazdir3.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.btncikart)
        Me.TabPage5.Controls.Add(Me.btnekle)
        Me.TabPage5.Controls.Add(Me.btnkaydet_5)
        Me.TabPage5.Controls.Add(Me.GroupBox9)
        Me.TabPage5.Controls.Add(Me.GroupBox8)
        Me.TabPage5.Controls.Add(Me.Button1)
        Me.TabPage5.Controls.Add(Me.lvk2)
        Me.TabPage5.Controls.Add(Me.lvk1)
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.TabPage5.Location = New System.Drawing.Point(4, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(700, 415)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Puan Kullan"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'btncikart
        '
        Me.btncikart.Image = CType(resources.GetObject("btncikart.Image"), System.Drawing.Image)
        Me.btncikart.Location = New System.Drawing.Point(336, 289)
        Me.btncikart.Name = "btncikart"
        Me.btncikart.Size = New System.Drawing.Size(28, 52)
        Me.btncikart.TabIndex = 40
        Me.btncikart.UseVisualStyleBackColor = True
        '
        'btnekle
        '
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.Location = New System.Drawing.Point(336, 81)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(28, 206)
        Me.btnekle.TabIndex = 39
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'btnkaydet_5
        '
        Me.btnkaydet_5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnkaydet_5.Image = CType(resources.GetObject("btnkaydet_5.Image"), System.Drawing.Image)
        Me.btnkaydet_5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet_5.Location = New System.Drawing.Point(116, 351)
        Me.btnkaydet_5.Name = "btnkaydet_5"
        Me.btnkaydet_5.Padding = New System.Windows.Forms.Padding(40, 0, 50, 0)
        Me.btnkaydet_5.Size = New System.Drawing.Size(223, 47)
        Me.btnkaydet_5.TabIndex = 38
        Me.btnkaydet_5.Text = "İşlemi Kaydet"
        Me.btnkaydet_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet_5.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Labelkalanpuan)
        Me.GroupBox9.Controls.Add(Me.Label27)
        Me.GroupBox9.Location = New System.Drawing.Point(534, 345)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(157, 54)
        Me.GroupBox9.TabIndex = 37
        Me.GroupBox9.TabStop = False
        '
        'Labelkalanpuan
        '
        Me.Labelkalanpuan.BackColor = System.Drawing.Color.Transparent
        Me.Labelkalanpuan.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelkalanpuan.ForeColor = System.Drawing.Color.Red
        Me.Labelkalanpuan.Location = New System.Drawing.Point(5, 30)
        Me.Labelkalanpuan.Name = "Labelkalanpuan"
        Me.Labelkalanpuan.Size = New System.Drawing.Size(145, 18)
        Me.Labelkalanpuan.TabIndex = 2
        Me.Labelkalanpuan.Text = "0,00"
        Me.Labelkalanpuan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label27.Location = New System.Drawing.Point(5, 10)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(145, 19)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Kalan Puan"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Labelpubak)
        Me.GroupBox8.Controls.Add(Me.Label23)
        Me.GroupBox8.Location = New System.Drawing.Point(363, 345)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(157, 54)
        Me.GroupBox8.TabIndex = 36
        Me.GroupBox8.TabStop = False
        '
        'Labelpubak
        '
        Me.Labelpubak.BackColor = System.Drawing.Color.Transparent
        Me.Labelpubak.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelpubak.Location = New System.Drawing.Point(5, 31)
        Me.Labelpubak.Name = "Labelpubak"
        Me.Labelpubak.Size = New System.Drawing.Size(145, 18)
        Me.Labelpubak.TabIndex = 1
        Me.Labelpubak.Text = "0,00"
        Me.Labelpubak.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label23.Location = New System.Drawing.Point(5, 10)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(145, 19)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Puan Bakiyesi"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(8, 351)
        Me.Button1.Name = "Button1"
        Me.Button1.Padding = New System.Windows.Forms.Padding(15, 0, 20, 0)
        Me.Button1.Size = New System.Drawing.Size(104, 47)
        Me.Button1.TabIndex = 35
        Me.Button1.Text = "Geri"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lvk2
        '
        Me.lvk2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.cc_stkkodx, Me.xx_pouanxx, Me.xkulmiktarx, Me.xbirimfiyatxx})
        Me.lvk2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvk2.FullRowSelect = True
        Me.lvk2.GridLines = True
        Me.lvk2.HideSelection = False
        Me.lvk2.Location = New System.Drawing.Point(367, 82)
        Me.lvk2.MultiSelect = False
        Me.lvk2.Name = "lvk2"
        Me.lvk2.Size = New System.Drawing.Size(325, 258)
        Me.lvk2.SmallImageList = Me.img32
        Me.lvk2.TabIndex = 33
        Me.lvk2.UseCompatibleStateImageBehavior = False
        Me.lvk2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Tercih Edilen Ürünler"
        Me.ColumnHeader1.Width = 218
        '
        'cc_stkkodx
        '
        Me.cc_stkkodx.Text = "Kısa Kod"
        Me.cc_stkkodx.Width = 0
        '
        'xx_pouanxx
        '
        Me.xx_pouanxx.Text = "Puanı"
        Me.xx_pouanxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xx_pouanxx.Width = 80
        '
        'xkulmiktarx
        '
        Me.xkulmiktarx.Text = "Miktar"
        Me.xkulmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xkulmiktarx.Width = 0
        '
        'xbirimfiyatxx
        '
        Me.xbirimfiyatxx.Text = "B.Fiyat"
        Me.xbirimfiyatxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbirimfiyatxx.Width = 0
        '
        'img32
        '
        Me.img32.ImageStream = CType(resources.GetObject("img32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img32.TransparentColor = System.Drawing.Color.Transparent
        Me.img32.Images.SetKeyName(0, "zone.png")
        Me.img32.Images.SetKeyName(1, "bookmark.png")
        '
        'lvk1
        '
        Me.lvk1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xadx, Me.xkodx, Me.xpuanx, Me.xbfiyatxx})
        Me.lvk1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvk1.FullRowSelect = True
        Me.lvk1.GridLines = True
        Me.lvk1.HideSelection = False
        Me.lvk1.Location = New System.Drawing.Point(9, 82)
        Me.lvk1.MultiSelect = False
        Me.lvk1.Name = "lvk1"
        Me.lvk1.Size = New System.Drawing.Size(325, 258)
        Me.lvk1.SmallImageList = Me.img32
        Me.lvk1.TabIndex = 32
        Me.lvk1.UseCompatibleStateImageBehavior = False
        Me.lvk1.View = System.Windows.Forms.View.Details
        '
        'xadx
        '
        Me.xadx.Text = "Ürün Listesi"
        Me.xadx.Width = 218
        '
        'xkodx
        '
        Me.xkodx.Text = "Kısa Kod"
        Me.xkodx.Width = 0
        '
        'xpuanx
        '
        Me.xpuanx.Text = "Puanı"
        Me.xpuanx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xpuanx.Width = 80
        '
        'xbfiyatxx
        '
        Me.xbfiyatxx.Text = "B.Fiyat"
        Me.xbfiyatxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbfiyatxx.Width = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Labelbelgeno2)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.lb_kamppuan2)
        Me.GroupBox7.Controls.Add(Me.Label29)
        Me.GroupBox7.Controls.Add(Me.Labeltarih2)
        Me.GroupBox7.Controls.Add(Me.Label32)
        Me.GroupBox7.Controls.Add(Me.lb_kampad2)
        Me.GroupBox7.Controls.Add(Me.Label34)
        Me.GroupBox7.Location = New System.Drawing.Point(9, 4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(683, 72)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        '
        'Labelbelgeno2
        '
        Me.Labelbelgeno2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelbelgeno2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelbelgeno2.ForeColor = System.Drawing.Color.Black
        Me.Labelbelgeno2.Location = New System.Drawing.Point(490, 43)
        Me.Labelbelgeno2.Name = "Labelbelgeno2"
        Me.Labelbelgeno2.Size = New System.Drawing.Size(176, 19)
        Me.Labelbelgeno2.TabIndex = 12
        Me.Labelbelgeno2.Text = "0000"
        Me.Labelbelgeno2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(388, 42)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(101, 18)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "Belge No :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_kamppuan2
        '
        Me.lb_kamppuan2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_kamppuan2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lb_kamppuan2.ForeColor = System.Drawing.Color.Black
        Me.lb_kamppuan2.Location = New System.Drawing.Point(490, 16)
        Me.lb_kamppuan2.Name = "lb_kamppuan2"
        Me.lb_kamppuan2.Size = New System.Drawing.Size(176, 19)
        Me.lb_kamppuan2.TabIndex = 10
        Me.lb_kamppuan2.Text = "A1"
        Me.lb_kamppuan2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(388, 15)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(101, 18)
        Me.Label29.TabIndex = 9
        Me.Label29.Text = "Puanlama Sist.:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labeltarih2
        '
        Me.Labeltarih2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labeltarih2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labeltarih2.ForeColor = System.Drawing.Color.Black
        Me.Labeltarih2.Location = New System.Drawing.Point(107, 43)
        Me.Labeltarih2.Name = "Labeltarih2"
        Me.Labeltarih2.Size = New System.Drawing.Size(176, 19)
        Me.Labeltarih2.TabIndex = 8
        Me.Labeltarih2.Text = "01.01.2017 23:15"
        Me.Labeltarih2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(5, 42)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(101, 18)
        Me.Label32.TabIndex = 7
        Me.Label32.Text = "İşlem Tarihi :"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_kampad2
        '
        Me.lb_kampad2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb_kampad2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lb_kampad2.ForeColor = System.Drawing.Color.Black
        Me.lb_kampad2.Location = New System.Drawing.Point(107, 16)
        Me.lb_kampad2.Name = "lb_kampad2"
        Me.lb_kampad2.Size = New System.Drawing.Size(176, 19)
        Me.lb_kampad2.TabIndex = 6
        Me.lb_kampad2.Text = "Geçerli Kampanya"
        Me.lb_kampad2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(5, 15)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(101, 18)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "Geçerli Kampanya :"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblKARTsub
        '
        Me.lblKARTsub.AutoSize = True
        Me.lblKARTsub.Location = New System.Drawing.Point(344, 508)
        Me.lblKARTsub.Name = "lblKARTsub"
        Me.lblKARTsub.Size = New System.Drawing.Size(13, 13)
        Me.lblKARTsub.TabIndex = 5
        Me.lblKARTsub.Text = "0"
        Me.lblKARTsub.Visible = False
        '
        'lblPCHKOD
        '
        Me.lblPCHKOD.AutoSize = True
        Me.lblPCHKOD.Location = New System.Drawing.Point(376, 508)
        Me.lblPCHKOD.Name = "lblPCHKOD"
        Me.lblPCHKOD.Size = New System.Drawing.Size(13, 13)
        Me.lblPCHKOD.TabIndex = 6
        Me.lblPCHKOD.Text = "0"
        Me.lblPCHKOD.Visible = False
        '
        'Labelresimyol
        '
        Me.Labelresimyol.AutoSize = True
        Me.Labelresimyol.Location = New System.Drawing.Point(408, 508)
        Me.Labelresimyol.Name = "Labelresimyol"
        Me.Labelresimyol.Size = New System.Drawing.Size(22, 13)
        Me.Labelresimyol.TabIndex = 7
        Me.Labelresimyol.Text = "C:\"
        Me.Labelresimyol.Visible = False
        '
        'LabelDOGRUDAN
        '
        Me.LabelDOGRUDAN.AutoSize = True
        Me.LabelDOGRUDAN.Location = New System.Drawing.Point(481, 508)
        Me.LabelDOGRUDAN.Name = "LabelDOGRUDAN"
        Me.LabelDOGRUDAN.Size = New System.Drawing.Size(13, 13)
        Me.LabelDOGRUDAN.TabIndex = 15
        Me.LabelDOGRUDAN.Text = "0"
        Me.LabelDOGRUDAN.Visible = False
        '
        'lblKMPno
        '
        Me.lblKMPno.AutoSize = True
        Me.lblKMPno.Location = New System.Drawing.Point(449, 508)
        Me.lblKMPno.Name = "lblKMPno"
        Me.lblKMPno.Size = New System.Drawing.Size(13, 13)
        Me.lblKMPno.TabIndex = 16
        Me.lblKMPno.Text = "0"
        Me.lblKMPno.Visible = False
        '
        'Labelggad
        '
        Me.Labelggad.AutoSize = True
        Me.Labelggad.Location = New System.Drawing.Point(513, 508)
        Me.Labelggad.Name = "Labelggad"
        Me.Labelggad.Size = New System.Drawing.Size(13, 13)
        Me.Labelggad.TabIndex = 17
        Me.Labelggad.Text = "0"
        Me.Labelggad.Visible = False
        '
        'lblBLGyazdir
        '
        Me.lblBLGyazdir.AutoSize = True
        Me.lblBLGyazdir.Location = New System.Drawing.Point(545, 508)
        Me.lblBLGyazdir.Name = "lblBLGyazdir"
        Me.lblBLGyazdir.Size = New System.Drawing.Size(13, 13)
        Me.lblBLGyazdir.TabIndex = 18
        Me.lblBLGyazdir.Text = "0"
        Me.lblBLGyazdir.Visible = False
        '
        'lblYUZDE
        '
        Me.lblYUZDE.AutoSize = True
        Me.lblYUZDE.Location = New System.Drawing.Point(577, 508)
        Me.lblYUZDE.Name = "lblYUZDE"
        Me.lblYUZDE.Size = New System.Drawing.Size(13, 13)
        Me.lblYUZDE.TabIndex = 19
        Me.lblYUZDE.Text = "0"
        Me.lblYUZDE.Visible = False
        '
        'lbltopkul
        '
        Me.lbltopkul.AutoSize = True
        Me.lbltopkul.Location = New System.Drawing.Point(614, 509)
        Me.lbltopkul.Name = "lbltopkul"
        Me.lbltopkul.Size = New System.Drawing.Size(13, 13)
        Me.lbltopkul.TabIndex = 20
        Me.lbltopkul.Text = "0"
        Me.lbltopkul.Visible = False
        '
        'frm_vproislem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 524)
        Me.Controls.Add(Me.txtkartno)
        Me.Controls.Add(Me.lbltopkul)
        Me.Controls.Add(Me.lblYUZDE)
        Me.Controls.Add(Me.lblBLGyazdir)
        Me.Controls.Add(Me.Labelggad)
        Me.Controls.Add(Me.lblKMPno)
        Me.Controls.Add(Me.LabelDOGRUDAN)
        Me.Controls.Add(Me.Labelresimyol)
        Me.Controls.Add(Me.lblPCHKOD)
        Me.Controls.Add(Me.lblKARTsub)
        Me.Controls.Add(Me.TabC1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_vproislem"
        Me.Text = "VPRO İşlem"
        Me.Panel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabC1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.PanPic2.ResumeLayout(False)
        Me.PanPic2.PerformLayout()
        CType(Me.Pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
