Partial Class frm_lisans1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_lisans1))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbtur = New System.Windows.Forms.ComboBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkprp = New System.Windows.Forms.CheckBox()
        Me.cmbfirma = New System.Windows.Forms.ComboBox()
        Me.chkvos = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkmrk = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbtel = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtgsm = New System.Windows.Forms.TextBox()
        Me.txtseri = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnbekle = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtaticevap = New System.Windows.Forms.TextBox()
        Me.btndogrula = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.Labelayrac = New System.Windows.Forms.Label()
        Me.lbldiser = New System.Windows.Forms.Label()
        Me.Labeldisk = New System.Windows.Forms.Label()
        Me.Labeldi = New System.Windows.Forms.Label()
        Me.lblfirmaid = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lbsure = New System.Windows.Forms.Label()
        Me.txtatiseri = New System.Windows.Forms.TextBox()
        Me.cmbsun = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblatinetwork = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(108, 392)
        Me.PictureBox1.TabIndex = 198
        Me.PictureBox1.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(108, 370)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(500, 22)
        Me.StatusStrip1.TabIndex = 199
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(219, 17)
        Me.ToolStripStatusLabel1.Text = "  Nova Kurumsal ..:: 0000 000 00 00 ::.. "
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(114, 17)
        Me.ToolStripStatusLabel3.Text = "www.novayazilim.example"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbsun)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtatiseri)
        Me.GroupBox1.Controls.Add(Me.cmbtur)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.chkprp)
        Me.GroupBox1.Controls.Add(Me.cmbfirma)
        Me.GroupBox1.Controls.Add(Me.chkvos)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.chkmrk)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.cmbtel)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtgsm)
        Me.GroupBox1.Controls.Add(Me.txtseri)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox1.Location = New System.Drawing.Point(116, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(484, 228)
        Me.GroupBox1.TabIndex = 200
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Talep"
        '
        'cmbtur
        '
        Me.cmbtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtur.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbtur.FormattingEnabled = True
        Me.cmbtur.Location = New System.Drawing.Point(111, 21)
        Me.cmbtur.Name = "cmbtur"
        Me.cmbtur.Size = New System.Drawing.Size(169, 24)
        Me.cmbtur.TabIndex = 0
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Enabled = False
        Me.CheckBox5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(335, 195)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(49, 20)
        Me.CheckBox5.TabIndex = 9
        Me.CheckBox5.Text = "EFA"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 16)
        Me.Label1.TabIndex = 162
        Me.Label1.Text = "Lisanslama Türü :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkprp
        '
        Me.chkprp.AutoSize = True
        Me.chkprp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chkprp.Location = New System.Drawing.Point(280, 195)
        Me.chkprp.Name = "chkprp"
        Me.chkprp.Size = New System.Drawing.Size(49, 20)
        Me.chkprp.TabIndex = 8
        Me.chkprp.Text = "PRP"
        Me.chkprp.UseVisualStyleBackColor = True
        '
        'cmbfirma
        '
        Me.cmbfirma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbfirma.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbfirma.FormattingEnabled = True
        Me.cmbfirma.Location = New System.Drawing.Point(111, 55)
        Me.cmbfirma.Name = "cmbfirma"
        Me.cmbfirma.Size = New System.Drawing.Size(354, 24)
        Me.cmbfirma.TabIndex = 2
        '
        'chkvos
        '
        Me.chkvos.AutoSize = True
        Me.chkvos.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chkvos.Location = New System.Drawing.Point(222, 195)
        Me.chkvos.Name = "chkvos"
        Me.chkvos.Size = New System.Drawing.Size(52, 20)
        Me.chkvos.TabIndex = 7
        Me.chkvos.Text = "VOS"
        Me.chkvos.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(6, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 16)
        Me.Label2.TabIndex = 164
        Me.Label2.Text = "Firma Tanımı :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkmrk
        '
        Me.chkmrk.AutoSize = True
        Me.chkmrk.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chkmrk.Location = New System.Drawing.Point(164, 195)
        Me.chkmrk.Name = "chkmrk"
        Me.chkmrk.Size = New System.Drawing.Size(52, 20)
        Me.chkmrk.TabIndex = 6
        Me.chkmrk.Text = "MRK"
        Me.chkmrk.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(111, 195)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(47, 20)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "IST"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(6, 196)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 16)
        Me.Label8.TabIndex = 176
        Me.Label8.Text = "Modül Seçimi :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbtel
        '
        Me.cmbtel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbtel.FormattingEnabled = True
        Me.cmbtel.Location = New System.Drawing.Point(286, 21)
        Me.cmbtel.Name = "cmbtel"
        Me.cmbtel.Size = New System.Drawing.Size(179, 24)
        Me.cmbtel.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(6, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 16)
        Me.Label4.TabIndex = 168
        Me.Label4.Text = "GSM / Seri No :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtgsm
        '
        Me.txtgsm.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtgsm.Location = New System.Drawing.Point(111, 88)
        Me.txtgsm.MaxLength = 10
        Me.txtgsm.Name = "txtgsm"
        Me.txtgsm.Size = New System.Drawing.Size(169, 26)
        Me.txtgsm.TabIndex = 3
        '
        'txtseri
        '
        Me.txtseri.Enabled = False
        Me.txtseri.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtseri.Location = New System.Drawing.Point(111, 154)
        Me.txtseri.Name = "txtseri"
        Me.txtseri.Size = New System.Drawing.Size(354, 31)
        Me.txtseri.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(6, 162)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 16)
        Me.Label6.TabIndex = 172
        Me.Label6.Text = "Seri No :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnbekle
        '
        Me.btnbekle.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnbekle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnbekle.Image = CType(resources.GetObject("btnbekle.Image"), System.Drawing.Image)
        Me.btnbekle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnbekle.Location = New System.Drawing.Point(387, 236)
        Me.btnbekle.Name = "btnbekle"
        Me.btnbekle.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnbekle.Size = New System.Drawing.Size(97, 33)
        Me.btnbekle.TabIndex = 8
        Me.btnbekle.Text = "&NovaNetwork"
        Me.btnbekle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnbekle.UseVisualStyleBackColor = False
        '
        'btnkaydet
        '
        Me.btnkaydet.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnkaydet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(490, 236)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(112, 33)
        Me.btnkaydet.TabIndex = 7
        Me.btnkaydet.Text = "&Talep Oluştur"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtaticevap)
        Me.GroupBox2.Location = New System.Drawing.Point(116, 270)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(486, 53)
        Me.GroupBox2.TabIndex = 203
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cevap Anahtarı"
        '
        'txtaticevap
        '
        Me.txtaticevap.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtaticevap.Location = New System.Drawing.Point(111, 14)
        Me.txtaticevap.MaxLength = 50
        Me.txtaticevap.Name = "txtaticevap"
        Me.txtaticevap.Size = New System.Drawing.Size(354, 29)
        Me.txtaticevap.TabIndex = 6
        '
        'btndogrula
        '
        Me.btndogrula.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btndogrula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btndogrula.Image = CType(resources.GetObject("btndogrula.Image"), System.Drawing.Image)
        Me.btndogrula.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btndogrula.Location = New System.Drawing.Point(433, 329)
        Me.btndogrula.Name = "btndogrula"
        Me.btndogrula.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btndogrula.Size = New System.Drawing.Size(88, 33)
        Me.btndogrula.TabIndex = 13
        Me.btndogrula.Text = "&Doğrula"
        Me.btndogrula.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btndogrula.UseVisualStyleBackColor = False
        '
        'btnkapat
        '
        Me.btnkapat.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(527, 329)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnkapat.Size = New System.Drawing.Size(75, 34)
        Me.btnkapat.TabIndex = 14
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = False
        '
        'Labelayrac
        '
        Me.Labelayrac.AutoSize = True
        Me.Labelayrac.Location = New System.Drawing.Point(181, 321)
        Me.Labelayrac.Name = "Labelayrac"
        Me.Labelayrac.Size = New System.Drawing.Size(13, 13)
        Me.Labelayrac.TabIndex = 204
        Me.Labelayrac.Text = "0"
        Me.Labelayrac.Visible = False
        '
        'lbldiser
        '
        Me.lbldiser.AutoSize = True
        Me.lbldiser.Location = New System.Drawing.Point(224, 342)
        Me.lbldiser.Name = "lbldiser"
        Me.lbldiser.Size = New System.Drawing.Size(13, 13)
        Me.lbldiser.TabIndex = 205
        Me.lbldiser.Text = "0"
        Me.lbldiser.Visible = False
        '
        'Labeldisk
        '
        Me.Labeldisk.AutoSize = True
        Me.Labeldisk.Location = New System.Drawing.Point(284, 342)
        Me.Labeldisk.Name = "Labeldisk"
        Me.Labeldisk.Size = New System.Drawing.Size(13, 13)
        Me.Labeldisk.TabIndex = 206
        Me.Labeldisk.Text = "0"
        Me.Labeldisk.Visible = False
        '
        'Labeldi
        '
        Me.Labeldi.AutoSize = True
        Me.Labeldi.Location = New System.Drawing.Point(326, 342)
        Me.Labeldi.Name = "Labeldi"
        Me.Labeldi.Size = New System.Drawing.Size(13, 13)
        Me.Labeldi.TabIndex = 207
        Me.Labeldi.Text = "0"
        Me.Labeldi.Visible = False
        '
        'lblfirmaid
        '
        Me.lblfirmaid.AutoSize = True
        Me.lblfirmaid.Location = New System.Drawing.Point(357, 342)
        Me.lblfirmaid.Name = "lblfirmaid"
        Me.lblfirmaid.Size = New System.Drawing.Size(13, 13)
        Me.lblfirmaid.TabIndex = 208
        Me.lblfirmaid.Text = "0"
        Me.lblfirmaid.Visible = False
        '
        'lbsure
        '
        Me.lbsure.AutoSize = True
        Me.lbsure.Location = New System.Drawing.Point(376, 342)
        Me.lbsure.Name = "lbsure"
        Me.lbsure.Size = New System.Drawing.Size(13, 13)
        Me.lbsure.TabIndex = 209
        Me.lbsure.Text = "0"
        Me.lbsure.Visible = False
        '
        'txtatiseri
        '
        Me.txtatiseri.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtatiseri.Location = New System.Drawing.Point(286, 88)
        Me.txtatiseri.MaxLength = 6
        Me.txtatiseri.Name = "txtatiseri"
        Me.txtatiseri.Size = New System.Drawing.Size(179, 26)
        Me.txtatiseri.TabIndex = 4
        '
        'cmbsun
        '
        Me.cmbsun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsun.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbsun.FormattingEnabled = True
        Me.cmbsun.Location = New System.Drawing.Point(111, 123)
        Me.cmbsun.Name = "cmbsun"
        Me.cmbsun.Size = New System.Drawing.Size(169, 24)
        Me.cmbsun.TabIndex = 177
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(6, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 16)
        Me.Label3.TabIndex = 178
        Me.Label3.Text = "Lis.Sunucu :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblatinetwork
        '
        Me.lblatinetwork.AutoSize = True
        Me.lblatinetwork.Location = New System.Drawing.Point(140, 334)
        Me.lblatinetwork.Name = "lblatinetwork"
        Me.lblatinetwork.Size = New System.Drawing.Size(13, 13)
        Me.lblatinetwork.TabIndex = 210
        Me.lblatinetwork.Text = "0"
        Me.lblatinetwork.Visible = False
        '
        'frm_lisans1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(608, 392)
        Me.Controls.Add(Me.lblatinetwork)
        Me.Controls.Add(Me.lbsure)
        Me.Controls.Add(Me.lblfirmaid)
        Me.Controls.Add(Me.Labeldi)
        Me.Controls.Add(Me.Labeldisk)
        Me.Controls.Add(Me.lbldiser)
        Me.Controls.Add(Me.Labelayrac)
        Me.Controls.Add(Me.btndogrula)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnbekle)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_lisans1"
        Me.Text = "Nova Kullanım Lisansı"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents cmbtur As ComboBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents chkprp As CheckBox
    Friend WithEvents cmbfirma As ComboBox
    Friend WithEvents chkvos As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents chkmrk As CheckBox
End Class
