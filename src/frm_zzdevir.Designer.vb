Partial Class frm_zzdevir
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_zzdevir))
        Me.Gbox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TXTP8_SIFRE = New System.Windows.Forms.TextBox()
        Me.TXTP8_KUL = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TXTP8_VTB = New System.Windows.Forms.TextBox()
        Me.TXTP8_SERVER = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbfirma2 = New System.Windows.Forms.ComboBox()
        Me.cmbfirma1 = New System.Windows.Forms.ComboBox()
        Me.btnbaglan = New System.Windows.Forms.Button()
        Me.Gbox2 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.txtdaciklama = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtbfiyat = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtsubeno = New System.Windows.Forms.TextBox()
        Me.cmbakstok = New System.Windows.Forms.ComboBox()
        Me.Gbox3 = New System.Windows.Forms.GroupBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.lblSTRCNP8 = New System.Windows.Forms.Label()
        Me.lblstrcn2 = New System.Windows.Forms.Label()
        Me.lblstrCN = New System.Windows.Forms.Label()
        Me.chksud = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xhataaciklamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xhatax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnkasa = New System.Windows.Forms.Button()
        Me.btncek = New System.Windows.Forms.Button()
        Me.btnvos = New System.Windows.Forms.Button()
        Me.btnada = New System.Windows.Forms.Button()
        Me.chk_chnohark = New System.Windows.Forms.CheckBox()
        Me.chk_nebanka = New System.Windows.Forms.CheckBox()
        Me.btnbnk = New System.Windows.Forms.Button()
        Me.btnggk = New System.Windows.Forms.Button()
        Me.chk_neprs = New System.Windows.Forms.CheckBox()
        Me.btnprs = New System.Windows.Forms.Button()
        Me.chk_nepch = New System.Windows.Forms.CheckBox()
        Me.btnpch = New System.Windows.Forms.Button()
        Me.btnchk = New System.Windows.Forms.Button()
        Me.chk_emne = New System.Windows.Forms.CheckBox()
        Me.btnemt = New System.Windows.Forms.Button()
        Me.chk_akne = New System.Windows.Forms.CheckBox()
        Me.btnakr = New System.Windows.Forms.Button()
        Me.lvc = New System.Windows.Forms.ListView()
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbakiyex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgrpintx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsnfintx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.prbar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlme = New System.Windows.Forms.ToolStripLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.dttarih = New System.Windows.Forms.DateTimePicker()
        Me.Gbox1.SuspendLayout()
        Me.Gbox2.SuspendLayout()
        Me.Gbox3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Gbox1
        '
        Me.Gbox1.Controls.Add(Me.Button1)
        Me.Gbox1.Controls.Add(Me.TXTP8_SIFRE)
        Me.Gbox1.Controls.Add(Me.TXTP8_KUL)
        Me.Gbox1.Controls.Add(Me.Label8)
        Me.Gbox1.Controls.Add(Me.TXTP8_VTB)
        Me.Gbox1.Controls.Add(Me.TXTP8_SERVER)
        Me.Gbox1.Controls.Add(Me.Label7)
        Me.Gbox1.Controls.Add(Me.Label4)
        Me.Gbox1.Controls.Add(Me.Label3)
        Me.Gbox1.Controls.Add(Me.cmbfirma2)
        Me.Gbox1.Controls.Add(Me.cmbfirma1)
        Me.Gbox1.Controls.Add(Me.btnbaglan)
        Me.Gbox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Gbox1.Location = New System.Drawing.Point(6, 6)
        Me.Gbox1.Name = "Gbox1"
        Me.Gbox1.Size = New System.Drawing.Size(415, 137)
        Me.Gbox1.TabIndex = 3
        Me.Gbox1.TabStop = False
        Me.Gbox1.Text = "Bağlantı"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(320, 77)
        Me.Button1.Name = "Button1"
        Me.Button1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.Button1.Size = New System.Drawing.Size(89, 50)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "P8 Bağlan"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TXTP8_SIFRE
        '
        Me.TXTP8_SIFRE.Location = New System.Drawing.Point(205, 105)
        Me.TXTP8_SIFRE.MaxLength = 50
        Me.TXTP8_SIFRE.Name = "TXTP8_SIFRE"
        Me.TXTP8_SIFRE.Size = New System.Drawing.Size(109, 22)
        Me.TXTP8_SIFRE.TabIndex = 17
        Me.TXTP8_SIFRE.Text = "-"
        '
        'TXTP8_KUL
        '
        Me.TXTP8_KUL.Location = New System.Drawing.Point(90, 105)
        Me.TXTP8_KUL.MaxLength = 50
        Me.TXTP8_KUL.Name = "TXTP8_KUL"
        Me.TXTP8_KUL.Size = New System.Drawing.Size(109, 22)
        Me.TXTP8_KUL.TabIndex = 16
        Me.TXTP8_KUL.Text = "-"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(9, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 19)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "P8 KUL / SIF :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXTP8_VTB
        '
        Me.TXTP8_VTB.Location = New System.Drawing.Point(205, 78)
        Me.TXTP8_VTB.MaxLength = 50
        Me.TXTP8_VTB.Name = "TXTP8_VTB"
        Me.TXTP8_VTB.Size = New System.Drawing.Size(109, 22)
        Me.TXTP8_VTB.TabIndex = 14
        Me.TXTP8_VTB.Text = "-"
        '
        'TXTP8_SERVER
        '
        Me.TXTP8_SERVER.Location = New System.Drawing.Point(90, 78)
        Me.TXTP8_SERVER.MaxLength = 50
        Me.TXTP8_SERVER.Name = "TXTP8_SERVER"
        Me.TXTP8_SERVER.Size = New System.Drawing.Size(109, 22)
        Me.TXTP8_SERVER.TabIndex = 13
        Me.TXTP8_SERVER.Text = "-"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(9, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 19)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "P8 SRV / VTR :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(8, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 19)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Yeni Firma :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(9, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 19)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Eski Firma :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbfirma2
        '
        Me.cmbfirma2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbfirma2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbfirma2.FormattingEnabled = True
        Me.cmbfirma2.Location = New System.Drawing.Point(90, 48)
        Me.cmbfirma2.Name = "cmbfirma2"
        Me.cmbfirma2.Size = New System.Drawing.Size(260, 22)
        Me.cmbfirma2.TabIndex = 2
        '
        'cmbfirma1
        '
        Me.cmbfirma1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbfirma1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbfirma1.FormattingEnabled = True
        Me.cmbfirma1.Location = New System.Drawing.Point(90, 19)
        Me.cmbfirma1.Name = "cmbfirma1"
        Me.cmbfirma1.Size = New System.Drawing.Size(260, 22)
        Me.cmbfirma1.TabIndex = 1
        '
        'btnbaglan
        '
        Me.btnbaglan.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnbaglan.Image = CType(resources.GetObject("btnbaglan.Image"), System.Drawing.Image)
        Me.btnbaglan.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnbaglan.Location = New System.Drawing.Point(356, 18)
        Me.btnbaglan.Name = "btnbaglan"
        Me.btnbaglan.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.btnbaglan.Size = New System.Drawing.Size(53, 53)
        Me.btnbaglan.TabIndex = 0
        Me.btnbaglan.Text = "Bağlan"
        Me.btnbaglan.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnbaglan.UseVisualStyleBackColor = True
        '
        'Gbox2
        '
        Me.Gbox2.Controls.Add(Me.dttarih)
        Me.Gbox2.Controls.Add(Me.Button2)
        Me.Gbox2.Controls.Add(Me.TextBox1)
        Me.Gbox2.Controls.Add(Me.txtdaciklama)
        Me.Gbox2.Controls.Add(Me.Label6)
        Me.Gbox2.Controls.Add(Me.txtbfiyat)
        Me.Gbox2.Controls.Add(Me.Label5)
        Me.Gbox2.Controls.Add(Me.Label1)
        Me.Gbox2.Controls.Add(Me.txtsubeno)
        Me.Gbox2.Controls.Add(Me.cmbakstok)
        Me.Gbox2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Gbox2.Location = New System.Drawing.Point(427, 6)
        Me.Gbox2.Name = "Gbox2"
        Me.Gbox2.Size = New System.Drawing.Size(452, 137)
        Me.Gbox2.TabIndex = 5
        Me.Gbox2.TabStop = False
        Me.Gbox2.Text = "Ayarlar"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(364, 18)
        Me.Button2.Name = "Button2"
        Me.Button2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.Button2.Size = New System.Drawing.Size(53, 53)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "Devam"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(69, 74)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(289, 53)
        Me.TextBox1.TabIndex = 34
        '
        'txtdaciklama
        '
        Me.txtdaciklama.Location = New System.Drawing.Point(69, 49)
        Me.txtdaciklama.MaxLength = 50
        Me.txtdaciklama.Name = "txtdaciklama"
        Me.txtdaciklama.Size = New System.Drawing.Size(150, 22)
        Me.txtdaciklama.TabIndex = 12
        Me.txtdaciklama.Text = "2019/2020 Devir"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(6, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 19)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Açk/Tarih :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtbfiyat
        '
        Me.txtbfiyat.Location = New System.Drawing.Point(299, 19)
        Me.txtbfiyat.MaxLength = 10
        Me.txtbfiyat.Name = "txtbfiyat"
        Me.txtbfiyat.Size = New System.Drawing.Size(59, 22)
        Me.txtbfiyat.TabIndex = 10
        Me.txtbfiyat.Text = "0"
        Me.txtbfiyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(118, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 19)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "VS Stok / Fiyat :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 19)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Şube :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsubeno
        '
        Me.txtsubeno.Location = New System.Drawing.Point(69, 19)
        Me.txtsubeno.MaxLength = 2
        Me.txtsubeno.Name = "txtsubeno"
        Me.txtsubeno.Size = New System.Drawing.Size(41, 22)
        Me.txtsubeno.TabIndex = 0
        Me.txtsubeno.Text = "1"
        '
        'cmbakstok
        '
        Me.cmbakstok.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbakstok.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbakstok.FormattingEnabled = True
        Me.cmbakstok.Location = New System.Drawing.Point(223, 19)
        Me.cmbakstok.Name = "cmbakstok"
        Me.cmbakstok.Size = New System.Drawing.Size(70, 22)
        Me.cmbakstok.TabIndex = 9
        '
        'Gbox3
        '
        Me.Gbox3.Controls.Add(Me.Button7)
        Me.Gbox3.Controls.Add(Me.Button6)
        Me.Gbox3.Controls.Add(Me.Button5)
        Me.Gbox3.Controls.Add(Me.Button4)
        Me.Gbox3.Controls.Add(Me.Button3)
        Me.Gbox3.Controls.Add(Me.lblSTRCNP8)
        Me.Gbox3.Controls.Add(Me.lblstrcn2)
        Me.Gbox3.Controls.Add(Me.lblstrCN)
        Me.Gbox3.Controls.Add(Me.chksud)
        Me.Gbox3.Controls.Add(Me.Label2)
        Me.Gbox3.Controls.Add(Me.lv1)
        Me.Gbox3.Controls.Add(Me.btnkasa)
        Me.Gbox3.Controls.Add(Me.btncek)
        Me.Gbox3.Controls.Add(Me.btnvos)
        Me.Gbox3.Controls.Add(Me.btnada)
        Me.Gbox3.Controls.Add(Me.chk_chnohark)
        Me.Gbox3.Controls.Add(Me.chk_nebanka)
        Me.Gbox3.Controls.Add(Me.btnbnk)
        Me.Gbox3.Controls.Add(Me.btnggk)
        Me.Gbox3.Controls.Add(Me.chk_neprs)
        Me.Gbox3.Controls.Add(Me.btnprs)
        Me.Gbox3.Controls.Add(Me.chk_nepch)
        Me.Gbox3.Controls.Add(Me.btnpch)
        Me.Gbox3.Controls.Add(Me.btnchk)
        Me.Gbox3.Controls.Add(Me.chk_emne)
        Me.Gbox3.Controls.Add(Me.btnemt)
        Me.Gbox3.Controls.Add(Me.chk_akne)
        Me.Gbox3.Controls.Add(Me.btnakr)
        Me.Gbox3.Location = New System.Drawing.Point(6, 165)
        Me.Gbox3.Name = "Gbox3"
        Me.Gbox3.Size = New System.Drawing.Size(873, 380)
        Me.Gbox3.TabIndex = 6
        Me.Gbox3.TabStop = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(304, 280)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(73, 60)
        Me.Button7.TabIndex = 37
        Me.Button7.Text = "P8 Çek ve Senetler"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(304, 213)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(73, 61)
        Me.Button6.TabIndex = 36
        Me.Button6.Text = "P8 Banka Hesapları PosKriterler"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(304, 147)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(73, 61)
        Me.Button5.TabIndex = 35
        Me.Button5.Text = "P8  Personel  Gelir-Gider Sayaçlar"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(304, 81)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(73, 61)
        Me.Button4.TabIndex = 33
        Me.Button4.Text = "P8 Müşteri"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(304, 16)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(73, 60)
        Me.Button3.TabIndex = 32
        Me.Button3.Text = "P8 Stok"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'lblSTRCNP8
        '
        Me.lblSTRCNP8.AutoSize = True
        Me.lblSTRCNP8.Location = New System.Drawing.Point(276, 204)
        Me.lblSTRCNP8.Name = "lblSTRCNP8"
        Me.lblSTRCNP8.Size = New System.Drawing.Size(13, 13)
        Me.lblSTRCNP8.TabIndex = 31
        Me.lblSTRCNP8.Text = "0"
        Me.lblSTRCNP8.Visible = False
        '
        'lblstrcn2
        '
        Me.lblstrcn2.AutoSize = True
        Me.lblstrcn2.Location = New System.Drawing.Point(253, 245)
        Me.lblstrcn2.Name = "lblstrcn2"
        Me.lblstrcn2.Size = New System.Drawing.Size(25, 13)
        Me.lblstrcn2.TabIndex = 30
        Me.lblstrcn2.Text = "000"
        Me.lblstrcn2.Visible = False
        '
        'lblstrCN
        '
        Me.lblstrCN.AutoSize = True
        Me.lblstrCN.Location = New System.Drawing.Point(270, 173)
        Me.lblstrCN.Name = "lblstrCN"
        Me.lblstrCN.Size = New System.Drawing.Size(13, 13)
        Me.lblstrCN.TabIndex = 27
        Me.lblstrCN.Text = "0"
        Me.lblstrCN.Visible = False
        '
        'chksud
        '
        Me.chksud.AutoSize = True
        Me.chksud.Location = New System.Drawing.Point(243, 22)
        Me.chksud.Name = "chksud"
        Me.chksud.Size = New System.Drawing.Size(55, 17)
        Me.chksud.TabIndex = 26
        Me.chksud.Text = "Subeli"
        Me.chksud.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(183, 356)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(169, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "NBD : Negatif Bky. Devredilmesin."
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xhataaciklamax, Me.xhatax})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(382, 16)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(482, 353)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 25
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xhataaciklamax
        '
        Me.xhataaciklamax.Text = "Açıklama"
        Me.xhataaciklamax.Width = 450
        '
        'xhatax
        '
        Me.xhatax.Text = "Hata"
        Me.xhatax.Width = 0
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "ui-toolbar.png")
        Me.img24.Images.SetKeyName(1, "alert.png")
        '
        'btnkasa
        '
        Me.btnkasa.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnkasa.Location = New System.Drawing.Point(7, 345)
        Me.btnkasa.Name = "btnkasa"
        Me.btnkasa.Size = New System.Drawing.Size(173, 28)
        Me.btnkasa.TabIndex = 21
        Me.btnkasa.Text = "Nakit Kasalar"
        Me.btnkasa.UseVisualStyleBackColor = False
        '
        'btncek
        '
        Me.btncek.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btncek.Location = New System.Drawing.Point(7, 246)
        Me.btncek.Name = "btncek"
        Me.btncek.Size = New System.Drawing.Size(173, 28)
        Me.btncek.TabIndex = 18
        Me.btncek.Text = "Çek ve Senetler"
        Me.btncek.UseVisualStyleBackColor = False
        '
        'btnvos
        '
        Me.btnvos.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnvos.Location = New System.Drawing.Point(7, 312)
        Me.btnvos.Name = "btnvos"
        Me.btnvos.Size = New System.Drawing.Size(173, 28)
        Me.btnvos.TabIndex = 20
        Me.btnvos.Text = "Veresiye Kartları"
        Me.btnvos.UseVisualStyleBackColor = False
        '
        'btnada
        '
        Me.btnada.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnada.Location = New System.Drawing.Point(7, 279)
        Me.btnada.Name = "btnada"
        Me.btnada.Size = New System.Drawing.Size(173, 28)
        Me.btnada.TabIndex = 19
        Me.btnada.Text = "Ada ve Sayaç Tanımları"
        Me.btnada.UseVisualStyleBackColor = False
        '
        'chk_chnohark
        '
        Me.chk_chnohark.AutoSize = True
        Me.chk_chnohark.Location = New System.Drawing.Point(190, 87)
        Me.chk_chnohark.Name = "chk_chnohark"
        Me.chk_chnohark.Size = New System.Drawing.Size(99, 17)
        Me.chk_chnohark.TabIndex = 18
        Me.chk_chnohark.Text = "Hareket Yazma"
        Me.chk_chnohark.UseVisualStyleBackColor = True
        '
        'chk_nebanka
        '
        Me.chk_nebanka.AutoSize = True
        Me.chk_nebanka.Location = New System.Drawing.Point(190, 220)
        Me.chk_nebanka.Name = "chk_nebanka"
        Me.chk_nebanka.Size = New System.Drawing.Size(49, 17)
        Me.chk_nebanka.TabIndex = 17
        Me.chk_nebanka.Text = "NBD"
        Me.chk_nebanka.UseVisualStyleBackColor = True
        '
        'btnbnk
        '
        Me.btnbnk.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnbnk.Location = New System.Drawing.Point(7, 213)
        Me.btnbnk.Name = "btnbnk"
        Me.btnbnk.Size = New System.Drawing.Size(173, 28)
        Me.btnbnk.TabIndex = 16
        Me.btnbnk.Text = "Banka Hesapları - Slipler"
        Me.btnbnk.UseVisualStyleBackColor = False
        '
        'btnggk
        '
        Me.btnggk.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnggk.Location = New System.Drawing.Point(7, 180)
        Me.btnggk.Name = "btnggk"
        Me.btnggk.Size = New System.Drawing.Size(173, 28)
        Me.btnggk.TabIndex = 14
        Me.btnggk.Text = "Gelir ve Giderler"
        Me.btnggk.UseVisualStyleBackColor = False
        '
        'chk_neprs
        '
        Me.chk_neprs.AutoSize = True
        Me.chk_neprs.Location = New System.Drawing.Point(190, 153)
        Me.chk_neprs.Name = "chk_neprs"
        Me.chk_neprs.Size = New System.Drawing.Size(49, 17)
        Me.chk_neprs.TabIndex = 13
        Me.chk_neprs.Text = "NBD"
        Me.chk_neprs.UseVisualStyleBackColor = True
        '
        'btnprs
        '
        Me.btnprs.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnprs.Location = New System.Drawing.Point(7, 147)
        Me.btnprs.Name = "btnprs"
        Me.btnprs.Size = New System.Drawing.Size(173, 28)
        Me.btnprs.TabIndex = 12
        Me.btnprs.Text = "Personeller"
        Me.btnprs.UseVisualStyleBackColor = False
        '
        'chk_nepch
        '
        Me.chk_nepch.AutoSize = True
        Me.chk_nepch.Location = New System.Drawing.Point(190, 120)
        Me.chk_nepch.Name = "chk_nepch"
        Me.chk_nepch.Size = New System.Drawing.Size(49, 17)
        Me.chk_nepch.TabIndex = 11
        Me.chk_nepch.Text = "NBD"
        Me.chk_nepch.UseVisualStyleBackColor = True
        '
        'btnpch
        '
        Me.btnpch.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnpch.Location = New System.Drawing.Point(7, 114)
        Me.btnpch.Name = "btnpch"
        Me.btnpch.Size = New System.Drawing.Size(173, 28)
        Me.btnpch.TabIndex = 10
        Me.btnpch.Text = "Perakende C/H"
        Me.btnpch.UseVisualStyleBackColor = False
        '
        'btnchk
        '
        Me.btnchk.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnchk.Location = New System.Drawing.Point(7, 81)
        Me.btnchk.Name = "btnchk"
        Me.btnchk.Size = New System.Drawing.Size(173, 28)
        Me.btnchk.TabIndex = 7
        Me.btnchk.Text = "Müşteri ve Satıcılar"
        Me.btnchk.UseVisualStyleBackColor = False
        '
        'chk_emne
        '
        Me.chk_emne.AutoSize = True
        Me.chk_emne.Location = New System.Drawing.Point(190, 54)
        Me.chk_emne.Name = "chk_emne"
        Me.chk_emne.Size = New System.Drawing.Size(49, 17)
        Me.chk_emne.TabIndex = 6
        Me.chk_emne.Text = "NBD"
        Me.chk_emne.UseVisualStyleBackColor = True
        '
        'btnemt
        '
        Me.btnemt.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnemt.Location = New System.Drawing.Point(7, 48)
        Me.btnemt.Name = "btnemt"
        Me.btnemt.Size = New System.Drawing.Size(173, 28)
        Me.btnemt.TabIndex = 5
        Me.btnemt.Text = "Emtia Stoklar"
        Me.btnemt.UseVisualStyleBackColor = False
        '
        'chk_akne
        '
        Me.chk_akne.AutoSize = True
        Me.chk_akne.Location = New System.Drawing.Point(190, 21)
        Me.chk_akne.Name = "chk_akne"
        Me.chk_akne.Size = New System.Drawing.Size(49, 17)
        Me.chk_akne.TabIndex = 4
        Me.chk_akne.Text = "NBD"
        Me.chk_akne.UseVisualStyleBackColor = True
        '
        'btnakr
        '
        Me.btnakr.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnakr.Location = New System.Drawing.Point(7, 15)
        Me.btnakr.Name = "btnakr"
        Me.btnakr.Size = New System.Drawing.Size(173, 28)
        Me.btnakr.TabIndex = 3
        Me.btnakr.Text = "Akaryakıt Stoklar"
        Me.btnakr.UseVisualStyleBackColor = False
        '
        'lvc
        '
        Me.lvc.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkodx, Me.xbakiyex, Me.xgrpintx, Me.xsnfintx, Me.xmiktarx})
        Me.lvc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvc.FullRowSelect = True
        Me.lvc.GridLines = True
        Me.lvc.HideSelection = False
        Me.lvc.Location = New System.Drawing.Point(950, 12)
        Me.lvc.MultiSelect = False
        Me.lvc.Name = "lvc"
        Me.lvc.Size = New System.Drawing.Size(235, 39)
        Me.lvc.TabIndex = 27
        Me.lvc.UseCompatibleStateImageBehavior = False
        Me.lvc.View = System.Windows.Forms.View.Details
        Me.lvc.Visible = False
        '
        'xkodx
        '
        Me.xkodx.Text = "Kod"
        Me.xkodx.Width = 90
        '
        'xbakiyex
        '
        Me.xbakiyex.Text = "Bakiye"
        Me.xbakiyex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbakiyex.Width = 100
        '
        'xgrpintx
        '
        Me.xgrpintx.Text = "G.INT"
        Me.xgrpintx.Width = 70
        '
        'xsnfintx
        '
        Me.xsnfintx.Text = "SNIF INT"
        Me.xsnfintx.Width = 80
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "ST Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarx.Width = 90
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator1, Me.prbar, Me.ToolStripSeparator2, Me.tlme})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 557)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(884, 31)
        Me.ToolStrip1.TabIndex = 30
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(65, 28)
        Me.ToolStripButton1.Text = "Kapat"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'prbar
        '
        Me.prbar.Name = "prbar"
        Me.prbar.Size = New System.Drawing.Size(100, 28)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'tlme
        '
        Me.tlme.Name = "tlme"
        Me.tlme.Size = New System.Drawing.Size(99, 28)
        Me.tlme.Text = "İşlem Bekleniyor.."
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 551)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(884, 6)
        Me.Panel4.TabIndex = 31
        '
        'dttarih
        '
        Me.dttarih.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttarih.Location = New System.Drawing.Point(223, 49)
        Me.dttarih.Name = "dttarih"
        Me.dttarih.Size = New System.Drawing.Size(86, 23)
        Me.dttarih.TabIndex = 35
        '
        'frm_zzdevir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 588)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.lvc)
        Me.Controls.Add(Me.Gbox3)
        Me.Controls.Add(Me.Gbox2)
        Me.Controls.Add(Me.Gbox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_zzdevir"
        Me.Text = "2016-2018 Devir"
        Me.Gbox1.ResumeLayout(False)
        Me.Gbox1.PerformLayout()
        Me.Gbox2.ResumeLayout(False)
        Me.Gbox2.PerformLayout()
        Me.Gbox3.ResumeLayout(False)
        Me.Gbox3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
