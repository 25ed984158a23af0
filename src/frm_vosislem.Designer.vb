Partial Class frm_vosislem
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_vosislem))
        Me.TabC1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnislemliste = New System.Windows.Forms.Button()
        Me.btnyeniokuma = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.btnkartnogir = New System.Windows.Forms.Button()
        Me.btnmusteriara = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbfirma = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btn_k1_online = New System.Windows.Forms.Button()
        Me.btn_k1_manuel = New System.Windows.Forms.Button()
        Me.btn_k1_geri = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.labelkullanilabilir = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Labeltermtip = New System.Windows.Forms.Label()
        Me.Labelkatalog = New System.Windows.Forms.Label()
        Me.Labelserverad = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Labeltermadi = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PanPic2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Pic2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Labelchkod = New System.Windows.Forms.Label()
        Me.Labelkrkartno = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Labelsonislem = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Labelgsm = New System.Windows.Forms.Label()
        Me.Labeltelefon = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Labelkullanici = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Labelplaka = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Labelfirmaad = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btnkaydet1 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.lblstkkod = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Labelmiktar = New System.Windows.Forms.Label()
        Me.Labelbfiyat = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txttutar = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtarackm = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Combostok = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Combopersonel = New System.Windows.Forms.ComboBox()
        Me.Comboplaka = New System.Windows.Forms.ComboBox()
        Me.txtteslimalan = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Labelbelgeno = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbltarih = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.C1PrintPreviewControl1 = New C1.Win.C1Preview.C1PrintPreviewControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xkartnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xplakaxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkullanicix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfisnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xurunx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnyazdir3 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtkartno = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tlmesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.cmmbaslan = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblKARTsub = New System.Windows.Forms.Label()
        Me.Labelonchkod = New System.Windows.Forms.Label()
        Me.Labelonkartno = New System.Windows.Forms.Label()
        Me.Labelsecur = New System.Windows.Forms.Label()
        Me.Labeltrmno = New System.Windows.Forms.Label()
        Me.Labelresimyol = New System.Windows.Forms.Label()
        Me.Labelkrtteksefer = New System.Windows.Forms.Label()
        Me.Labelchvfisvade = New System.Windows.Forms.Label()
        Me.Labelvfislimit = New System.Windows.Forms.Label()
        Me.Labelchbakiye = New System.Windows.Forms.Label()
        Me.Labsms = New System.Windows.Forms.Label()
        Me.lblstgrpint = New System.Windows.Forms.Label()
        Me.lblstguncelal = New System.Windows.Forms.Label()
        Me.lblstguncelsat = New System.Windows.Forms.Label()
        Me.c1r = New C1.Win.C1Report.C1Report()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbltarih1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabC1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PanPic2.SuspendLayout()
        CType(Me.Pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.C1PrintPreviewControl1.PreviewPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1PrintPreviewControl1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.c1r, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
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
        Me.TabC1.Size = New System.Drawing.Size(708, 413)
        Me.TabC1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnislemliste)
        Me.TabPage1.Controls.Add(Me.btnyeniokuma)
        Me.TabPage1.Controls.Add(Me.btnkapat)
        Me.TabPage1.Controls.Add(Me.btnkartnogir)
        Me.TabPage1.Controls.Add(Me.btnmusteriara)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(700, 387)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnislemliste
        '
        Me.btnislemliste.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnislemliste.Image = CType(resources.GetObject("btnislemliste.Image"), System.Drawing.Image)
        Me.btnislemliste.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnislemliste.Location = New System.Drawing.Point(247, 94)
        Me.btnislemliste.Name = "btnislemliste"
        Me.btnislemliste.Padding = New System.Windows.Forms.Padding(0, 14, 0, 14)
        Me.btnislemliste.Size = New System.Drawing.Size(207, 107)
        Me.btnislemliste.TabIndex = 2
        Me.btnislemliste.Text = "İşlemlerim"
        Me.btnislemliste.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnislemliste.UseVisualStyleBackColor = True
        '
        'btnyeniokuma
        '
        Me.btnyeniokuma.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnyeniokuma.Image = CType(resources.GetObject("btnyeniokuma.Image"), System.Drawing.Image)
        Me.btnyeniokuma.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnyeniokuma.Location = New System.Drawing.Point(9, 94)
        Me.btnyeniokuma.Name = "btnyeniokuma"
        Me.btnyeniokuma.Padding = New System.Windows.Forms.Padding(0, 14, 0, 14)
        Me.btnyeniokuma.Size = New System.Drawing.Size(207, 107)
        Me.btnyeniokuma.TabIndex = 1
        Me.btnyeniokuma.Text = "Yeni Okuma"
        Me.btnyeniokuma.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnyeniokuma.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnkapat.Location = New System.Drawing.Point(485, 225)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(0, 14, 0, 14)
        Me.btnkapat.Size = New System.Drawing.Size(207, 107)
        Me.btnkapat.TabIndex = 5
        Me.btnkapat.Text = "Çıkış"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'btnkartnogir
        '
        Me.btnkartnogir.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnkartnogir.Image = CType(resources.GetObject("btnkartnogir.Image"), System.Drawing.Image)
        Me.btnkartnogir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnkartnogir.Location = New System.Drawing.Point(247, 225)
        Me.btnkartnogir.Name = "btnkartnogir"
        Me.btnkartnogir.Padding = New System.Windows.Forms.Padding(0, 14, 0, 14)
        Me.btnkartnogir.Size = New System.Drawing.Size(207, 107)
        Me.btnkartnogir.TabIndex = 4
        Me.btnkartnogir.Text = "Kart Numarası Girişi"
        Me.btnkartnogir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnkartnogir.UseVisualStyleBackColor = True
        '
        'btnmusteriara
        '
        Me.btnmusteriara.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnmusteriara.Image = CType(resources.GetObject("btnmusteriara.Image"), System.Drawing.Image)
        Me.btnmusteriara.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnmusteriara.Location = New System.Drawing.Point(9, 225)
        Me.btnmusteriara.Name = "btnmusteriara"
        Me.btnmusteriara.Padding = New System.Windows.Forms.Padding(0, 14, 0, 14)
        Me.btnmusteriara.Size = New System.Drawing.Size(207, 107)
        Me.btnmusteriara.TabIndex = 3
        Me.btnmusteriara.Text = "Müşteri (Kullanıcı) Arama"
        Me.btnmusteriara.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnmusteriara.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmbfirma)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(9, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(684, 63)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(6, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 24)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Firma Seçimi :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbfirma
        '
        Me.cmbfirma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbfirma.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbfirma.FormattingEnabled = True
        Me.cmbfirma.Location = New System.Drawing.Point(94, 21)
        Me.cmbfirma.Name = "cmbfirma"
        Me.cmbfirma.Size = New System.Drawing.Size(351, 27)
        Me.cmbfirma.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btn_k1_online)
        Me.TabPage2.Controls.Add(Me.btn_k1_manuel)
        Me.TabPage2.Controls.Add(Me.btn_k1_geri)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.Labelfirmaad)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(700, 387)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btn_k1_online
        '
        Me.btn_k1_online.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_k1_online.Image = CType(resources.GetObject("btn_k1_online.Image"), System.Drawing.Image)
        Me.btn_k1_online.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_k1_online.Location = New System.Drawing.Point(481, 327)
        Me.btn_k1_online.Name = "btn_k1_online"
        Me.btn_k1_online.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btn_k1_online.Size = New System.Drawing.Size(214, 45)
        Me.btn_k1_online.TabIndex = 8
        Me.btn_k1_online.Text = "Online Veresiye Fişi"
        Me.btn_k1_online.UseVisualStyleBackColor = True
        '
        'btn_k1_manuel
        '
        Me.btn_k1_manuel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_k1_manuel.Image = CType(resources.GetObject("btn_k1_manuel.Image"), System.Drawing.Image)
        Me.btn_k1_manuel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_k1_manuel.Location = New System.Drawing.Point(151, 327)
        Me.btn_k1_manuel.Name = "btn_k1_manuel"
        Me.btn_k1_manuel.Padding = New System.Windows.Forms.Padding(70, 0, 80, 0)
        Me.btn_k1_manuel.Size = New System.Drawing.Size(321, 45)
        Me.btn_k1_manuel.TabIndex = 7
        Me.btn_k1_manuel.Text = "Manuel Veresiye Fişi"
        Me.btn_k1_manuel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_k1_manuel.UseVisualStyleBackColor = True
        '
        'btn_k1_geri
        '
        Me.btn_k1_geri.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_k1_geri.Image = CType(resources.GetObject("btn_k1_geri.Image"), System.Drawing.Image)
        Me.btn_k1_geri.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_k1_geri.Location = New System.Drawing.Point(8, 328)
        Me.btn_k1_geri.Name = "btn_k1_geri"
        Me.btn_k1_geri.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.btn_k1_geri.Size = New System.Drawing.Size(137, 45)
        Me.btn_k1_geri.TabIndex = 6
        Me.btn_k1_geri.Text = "Geri"
        Me.btn_k1_geri.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.labelkullanilabilir)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Location = New System.Drawing.Point(482, 231)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(212, 90)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        '
        'labelkullanilabilir
        '
        Me.labelkullanilabilir.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.labelkullanilabilir.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.labelkullanilabilir.ForeColor = System.Drawing.Color.Black
        Me.labelkullanilabilir.Location = New System.Drawing.Point(9, 52)
        Me.labelkullanilabilir.Name = "labelkullanilabilir"
        Me.labelkullanilabilir.Size = New System.Drawing.Size(194, 20)
        Me.labelkullanilabilir.TabIndex = 6
        Me.labelkullanilabilir.Text = "0,00"
        Me.labelkullanilabilir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(9, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(194, 20)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Kullanılabilir Limit"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Labeltermtip)
        Me.GroupBox4.Controls.Add(Me.Labelkatalog)
        Me.GroupBox4.Controls.Add(Me.Labelserverad)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Labeltermadi)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 231)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(463, 90)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        '
        'Labeltermtip
        '
        Me.Labeltermtip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labeltermtip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labeltermtip.ForeColor = System.Drawing.Color.Black
        Me.Labeltermtip.Location = New System.Drawing.Point(266, 22)
        Me.Labeltermtip.Name = "Labeltermtip"
        Me.Labeltermtip.Size = New System.Drawing.Size(159, 20)
        Me.Labeltermtip.TabIndex = 10
        Me.Labeltermtip.Text = "TRM Tipi"
        Me.Labeltermtip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Labelkatalog
        '
        Me.Labelkatalog.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelkatalog.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelkatalog.ForeColor = System.Drawing.Color.Black
        Me.Labelkatalog.Location = New System.Drawing.Point(266, 52)
        Me.Labelkatalog.Name = "Labelkatalog"
        Me.Labelkatalog.Size = New System.Drawing.Size(159, 20)
        Me.Labelkatalog.TabIndex = 9
        Me.Labelkatalog.Text = "TRM VT"
        Me.Labelkatalog.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Labelserverad
        '
        Me.Labelserverad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelserverad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelserverad.ForeColor = System.Drawing.Color.Black
        Me.Labelserverad.Location = New System.Drawing.Point(101, 52)
        Me.Labelserverad.Name = "Labelserverad"
        Me.Labelserverad.Size = New System.Drawing.Size(159, 20)
        Me.Labelserverad.TabIndex = 8
        Me.Labelserverad.Text = "TRM Server"
        Me.Labelserverad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(10, 52)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(85, 20)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "Server / VT :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labeltermadi
        '
        Me.Labeltermadi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labeltermadi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labeltermadi.ForeColor = System.Drawing.Color.Black
        Me.Labeltermadi.Location = New System.Drawing.Point(101, 22)
        Me.Labeltermadi.Name = "Labeltermadi"
        Me.Labeltermadi.Size = New System.Drawing.Size(159, 20)
        Me.Labeltermadi.TabIndex = 4
        Me.Labeltermadi.Text = "TRM Adı"
        Me.Labeltermadi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(10, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(85, 20)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "Terminal :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PanPic2)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(482, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(212, 222)
        Me.GroupBox3.TabIndex = 1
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
        Me.GroupBox2.Controls.Add(Me.Labelchkod)
        Me.GroupBox2.Controls.Add(Me.Labelkrkartno)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Labelsonislem)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Labelgsm)
        Me.GroupBox2.Controls.Add(Me.Labeltelefon)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Labelkullanici)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Labelplaka)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 37)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(463, 188)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Labelchkod
        '
        Me.Labelchkod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelchkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelchkod.ForeColor = System.Drawing.Color.Black
        Me.Labelchkod.Location = New System.Drawing.Point(266, 22)
        Me.Labelchkod.Name = "Labelchkod"
        Me.Labelchkod.Size = New System.Drawing.Size(159, 20)
        Me.Labelchkod.TabIndex = 14
        Me.Labelchkod.Text = "Plaka"
        Me.Labelchkod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Labelkrkartno
        '
        Me.Labelkrkartno.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelkrkartno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelkrkartno.ForeColor = System.Drawing.Color.Navy
        Me.Labelkrkartno.Location = New System.Drawing.Point(101, 147)
        Me.Labelkrkartno.Name = "Labelkrkartno"
        Me.Labelkrkartno.Size = New System.Drawing.Size(159, 20)
        Me.Labelkrkartno.TabIndex = 13
        Me.Labelkrkartno.Text = "0000 0000"
        Me.Labelkrkartno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(10, 147)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 20)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Kart No :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelsonislem
        '
        Me.Labelsonislem.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelsonislem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelsonislem.ForeColor = System.Drawing.Color.Black
        Me.Labelsonislem.Location = New System.Drawing.Point(101, 116)
        Me.Labelsonislem.Name = "Labelsonislem"
        Me.Labelsonislem.Size = New System.Drawing.Size(159, 20)
        Me.Labelsonislem.TabIndex = 11
        Me.Labelsonislem.Text = "01.01.2017"
        Me.Labelsonislem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(10, 116)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 20)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Son İşlem :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelgsm
        '
        Me.Labelgsm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelgsm.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelgsm.ForeColor = System.Drawing.Color.Black
        Me.Labelgsm.Location = New System.Drawing.Point(266, 84)
        Me.Labelgsm.Name = "Labelgsm"
        Me.Labelgsm.Size = New System.Drawing.Size(159, 20)
        Me.Labelgsm.TabIndex = 9
        Me.Labelgsm.Text = "0"
        Me.Labelgsm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Labeltelefon
        '
        Me.Labeltelefon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labeltelefon.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labeltelefon.ForeColor = System.Drawing.Color.Black
        Me.Labeltelefon.Location = New System.Drawing.Point(101, 84)
        Me.Labeltelefon.Name = "Labeltelefon"
        Me.Labeltelefon.Size = New System.Drawing.Size(159, 20)
        Me.Labeltelefon.TabIndex = 8
        Me.Labeltelefon.Text = "0"
        Me.Labeltelefon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(10, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 20)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Tel./GSM :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelkullanici
        '
        Me.Labelkullanici.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelkullanici.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelkullanici.ForeColor = System.Drawing.Color.Black
        Me.Labelkullanici.Location = New System.Drawing.Point(101, 53)
        Me.Labelkullanici.Name = "Labelkullanici"
        Me.Labelkullanici.Size = New System.Drawing.Size(324, 20)
        Me.Labelkullanici.TabIndex = 6
        Me.Labelkullanici.Text = "Kullanıcı"
        Me.Labelkullanici.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(10, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 20)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Kullanıcı :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelplaka
        '
        Me.Labelplaka.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelplaka.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelplaka.ForeColor = System.Drawing.Color.Black
        Me.Labelplaka.Location = New System.Drawing.Point(101, 22)
        Me.Labelplaka.Name = "Labelplaka"
        Me.Labelplaka.Size = New System.Drawing.Size(159, 20)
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
        Me.Label4.Size = New System.Drawing.Size(85, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Plaka / Kod :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelfirmaad
        '
        Me.Labelfirmaad.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Labelfirmaad.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelfirmaad.Location = New System.Drawing.Point(8, 8)
        Me.Labelfirmaad.Name = "Labelfirmaad"
        Me.Labelfirmaad.Size = New System.Drawing.Size(463, 29)
        Me.Labelfirmaad.TabIndex = 0
        Me.Labelfirmaad.Text = "Firma Adı"
        Me.Labelfirmaad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnkaydet1)
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(700, 387)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Vos işlem"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnkaydet1
        '
        Me.btnkaydet1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnkaydet1.Image = CType(resources.GetObject("btnkaydet1.Image"), System.Drawing.Image)
        Me.btnkaydet1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet1.Location = New System.Drawing.Point(154, 328)
        Me.btnkaydet1.Name = "btnkaydet1"
        Me.btnkaydet1.Padding = New System.Windows.Forms.Padding(10, 0, 20, 0)
        Me.btnkaydet1.Size = New System.Drawing.Size(178, 45)
        Me.btnkaydet1.TabIndex = 16
        Me.btnkaydet1.Text = "Kaydet ve Yazdır"
        Me.btnkaydet1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(8, 328)
        Me.Button1.Name = "Button1"
        Me.Button1.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Button1.Size = New System.Drawing.Size(137, 45)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "Geri"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Controls.Add(Me.txttutar)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.txtarackm)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Combostok)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.Combopersonel)
        Me.GroupBox7.Controls.Add(Me.Comboplaka)
        Me.GroupBox7.Controls.Add(Me.txtteslimalan)
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Location = New System.Drawing.Point(9, 57)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(682, 246)
        Me.GroupBox7.TabIndex = 11
        Me.GroupBox7.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.lblstkkod)
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.Labelmiktar)
        Me.GroupBox8.Controls.Add(Me.Labelbfiyat)
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.GroupBox8.Location = New System.Drawing.Point(478, 108)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(192, 112)
        Me.GroupBox8.TabIndex = 24
        Me.GroupBox8.TabStop = False
        '
        'lblstkkod
        '
        Me.lblstkkod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblstkkod.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblstkkod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblstkkod.Location = New System.Drawing.Point(104, 16)
        Me.lblstkkod.Name = "lblstkkod"
        Me.lblstkkod.Size = New System.Drawing.Size(82, 23)
        Me.lblstkkod.TabIndex = 25
        Me.lblstkkod.Text = "0"
        Me.lblstkkod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(15, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(85, 19)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "Ürün Kodu :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelmiktar
        '
        Me.Labelmiktar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Labelmiktar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelmiktar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Labelmiktar.Location = New System.Drawing.Point(104, 46)
        Me.Labelmiktar.Name = "Labelmiktar"
        Me.Labelmiktar.Size = New System.Drawing.Size(82, 23)
        Me.Labelmiktar.TabIndex = 21
        Me.Labelmiktar.Text = "0,00"
        Me.Labelmiktar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelbfiyat
        '
        Me.Labelbfiyat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Labelbfiyat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelbfiyat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Labelbfiyat.Location = New System.Drawing.Point(104, 76)
        Me.Labelbfiyat.Name = "Labelbfiyat"
        Me.Labelbfiyat.Size = New System.Drawing.Size(82, 23)
        Me.Labelbfiyat.TabIndex = 23
        Me.Labelbfiyat.Text = "0,00"
        Me.Labelbfiyat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(27, 78)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 19)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "B.Fiyat :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(15, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 19)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "Miktar :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txttutar
        '
        Me.txttutar.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttutar.ForeColor = System.Drawing.Color.Navy
        Me.txttutar.Location = New System.Drawing.Point(98, 182)
        Me.txttutar.MaxLength = 14
        Me.txttutar.Name = "txttutar"
        Me.txttutar.Size = New System.Drawing.Size(153, 30)
        Me.txttutar.TabIndex = 15
        Me.txttutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(7, 185)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 20)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Tutar :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtarackm
        '
        Me.txtarackm.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtarackm.Location = New System.Drawing.Point(478, 62)
        Me.txtarackm.MaxLength = 10
        Me.txtarackm.Name = "txtarackm"
        Me.txtarackm.Size = New System.Drawing.Size(192, 27)
        Me.txtarackm.TabIndex = 12
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(387, 65)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 20)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Araç KM.:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(9, 143)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 20)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Ürün Adı :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Combostok
        '
        Me.Combostok.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combostok.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Combostok.FormattingEnabled = True
        Me.Combostok.Location = New System.Drawing.Point(98, 142)
        Me.Combostok.Name = "Combostok"
        Me.Combostok.Size = New System.Drawing.Size(252, 27)
        Me.Combostok.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(9, 104)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(85, 20)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Plaka :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(9, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 20)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Teslim Eden :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Combopersonel
        '
        Me.Combopersonel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combopersonel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Combopersonel.FormattingEnabled = True
        Me.Combopersonel.Location = New System.Drawing.Point(98, 22)
        Me.Combopersonel.Name = "Combopersonel"
        Me.Combopersonel.Size = New System.Drawing.Size(252, 27)
        Me.Combopersonel.TabIndex = 10
        '
        'Comboplaka
        '
        Me.Comboplaka.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Comboplaka.FormattingEnabled = True
        Me.Comboplaka.Location = New System.Drawing.Point(98, 102)
        Me.Comboplaka.Name = "Comboplaka"
        Me.Comboplaka.Size = New System.Drawing.Size(252, 27)
        Me.Comboplaka.TabIndex = 13
        '
        'txtteslimalan
        '
        Me.txtteslimalan.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtteslimalan.Location = New System.Drawing.Point(98, 62)
        Me.txtteslimalan.MaxLength = 40
        Me.txtteslimalan.Name = "txtteslimalan"
        Me.txtteslimalan.Size = New System.Drawing.Size(252, 27)
        Me.txtteslimalan.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(9, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 20)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Teslim Alan :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Labelbelgeno)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.lbltarih)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Location = New System.Drawing.Point(9, 5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(682, 47)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        '
        'Labelbelgeno
        '
        Me.Labelbelgeno.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelbelgeno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelbelgeno.ForeColor = System.Drawing.Color.Black
        Me.Labelbelgeno.Location = New System.Drawing.Point(478, 16)
        Me.Labelbelgeno.Name = "Labelbelgeno"
        Me.Labelbelgeno.Size = New System.Drawing.Size(192, 20)
        Me.Labelbelgeno.TabIndex = 8
        Me.Labelbelgeno.Text = "0"
        Me.Labelbelgeno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(387, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 20)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Belge No :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltarih
        '
        Me.lbltarih.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbltarih.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltarih.ForeColor = System.Drawing.Color.Black
        Me.lbltarih.Location = New System.Drawing.Point(100, 16)
        Me.lbltarih.Name = "lbltarih"
        Me.lbltarih.Size = New System.Drawing.Size(192, 20)
        Me.lbltarih.TabIndex = 6
        Me.lbltarih.Text = "01.01.2017"
        Me.lbltarih.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(9, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Fiş Tarihi :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.C1PrintPreviewControl1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(700, 387)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Yazıcı "
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'C1PrintPreviewControl1
        '
        Me.C1PrintPreviewControl1.AvailablePreviewActions = CType(0, C1.Win.C1Preview.C1PreviewActionFlags)
        Me.C1PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreviewControl1.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreviewControl1.Name = "C1PrintPreviewControl1"
        Me.C1PrintPreviewControl1.NavigationPanelVisible = False
        Me.C1PrintPreviewControl1.OutlineViewCaption = "Çıktı"
        '
        'C1PrintPreviewControl1.PreviewOutlineView
        '
        Me.C1PrintPreviewControl1.PreviewOutlineView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreviewControl1.PreviewOutlineView.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreviewControl1.PreviewOutlineView.Name = "OutlineView"
        Me.C1PrintPreviewControl1.PreviewOutlineView.Size = New System.Drawing.Size(165, 427)
        Me.C1PrintPreviewControl1.PreviewOutlineView.TabIndex = 0
        Me.C1PrintPreviewControl1.PreviewPane.ExportOptions.Content = New C1.Win.C1Preview.ExporterOptions() {New C1.Win.C1Preview.ExporterOptions("C1dExportProvider", "", False, False, False), New C1.Win.C1Preview.ExporterOptions("PdfExportProvider", "C1.C1Preview.Export.PdfOptionsForm", False, False, True), New C1.Win.C1Preview.ExporterOptions("RtfExportProvider", "C1.C1Preview.Export.RtfOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("DocxExportProvider", "C1.C1Preview.Export.DocxOptionsForm", False, False, True), New C1.Win.C1Preview.ExporterOptions("XlsExportProvider", "C1.C1Preview.Export.XlsOptionsForm", False, False, True), New C1.Win.C1Preview.ExporterOptions("XlsxExportProvider", "C1.C1Preview.Export.XlsxOptionsForm", False, False, True), New C1.Win.C1Preview.ExporterOptions("EmfExportProvider", "C1.C1Preview.Export.EmfOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("TiffExportProvider", "C1.C1Preview.Export.ImagesOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("PngExportProvider", "C1.C1Preview.Export.ImagesOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("JpegExportProvider", "C1.C1Preview.Export.ImagesOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("GifExportProvider", "C1.C1Preview.Export.ImagesOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("BmpExportProvider", "C1.C1Preview.Export.ImagesOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("HtmlExportProvider", "C1.C1Preview.Export.HtmlOptionsForm", False, False, True)}
        Me.C1PrintPreviewControl1.PreviewPane.HideMargins = CType(0, C1.Win.C1Preview.HideMarginsFlags)
        Me.C1PrintPreviewControl1.PreviewPane.HideMarginsState = CType(3, C1.Win.C1Preview.HideMarginsFlags)
        Me.C1PrintPreviewControl1.PreviewPane.IntegrateExternalTools = True
        Me.C1PrintPreviewControl1.PreviewPane.TabIndex = 0
        Me.C1PrintPreviewControl1.PreviewPane.ZoomMode = CType(0, C1.Win.C1Preview.ZoomModeEnum)
        Me.C1PrintPreviewControl1.PreviewPane.ZoomSteps = New Single() {0.05!, 0.25!, 0.5!, 0.75!, 1.0!, 1.25!, 1.5!, 2.0!, 3.0!}
        '
        'C1PrintPreviewControl1.PreviewTextSearchPanel
        '
        Me.C1PrintPreviewControl1.PreviewTextSearchPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.C1PrintPreviewControl1.PreviewTextSearchPanel.FindWhatText = "Aranan :"
        Me.C1PrintPreviewControl1.PreviewTextSearchPanel.HideButtonText = "Gizle"
        Me.C1PrintPreviewControl1.PreviewTextSearchPanel.Location = New System.Drawing.Point(550, 0)
        Me.C1PrintPreviewControl1.PreviewTextSearchPanel.MatchCaseText = "Büyük-Küçük"
        Me.C1PrintPreviewControl1.PreviewTextSearchPanel.MatchWordText = "Tüm Kelime Eşleşmesi"
        Me.C1PrintPreviewControl1.PreviewTextSearchPanel.MinimumSize = New System.Drawing.Size(180, 240)
        Me.C1PrintPreviewControl1.PreviewTextSearchPanel.Name = "PreviewTextSearchPanel"
        Me.C1PrintPreviewControl1.PreviewTextSearchPanel.PageCaptionText = "Sayfa"
        Me.C1PrintPreviewControl1.PreviewTextSearchPanel.SearchButtonText = "Ara"
        Me.C1PrintPreviewControl1.PreviewTextSearchPanel.SearchUpText = "Yukarı Doğru Ara"
        Me.C1PrintPreviewControl1.PreviewTextSearchPanel.Size = New System.Drawing.Size(180, 453)
        Me.C1PrintPreviewControl1.PreviewTextSearchPanel.TabIndex = 0
        Me.C1PrintPreviewControl1.PreviewTextSearchPanel.TextCaptionText = "Arama Metni"
        Me.C1PrintPreviewControl1.PreviewTextSearchPanel.Visible = False
        '
        'C1PrintPreviewControl1.PreviewThumbnailView
        '
        Me.C1PrintPreviewControl1.PreviewThumbnailView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreviewControl1.PreviewThumbnailView.HideSelection = False
        Me.C1PrintPreviewControl1.PreviewThumbnailView.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreviewControl1.PreviewThumbnailView.Name = "ThumbnailView"
        Me.C1PrintPreviewControl1.PreviewThumbnailView.OwnerDraw = True
        Me.C1PrintPreviewControl1.PreviewThumbnailView.Size = New System.Drawing.Size(165, 427)
        Me.C1PrintPreviewControl1.PreviewThumbnailView.TabIndex = 0
        Me.C1PrintPreviewControl1.PreviewThumbnailView.ThumbnailSize = New System.Drawing.Size(96, 96)
        Me.C1PrintPreviewControl1.PreviewThumbnailView.UseImageAsThumbnail = False
        Me.C1PrintPreviewControl1.PreviewThumbnailView.Visible = False
        Me.C1PrintPreviewControl1.Size = New System.Drawing.Size(700, 387)
        Me.C1PrintPreviewControl1.TabIndex = 1
        Me.C1PrintPreviewControl1.Text = "Ati Rapor"
        Me.C1PrintPreviewControl1.ThumbnailViewCaption = "Sayfalar"
        '
        'C1PrintPreviewControl1.ToolBars
        '
        Me.C1PrintPreviewControl1.ToolBars.File.Open.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.File.Open.Name = "btnFileOpen"
        Me.C1PrintPreviewControl1.ToolBars.File.Open.Size = New System.Drawing.Size(16, 22)
        Me.C1PrintPreviewControl1.ToolBars.File.Open.Tag = "C1PreviewActionEnum.FileOpen"
        Me.C1PrintPreviewControl1.ToolBars.File.Open.ToolTipText = "Ati Rapor Dosyası Aç"
        Me.C1PrintPreviewControl1.ToolBars.File.Open.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.File.PageSetup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.File.PageSetup.Name = "btnPageSetup"
        Me.C1PrintPreviewControl1.ToolBars.File.PageSetup.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.File.PageSetup.Tag = "C1PreviewActionEnum.PageSetup"
        Me.C1PrintPreviewControl1.ToolBars.File.PageSetup.ToolTipText = "Sayfa Düzeni"
        Me.C1PrintPreviewControl1.ToolBars.File.PageSetup.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.File.Print.Image = CType(resources.GetObject("C1PrintPreviewControl1.ToolBars.File.Print.Image"), System.Drawing.Image)
        Me.C1PrintPreviewControl1.ToolBars.File.Print.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.File.Print.Name = "btnPrint"
        Me.C1PrintPreviewControl1.ToolBars.File.Print.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.File.Print.Tag = "C1PreviewActionEnum.Print"
        Me.C1PrintPreviewControl1.ToolBars.File.Print.ToolTipText = "Yazdır"
        Me.C1PrintPreviewControl1.ToolBars.File.Print.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.File.Reflow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.File.Reflow.Name = "btnReflow"
        Me.C1PrintPreviewControl1.ToolBars.File.Reflow.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.File.Reflow.Tag = "C1PreviewActionEnum.Reflow"
        Me.C1PrintPreviewControl1.ToolBars.File.Reflow.ToolTipText = "Yeniden Yükle"
        Me.C1PrintPreviewControl1.ToolBars.File.Reflow.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.File.Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.File.Save.Name = "btnFileSave"
        Me.C1PrintPreviewControl1.ToolBars.File.Save.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.File.Save.Tag = "C1PreviewActionEnum.FileSave"
        Me.C1PrintPreviewControl1.ToolBars.File.Save.ToolTipText = "Raporu Kaydet"
        Me.C1PrintPreviewControl1.ToolBars.File.Save.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.File.ToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.C1PrintPreviewControl1.ToolBars.File.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.C1PrintPreviewControl1.ToolBars.File.Open, Me.C1PrintPreviewControl1.ToolBars.File.Save, Me.C1PrintPreviewControl1.ToolBars.File.PageSetup, Me.C1PrintPreviewControl1.ToolBars.File.Reflow, Me.C1PrintPreviewControl1.ToolBars.File.Print})
        Me.C1PrintPreviewControl1.ToolBars.File.ToolStrip.Location = New System.Drawing.Point(379, 0)
        Me.C1PrintPreviewControl1.ToolBars.File.ToolStrip.Name = "fileStrip"
        Me.C1PrintPreviewControl1.ToolBars.File.ToolStrip.Size = New System.Drawing.Size(111, 25)
        Me.C1PrintPreviewControl1.ToolBars.File.ToolStrip.TabIndex = 0
        Me.C1PrintPreviewControl1.ToolBars.File.ToolStrip.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoFirst.Image = CType(resources.GetObject("C1PrintPreviewControl1.ToolBars.Navigation.GoFirst.Image"), System.Drawing.Image)
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoFirst.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoFirst.Name = "btnGoFirst"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoFirst.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoFirst.Tag = "C1PreviewActionEnum.GoFirst"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoFirst.ToolTipText = "İlk Sayfaya Git"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoFirst.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoLast.Image = CType(resources.GetObject("C1PrintPreviewControl1.ToolBars.Navigation.GoLast.Image"), System.Drawing.Image)
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoLast.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoLast.Name = "btnGoLast"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoLast.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoLast.Tag = "C1PreviewActionEnum.GoLast"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoLast.ToolTipText = "Son Fayfa"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoLast.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoNext.Image = CType(resources.GetObject("C1PrintPreviewControl1.ToolBars.Navigation.GoNext.Image"), System.Drawing.Image)
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoNext.Name = "btnGoNext"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoNext.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoNext.Tag = "C1PreviewActionEnum.GoNext"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoNext.ToolTipText = "Sonraki Sayfa"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoNext.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoPrev.Image = CType(resources.GetObject("C1PrintPreviewControl1.ToolBars.Navigation.GoPrev.Image"), System.Drawing.Image)
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoPrev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoPrev.Name = "btnGoPrev"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoPrev.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoPrev.Tag = "C1PreviewActionEnum.GoPrev"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoPrev.ToolTipText = "Önceki Sayfa"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.GoPrev.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Navigation.HistoryNext.Image = CType(resources.GetObject("C1PrintPreviewControl1.ToolBars.Navigation.HistoryNext.Image"), System.Drawing.Image)
        Me.C1PrintPreviewControl1.ToolBars.Navigation.HistoryNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.Navigation.HistoryNext.Name = "btnHistoryNext"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.HistoryNext.Size = New System.Drawing.Size(32, 22)
        Me.C1PrintPreviewControl1.ToolBars.Navigation.HistoryNext.Tag = "C1PreviewActionEnum.HistoryNext"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.HistoryNext.ToolTipText = "Sonraki Sayfa"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.HistoryNext.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Navigation.HistoryPrev.Image = CType(resources.GetObject("C1PrintPreviewControl1.ToolBars.Navigation.HistoryPrev.Image"), System.Drawing.Image)
        Me.C1PrintPreviewControl1.ToolBars.Navigation.HistoryPrev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.Navigation.HistoryPrev.Name = "btnHistoryPrev"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.HistoryPrev.Size = New System.Drawing.Size(32, 22)
        Me.C1PrintPreviewControl1.ToolBars.Navigation.HistoryPrev.Tag = "C1PreviewActionEnum.HistoryPrev"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.HistoryPrev.ToolTipText = "Önceki Sayfa"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.HistoryPrev.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Navigation.LblOfPages.Name = "lblOfPages"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.LblOfPages.Size = New System.Drawing.Size(21, 22)
        Me.C1PrintPreviewControl1.ToolBars.Navigation.LblOfPages.Tag = "C1PreviewActionEnum.GoPageCount"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.LblOfPages.Text = "/ 0"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.LblOfPages.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Navigation.LblPage.Name = "lblPage"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.LblPage.Size = New System.Drawing.Size(35, 22)
        Me.C1PrintPreviewControl1.ToolBars.Navigation.LblPage.Tag = "C1PreviewActionEnum.GoPageLabel"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.LblPage.Text = "Sayfa"
        Me.C1PrintPreviewControl1.ToolBars.Navigation.LblPage.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Page.Continuous.Checked = True
        Me.C1PrintPreviewControl1.ToolBars.Page.Continuous.CheckState = System.Windows.Forms.CheckState.Checked
        Me.C1PrintPreviewControl1.ToolBars.Page.Continuous.Image = CType(resources.GetObject("C1PrintPreviewControl1.ToolBars.Page.Continuous.Image"), System.Drawing.Image)
        Me.C1PrintPreviewControl1.ToolBars.Page.Continuous.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.Page.Continuous.Name = "btnPageContinuous"
        Me.C1PrintPreviewControl1.ToolBars.Page.Continuous.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.Page.Continuous.Tag = "C1PreviewActionEnum.PageContinuous"
        Me.C1PrintPreviewControl1.ToolBars.Page.Continuous.ToolTipText = "Sürekli Görünüm"
        Me.C1PrintPreviewControl1.ToolBars.Page.Continuous.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Page.Facing.Image = CType(resources.GetObject("C1PrintPreviewControl1.ToolBars.Page.Facing.Image"), System.Drawing.Image)
        Me.C1PrintPreviewControl1.ToolBars.Page.Facing.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.Page.Facing.Name = "btnPageFacing"
        Me.C1PrintPreviewControl1.ToolBars.Page.Facing.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.Page.Facing.Tag = "C1PreviewActionEnum.PageFacing"
        Me.C1PrintPreviewControl1.ToolBars.Page.Facing.ToolTipText = "Sayfalar Görünümü"
        Me.C1PrintPreviewControl1.ToolBars.Page.Facing.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Page.FacingContinuous.Image = CType(resources.GetObject("C1PrintPreviewControl1.ToolBars.Page.FacingContinuous.Image"), System.Drawing.Image)
        Me.C1PrintPreviewControl1.ToolBars.Page.FacingContinuous.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.Page.FacingContinuous.Name = "btnPageFacingContinuous"
        Me.C1PrintPreviewControl1.ToolBars.Page.FacingContinuous.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.Page.FacingContinuous.Tag = "C1PreviewActionEnum.PageFacingContinuous"
        Me.C1PrintPreviewControl1.ToolBars.Page.FacingContinuous.ToolTipText = "Sürekli Sayfalar Görünümü"
        Me.C1PrintPreviewControl1.ToolBars.Page.FacingContinuous.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Page.Single.Image = CType(resources.GetObject("C1PrintPreviewControl1.ToolBars.Page.Single.Image"), System.Drawing.Image)
        Me.C1PrintPreviewControl1.ToolBars.Page.Single.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.Page.Single.Name = "btnPageSingle"
        Me.C1PrintPreviewControl1.ToolBars.Page.Single.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.Page.Single.Tag = "C1PreviewActionEnum.PageSingle"
        Me.C1PrintPreviewControl1.ToolBars.Page.Single.ToolTipText = "Tek Sayfa Görünümü"
        Me.C1PrintPreviewControl1.ToolBars.Page.Single.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Text.Find.BackColor = System.Drawing.SystemColors.Control
        Me.C1PrintPreviewControl1.ToolBars.Text.Find.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.C1PrintPreviewControl1.ToolBars.Text.Find.ForeColor = System.Drawing.SystemColors.ControlText
        Me.C1PrintPreviewControl1.ToolBars.Text.Find.Image = CType(resources.GetObject("C1PrintPreviewControl1.ToolBars.Text.Find.Image"), System.Drawing.Image)
        Me.C1PrintPreviewControl1.ToolBars.Text.Find.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.Text.Find.Name = "btnFind"
        Me.C1PrintPreviewControl1.ToolBars.Text.Find.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.C1PrintPreviewControl1.ToolBars.Text.Find.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.Text.Find.Tag = "C1PreviewActionEnum.Find"
        Me.C1PrintPreviewControl1.ToolBars.Text.Find.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.C1PrintPreviewControl1.ToolBars.Text.Find.ToolTipText = "Ara"
        Me.C1PrintPreviewControl1.ToolBars.Text.Find.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Text.Hand.Checked = True
        Me.C1PrintPreviewControl1.ToolBars.Text.Hand.CheckState = System.Windows.Forms.CheckState.Checked
        Me.C1PrintPreviewControl1.ToolBars.Text.Hand.Image = CType(resources.GetObject("C1PrintPreviewControl1.ToolBars.Text.Hand.Image"), System.Drawing.Image)
        Me.C1PrintPreviewControl1.ToolBars.Text.Hand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.Text.Hand.Name = "btnHandTool"
        Me.C1PrintPreviewControl1.ToolBars.Text.Hand.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.Text.Hand.Tag = "C1PreviewActionEnum.HandTool"
        Me.C1PrintPreviewControl1.ToolBars.Text.Hand.ToolTipText = "Tut"
        Me.C1PrintPreviewControl1.ToolBars.Text.Hand.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Text.SelectText.Image = CType(resources.GetObject("C1PrintPreviewControl1.ToolBars.Text.SelectText.Image"), System.Drawing.Image)
        Me.C1PrintPreviewControl1.ToolBars.Text.SelectText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.C1PrintPreviewControl1.ToolBars.Text.SelectText.Name = "btnSelectTextTool"
        Me.C1PrintPreviewControl1.ToolBars.Text.SelectText.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.Text.SelectText.Tag = "C1PreviewActionEnum.SelectTextTool"
        Me.C1PrintPreviewControl1.ToolBars.Text.SelectText.ToolTipText = "Yazı Seçimi"
        Me.C1PrintPreviewControl1.ToolBars.Text.SelectText.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Zoom.DropZoomFactor.Name = "dropZoomFactor"
        Me.C1PrintPreviewControl1.ToolBars.Zoom.DropZoomFactor.Size = New System.Drawing.Size(13, 22)
        Me.C1PrintPreviewControl1.ToolBars.Zoom.ZoomIn.Name = "btnZoomIn"
        Me.C1PrintPreviewControl1.ToolBars.Zoom.ZoomIn.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.Zoom.ZoomIn.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Zoom.ZoomInTool.Name = "itemZoomInTool"
        Me.C1PrintPreviewControl1.ToolBars.Zoom.ZoomInTool.Size = New System.Drawing.Size(67, 22)
        Me.C1PrintPreviewControl1.ToolBars.Zoom.ZoomOut.Name = "btnZoomOut"
        Me.C1PrintPreviewControl1.ToolBars.Zoom.ZoomOut.Size = New System.Drawing.Size(23, 22)
        Me.C1PrintPreviewControl1.ToolBars.Zoom.ZoomOut.Visible = False
        Me.C1PrintPreviewControl1.ToolBars.Zoom.ZoomOutTool.Name = "itemZoomOutTool"
        Me.C1PrintPreviewControl1.ToolBars.Zoom.ZoomOutTool.Size = New System.Drawing.Size(67, 22)
        Me.C1PrintPreviewControl1.ToolBars.Zoom.ZoomTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.C1PrintPreviewControl1.ToolBars.Zoom.ZoomInTool, Me.C1PrintPreviewControl1.ToolBars.Zoom.ZoomOutTool})
        Me.C1PrintPreviewControl1.ToolBars.Zoom.ZoomTool.Name = "btnZoomTool"
        Me.C1PrintPreviewControl1.ToolBars.Zoom.ZoomTool.Size = New System.Drawing.Size(16, 22)
        Me.C1PrintPreviewControl1.ToolBars.Zoom.ZoomTool.Visible = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.lv1)
        Me.TabPage5.Controls.Add(Me.btnyazdir3)
        Me.TabPage5.Controls.Add(Me.Button3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(700, 387)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Son İşlemler"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkartnox, Me.xplakaxx, Me.xkullanicix, Me.xfisnox, Me.xurunx, Me.xtutarx})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(8, 5)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(684, 327)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 30
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xkartnox
        '
        Me.xkartnox.Text = "Kart No"
        Me.xkartnox.Width = 100
        '
        'xplakaxx
        '
        Me.xplakaxx.Text = "Plaka"
        Me.xplakaxx.Width = 96
        '
        'xkullanicix
        '
        Me.xkullanicix.Text = "Kullanıcı"
        Me.xkullanicix.Width = 190
        '
        'xfisnox
        '
        Me.xfisnox.Text = "Fiş No"
        Me.xfisnox.Width = 90
        '
        'xurunx
        '
        Me.xurunx.Text = "Ürün"
        Me.xurunx.Width = 100
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 80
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
        Me.btnyazdir3.Location = New System.Drawing.Point(153, 336)
        Me.btnyazdir3.Name = "btnyazdir3"
        Me.btnyazdir3.Padding = New System.Windows.Forms.Padding(10, 0, 20, 0)
        Me.btnyazdir3.Size = New System.Drawing.Size(197, 45)
        Me.btnyazdir3.TabIndex = 18
        Me.btnyazdir3.Text = "Seçili Fişi Tekrar Yazdır"
        Me.btnyazdir3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyazdir3.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(7, 336)
        Me.Button3.Name = "Button3"
        Me.Button3.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Button3.Size = New System.Drawing.Size(137, 45)
        Me.Button3.TabIndex = 19
        Me.Button3.Text = "Geri"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txtkartno
        '
        Me.txtkartno.Location = New System.Drawing.Point(237, 489)
        Me.txtkartno.Name = "txtkartno"
        Me.txtkartno.Size = New System.Drawing.Size(93, 20)
        Me.txtkartno.TabIndex = 3
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlmesaj, Me.ToolStripStatusLabel1, Me.ToolStripSplitButton1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 498)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(711, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tlmesaj
        '
        Me.tlmesaj.Name = "tlmesaj"
        Me.tlmesaj.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(14, 17)
        Me.ToolStripStatusLabel1.Text = "|"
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
        'lblKARTsub
        '
        Me.lblKARTsub.AutoSize = True
        Me.lblKARTsub.Location = New System.Drawing.Point(356, 468)
        Me.lblKARTsub.Name = "lblKARTsub"
        Me.lblKARTsub.Size = New System.Drawing.Size(13, 13)
        Me.lblKARTsub.TabIndex = 3
        Me.lblKARTsub.Text = "0"
        '
        'Labelonchkod
        '
        Me.Labelonchkod.AutoSize = True
        Me.Labelonchkod.Location = New System.Drawing.Point(536, 469)
        Me.Labelonchkod.Name = "Labelonchkod"
        Me.Labelonchkod.Size = New System.Drawing.Size(13, 13)
        Me.Labelonchkod.TabIndex = 4
        Me.Labelonchkod.Text = "0"
        Me.Labelonchkod.Visible = False
        '
        'Labelonkartno
        '
        Me.Labelonkartno.AutoSize = True
        Me.Labelonkartno.Location = New System.Drawing.Point(396, 468)
        Me.Labelonkartno.Name = "Labelonkartno"
        Me.Labelonkartno.Size = New System.Drawing.Size(13, 13)
        Me.Labelonkartno.TabIndex = 5
        Me.Labelonkartno.Text = "0"
        Me.Labelonkartno.Visible = False
        '
        'Labelsecur
        '
        Me.Labelsecur.AutoSize = True
        Me.Labelsecur.Location = New System.Drawing.Point(616, 469)
        Me.Labelsecur.Name = "Labelsecur"
        Me.Labelsecur.Size = New System.Drawing.Size(13, 13)
        Me.Labelsecur.TabIndex = 6
        Me.Labelsecur.Text = "0"
        Me.Labelsecur.Visible = False
        '
        'Labeltrmno
        '
        Me.Labeltrmno.AutoSize = True
        Me.Labeltrmno.Location = New System.Drawing.Point(376, 468)
        Me.Labeltrmno.Name = "Labeltrmno"
        Me.Labeltrmno.Size = New System.Drawing.Size(13, 13)
        Me.Labeltrmno.TabIndex = 7
        Me.Labeltrmno.Text = "0"
        Me.Labeltrmno.Visible = False
        '
        'Labelresimyol
        '
        Me.Labelresimyol.AutoSize = True
        Me.Labelresimyol.Location = New System.Drawing.Point(416, 468)
        Me.Labelresimyol.Name = "Labelresimyol"
        Me.Labelresimyol.Size = New System.Drawing.Size(13, 13)
        Me.Labelresimyol.TabIndex = 8
        Me.Labelresimyol.Text = "0"
        '
        'Labelkrtteksefer
        '
        Me.Labelkrtteksefer.AutoSize = True
        Me.Labelkrtteksefer.Location = New System.Drawing.Point(436, 468)
        Me.Labelkrtteksefer.Name = "Labelkrtteksefer"
        Me.Labelkrtteksefer.Size = New System.Drawing.Size(13, 13)
        Me.Labelkrtteksefer.TabIndex = 9
        Me.Labelkrtteksefer.Text = "0"
        Me.Labelkrtteksefer.Visible = False
        '
        'Labelchvfisvade
        '
        Me.Labelchvfisvade.AutoSize = True
        Me.Labelchvfisvade.Location = New System.Drawing.Point(456, 468)
        Me.Labelchvfisvade.Name = "Labelchvfisvade"
        Me.Labelchvfisvade.Size = New System.Drawing.Size(13, 13)
        Me.Labelchvfisvade.TabIndex = 10
        Me.Labelchvfisvade.Text = "0"
        Me.Labelchvfisvade.Visible = False
        '
        'Labelvfislimit
        '
        Me.Labelvfislimit.AutoSize = True
        Me.Labelvfislimit.Location = New System.Drawing.Point(476, 468)
        Me.Labelvfislimit.Name = "Labelvfislimit"
        Me.Labelvfislimit.Size = New System.Drawing.Size(13, 13)
        Me.Labelvfislimit.TabIndex = 11
        Me.Labelvfislimit.Text = "0"
        Me.Labelvfislimit.Visible = False
        '
        'Labelchbakiye
        '
        Me.Labelchbakiye.AutoSize = True
        Me.Labelchbakiye.Location = New System.Drawing.Point(556, 468)
        Me.Labelchbakiye.Name = "Labelchbakiye"
        Me.Labelchbakiye.Size = New System.Drawing.Size(13, 13)
        Me.Labelchbakiye.TabIndex = 7
        Me.Labelchbakiye.Text = "0"
        Me.Labelchbakiye.Visible = False
        '
        'Labsms
        '
        Me.Labsms.AutoSize = True
        Me.Labsms.Location = New System.Drawing.Point(496, 468)
        Me.Labsms.Name = "Labsms"
        Me.Labsms.Size = New System.Drawing.Size(13, 13)
        Me.Labsms.TabIndex = 12
        Me.Labsms.Text = "0"
        Me.Labsms.Visible = False
        '
        'lblstgrpint
        '
        Me.lblstgrpint.AutoSize = True
        Me.lblstgrpint.Location = New System.Drawing.Point(576, 469)
        Me.lblstgrpint.Name = "lblstgrpint"
        Me.lblstgrpint.Size = New System.Drawing.Size(13, 13)
        Me.lblstgrpint.TabIndex = 13
        Me.lblstgrpint.Text = "0"
        Me.lblstgrpint.Visible = False
        '
        'lblstguncelal
        '
        Me.lblstguncelal.AutoSize = True
        Me.lblstguncelal.Location = New System.Drawing.Point(596, 469)
        Me.lblstguncelal.Name = "lblstguncelal"
        Me.lblstguncelal.Size = New System.Drawing.Size(13, 13)
        Me.lblstguncelal.TabIndex = 14
        Me.lblstguncelal.Text = "0"
        Me.lblstguncelal.Visible = False
        '
        'lblstguncelsat
        '
        Me.lblstguncelsat.AutoSize = True
        Me.lblstguncelsat.Location = New System.Drawing.Point(516, 469)
        Me.lblstguncelsat.Name = "lblstguncelsat"
        Me.lblstguncelsat.Size = New System.Drawing.Size(13, 13)
        Me.lblstguncelsat.TabIndex = 15
        Me.lblstguncelsat.Text = "0"
        Me.lblstguncelsat.Visible = False
        '
        'c1r
        '
        Me.c1r.ReportDefinition = resources.GetString("c1r.ReportDefinition")
        Me.c1r.ReportName = "C1Report1"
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
        Me.Panel1.Size = New System.Drawing.Size(711, 52)
        Me.Panel1.TabIndex = 0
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
        Me.Label1.Location = New System.Drawing.Point(547, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Kartlı Veresiye Sistemi"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_vosislem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(711, 520)
        Me.Controls.Add(Me.txtkartno)
        Me.Controls.Add(Me.lblstguncelsat)
        Me.Controls.Add(Me.lblstguncelal)
        Me.Controls.Add(Me.lblstgrpint)
        Me.Controls.Add(Me.Labelchbakiye)
        Me.Controls.Add(Me.Labsms)
        Me.Controls.Add(Me.Labelvfislimit)
        Me.Controls.Add(Me.Labelchvfisvade)
        Me.Controls.Add(Me.Labelkrtteksefer)
        Me.Controls.Add(Me.Labelresimyol)
        Me.Controls.Add(Me.Labeltrmno)
        Me.Controls.Add(Me.Labelsecur)
        Me.Controls.Add(Me.Labelonkartno)
        Me.Controls.Add(Me.Labelonchkod)
        Me.Controls.Add(Me.lblKARTsub)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabC1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_vosislem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VOS"
        Me.TabC1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.PanPic2.ResumeLayout(False)
        Me.PanPic2.PerformLayout()
        CType(Me.Pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        CType(Me.C1PrintPreviewControl1.PreviewPane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1PrintPreviewControl1.ResumeLayout(False)
        Me.C1PrintPreviewControl1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.c1r, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
