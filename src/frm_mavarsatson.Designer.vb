<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_mavarsatson
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_mavarsatson))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbltutar = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabC1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblislemid = New System.Windows.Forms.Label()
        Me.lblsatiade = New System.Windows.Forms.Label()
        Me.lblvprsad = New System.Windows.Forms.Label()
        Me.lblvprskod = New System.Windows.Forms.Label()
        Me.lblvkasa = New System.Windows.Forms.Label()
        Me.lblvrdid = New System.Windows.Forms.Label()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnvrsye = New System.Windows.Forms.Button()
        Me.btnkkt = New System.Windows.Forms.Button()
        Me.btnnakit = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnnakgeri = New System.Windows.Forms.Button()
        Me.btnnaktamam = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtkalan = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtalinan = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lblkomyuzde = New System.Windows.Forms.Label()
        Me.lblvade = New System.Windows.Forms.Label()
        Me.lblhesapkod = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnkktkaydet = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbkriter = New System.Windows.Forms.ComboBox()
        Me.cmbpos = New System.Windows.Forms.ComboBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lblchgrpint1 = New System.Windows.Forms.Label()
        Me.lblchbakiye1 = New System.Windows.Forms.Label()
        Me.lblchkod1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnvkaydet = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.lblchkulllimit = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblchfisvade = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbch = New System.Windows.Forms.ComboBox()
        Me.Panel1.SuspendLayout()
        Me.TabC1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Teal
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lbltutar)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(352, 51)
        Me.Panel1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(312, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 35)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "TL"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbltutar
        '
        Me.lbltutar.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltutar.ForeColor = System.Drawing.Color.White
        Me.lbltutar.Location = New System.Drawing.Point(112, 7)
        Me.lbltutar.Name = "lbltutar"
        Me.lbltutar.Size = New System.Drawing.Size(201, 35)
        Me.lbltutar.TabIndex = 1
        Me.lbltutar.Text = "0,00"
        Me.lbltutar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Liste Toplamı"
        '
        'TabC1
        '
        Me.TabC1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabC1.Controls.Add(Me.TabPage1)
        Me.TabC1.Controls.Add(Me.TabPage2)
        Me.TabC1.Controls.Add(Me.TabPage3)
        Me.TabC1.Controls.Add(Me.TabPage4)
        Me.TabC1.Location = New System.Drawing.Point(-3, 50)
        Me.TabC1.Name = "TabC1"
        Me.TabC1.SelectedIndex = 0
        Me.TabC1.Size = New System.Drawing.Size(358, 260)
        Me.TabC1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnvazgec)
        Me.TabPage1.Controls.Add(Me.btnvrsye)
        Me.TabPage1.Controls.Add(Me.btnkkt)
        Me.TabPage1.Controls.Add(Me.btnnakit)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(350, 234)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Ödeme Şekli"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lblislemid
        '
        Me.lblislemid.AutoSize = True
        Me.lblislemid.Location = New System.Drawing.Point(264, 318)
        Me.lblislemid.Name = "lblislemid"
        Me.lblislemid.Size = New System.Drawing.Size(13, 13)
        Me.lblislemid.TabIndex = 9
        Me.lblislemid.Text = "0"
        Me.lblislemid.Visible = False
        '
        'lblsatiade
        '
        Me.lblsatiade.AutoSize = True
        Me.lblsatiade.Location = New System.Drawing.Point(223, 319)
        Me.lblsatiade.Name = "lblsatiade"
        Me.lblsatiade.Size = New System.Drawing.Size(13, 13)
        Me.lblsatiade.TabIndex = 8
        Me.lblsatiade.Text = "0"
        Me.lblsatiade.Visible = False
        '
        'lblvprsad
        '
        Me.lblvprsad.AutoSize = True
        Me.lblvprsad.Location = New System.Drawing.Point(45, 320)
        Me.lblvprsad.Name = "lblvprsad"
        Me.lblvprsad.Size = New System.Drawing.Size(13, 13)
        Me.lblvprsad.TabIndex = 7
        Me.lblvprsad.Text = "0"
        Me.lblvprsad.Visible = False
        '
        'lblvprskod
        '
        Me.lblvprskod.AutoSize = True
        Me.lblvprskod.Location = New System.Drawing.Point(108, 320)
        Me.lblvprskod.Name = "lblvprskod"
        Me.lblvprskod.Size = New System.Drawing.Size(13, 13)
        Me.lblvprskod.TabIndex = 6
        Me.lblvprskod.Text = "0"
        Me.lblvprskod.Visible = False
        '
        'lblvkasa
        '
        Me.lblvkasa.AutoSize = True
        Me.lblvkasa.Location = New System.Drawing.Point(187, 314)
        Me.lblvkasa.Name = "lblvkasa"
        Me.lblvkasa.Size = New System.Drawing.Size(13, 13)
        Me.lblvkasa.TabIndex = 5
        Me.lblvkasa.Text = "0"
        Me.lblvkasa.Visible = False
        '
        'lblvrdid
        '
        Me.lblvrdid.AutoSize = True
        Me.lblvrdid.Location = New System.Drawing.Point(150, 316)
        Me.lblvrdid.Name = "lblvrdid"
        Me.lblvrdid.Size = New System.Drawing.Size(13, 13)
        Me.lblvrdid.TabIndex = 4
        Me.lblvrdid.Text = "0"
        Me.lblvrdid.Visible = False
        '
        'btnvazgec
        '
        Me.btnvazgec.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnvazgec.Location = New System.Drawing.Point(16, 119)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(10, 8, 10, 8)
        Me.btnvazgec.Size = New System.Drawing.Size(151, 79)
        Me.btnvazgec.TabIndex = 3
        Me.btnvazgec.Text = "Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'btnvrsye
        '
        Me.btnvrsye.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnvrsye.Image = CType(resources.GetObject("btnvrsye.Image"), System.Drawing.Image)
        Me.btnvrsye.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnvrsye.Location = New System.Drawing.Point(184, 119)
        Me.btnvrsye.Name = "btnvrsye"
        Me.btnvrsye.Padding = New System.Windows.Forms.Padding(10, 8, 10, 8)
        Me.btnvrsye.Size = New System.Drawing.Size(151, 79)
        Me.btnvrsye.TabIndex = 2
        Me.btnvrsye.Text = "C/H Veresiye"
        Me.btnvrsye.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnvrsye.UseVisualStyleBackColor = True
        '
        'btnkkt
        '
        Me.btnkkt.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnkkt.Image = CType(resources.GetObject("btnkkt.Image"), System.Drawing.Image)
        Me.btnkkt.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnkkt.Location = New System.Drawing.Point(184, 22)
        Me.btnkkt.Name = "btnkkt"
        Me.btnkkt.Padding = New System.Windows.Forms.Padding(10, 8, 10, 8)
        Me.btnkkt.Size = New System.Drawing.Size(151, 79)
        Me.btnkkt.TabIndex = 1
        Me.btnkkt.Text = "Kredi Kartlı Ödeme"
        Me.btnkkt.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnkkt.UseVisualStyleBackColor = True
        '
        'btnnakit
        '
        Me.btnnakit.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnnakit.Image = CType(resources.GetObject("btnnakit.Image"), System.Drawing.Image)
        Me.btnnakit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnnakit.Location = New System.Drawing.Point(16, 22)
        Me.btnnakit.Name = "btnnakit"
        Me.btnnakit.Padding = New System.Windows.Forms.Padding(10, 8, 10, 8)
        Me.btnnakit.Size = New System.Drawing.Size(151, 79)
        Me.btnnakit.TabIndex = 0
        Me.btnnakit.Text = "Nakit Ödeme"
        Me.btnnakit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnnakit.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnnakgeri)
        Me.TabPage2.Controls.Add(Me.btnnaktamam)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(350, 234)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Nakit"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnnakgeri
        '
        Me.btnnakgeri.Image = CType(resources.GetObject("btnnakgeri.Image"), System.Drawing.Image)
        Me.btnnakgeri.Location = New System.Drawing.Point(18, 155)
        Me.btnnakgeri.Name = "btnnakgeri"
        Me.btnnakgeri.Size = New System.Drawing.Size(85, 42)
        Me.btnnakgeri.TabIndex = 3
        Me.btnnakgeri.UseVisualStyleBackColor = True
        '
        'btnnaktamam
        '
        Me.btnnaktamam.Image = CType(resources.GetObject("btnnaktamam.Image"), System.Drawing.Image)
        Me.btnnaktamam.Location = New System.Drawing.Point(244, 155)
        Me.btnnaktamam.Name = "btnnaktamam"
        Me.btnnaktamam.Size = New System.Drawing.Size(85, 42)
        Me.btnnaktamam.TabIndex = 2
        Me.btnnaktamam.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtkalan)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtalinan)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(311, 115)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'txtkalan
        '
        Me.txtkalan.Enabled = False
        Me.txtkalan.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkalan.Location = New System.Drawing.Point(85, 64)
        Me.txtkalan.MaxLength = 14
        Me.txtkalan.Name = "txtkalan"
        Me.txtkalan.Size = New System.Drawing.Size(200, 30)
        Me.txtkalan.TabIndex = 3
        Me.txtkalan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(8, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 18)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Para Üstü :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtalinan
        '
        Me.txtalinan.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtalinan.Location = New System.Drawing.Point(85, 19)
        Me.txtalinan.MaxLength = 14
        Me.txtalinan.Name = "txtalinan"
        Me.txtalinan.Size = New System.Drawing.Size(200, 30)
        Me.txtalinan.TabIndex = 1
        Me.txtalinan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(8, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Alınan :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lblkomyuzde)
        Me.TabPage3.Controls.Add(Me.lblvade)
        Me.TabPage3.Controls.Add(Me.lblhesapkod)
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Controls.Add(Me.btnkktkaydet)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(350, 234)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "KKT"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lblkomyuzde
        '
        Me.lblkomyuzde.AutoSize = True
        Me.lblkomyuzde.Location = New System.Drawing.Point(179, 175)
        Me.lblkomyuzde.Name = "lblkomyuzde"
        Me.lblkomyuzde.Size = New System.Drawing.Size(13, 13)
        Me.lblkomyuzde.TabIndex = 8
        Me.lblkomyuzde.Text = "0"
        Me.lblkomyuzde.Visible = False
        '
        'lblvade
        '
        Me.lblvade.AutoSize = True
        Me.lblvade.Location = New System.Drawing.Point(147, 180)
        Me.lblvade.Name = "lblvade"
        Me.lblvade.Size = New System.Drawing.Size(13, 13)
        Me.lblvade.TabIndex = 7
        Me.lblvade.Text = "0"
        Me.lblvade.Visible = False
        '
        'lblhesapkod
        '
        Me.lblhesapkod.AutoSize = True
        Me.lblhesapkod.Location = New System.Drawing.Point(141, 153)
        Me.lblhesapkod.Name = "lblhesapkod"
        Me.lblhesapkod.Size = New System.Drawing.Size(13, 13)
        Me.lblhesapkod.TabIndex = 6
        Me.lblhesapkod.Text = "0"
        Me.lblhesapkod.Visible = False
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(13, 160)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 42)
        Me.Button1.TabIndex = 5
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnkktkaydet
        '
        Me.btnkktkaydet.Image = CType(resources.GetObject("btnkktkaydet.Image"), System.Drawing.Image)
        Me.btnkktkaydet.Location = New System.Drawing.Point(253, 160)
        Me.btnkktkaydet.Name = "btnkktkaydet"
        Me.btnkktkaydet.Size = New System.Drawing.Size(85, 42)
        Me.btnkktkaydet.TabIndex = 4
        Me.btnkktkaydet.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.cmbkriter)
        Me.GroupBox2.Controls.Add(Me.cmbpos)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(325, 123)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(6, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 18)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Kart Tipi :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(6, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 18)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Pos :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbkriter
        '
        Me.cmbkriter.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.cmbkriter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbkriter.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbkriter.FormattingEnabled = True
        Me.cmbkriter.Location = New System.Drawing.Point(84, 67)
        Me.cmbkriter.Name = "cmbkriter"
        Me.cmbkriter.Size = New System.Drawing.Size(232, 27)
        Me.cmbkriter.TabIndex = 2
        '
        'cmbpos
        '
        Me.cmbpos.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.cmbpos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpos.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbpos.FormattingEnabled = True
        Me.cmbpos.Location = New System.Drawing.Point(84, 29)
        Me.cmbpos.Name = "cmbpos"
        Me.cmbpos.Size = New System.Drawing.Size(232, 27)
        Me.cmbpos.TabIndex = 1
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lblchgrpint1)
        Me.TabPage4.Controls.Add(Me.lblchbakiye1)
        Me.TabPage4.Controls.Add(Me.lblchkod1)
        Me.TabPage4.Controls.Add(Me.Button2)
        Me.TabPage4.Controls.Add(Me.btnvkaydet)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(350, 234)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "VRS"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lblchgrpint1
        '
        Me.lblchgrpint1.AutoSize = True
        Me.lblchgrpint1.Location = New System.Drawing.Point(167, 177)
        Me.lblchgrpint1.Name = "lblchgrpint1"
        Me.lblchgrpint1.Size = New System.Drawing.Size(13, 13)
        Me.lblchgrpint1.TabIndex = 11
        Me.lblchgrpint1.Text = "0"
        Me.lblchgrpint1.Visible = False
        '
        'lblchbakiye1
        '
        Me.lblchbakiye1.AutoSize = True
        Me.lblchbakiye1.Location = New System.Drawing.Point(187, 166)
        Me.lblchbakiye1.Name = "lblchbakiye1"
        Me.lblchbakiye1.Size = New System.Drawing.Size(13, 13)
        Me.lblchbakiye1.TabIndex = 10
        Me.lblchbakiye1.Text = "0"
        Me.lblchbakiye1.Visible = False
        '
        'lblchkod1
        '
        Me.lblchkod1.AutoSize = True
        Me.lblchkod1.Location = New System.Drawing.Point(148, 164)
        Me.lblchkod1.Name = "lblchkod1"
        Me.lblchkod1.Size = New System.Drawing.Size(13, 13)
        Me.lblchkod1.TabIndex = 9
        Me.lblchkod1.Text = "0"
        Me.lblchkod1.Visible = False
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(13, 160)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(85, 42)
        Me.Button2.TabIndex = 8
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btnvkaydet
        '
        Me.btnvkaydet.Image = CType(resources.GetObject("btnvkaydet.Image"), System.Drawing.Image)
        Me.btnvkaydet.Location = New System.Drawing.Point(253, 160)
        Me.btnvkaydet.Name = "btnvkaydet"
        Me.btnvkaydet.Size = New System.Drawing.Size(85, 42)
        Me.btnvkaydet.TabIndex = 7
        Me.btnvkaydet.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.lblchkulllimit)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.lblchfisvade)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.cmbch)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(337, 123)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(278, 8)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(54, 21)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "Yenile"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'lblchkulllimit
        '
        Me.lblchkulllimit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblchkulllimit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblchkulllimit.ForeColor = System.Drawing.Color.Gray
        Me.lblchkulllimit.Location = New System.Drawing.Point(88, 94)
        Me.lblchkulllimit.Name = "lblchkulllimit"
        Me.lblchkulllimit.Size = New System.Drawing.Size(93, 21)
        Me.lblchkulllimit.TabIndex = 7
        Me.lblchkulllimit.Text = "0"
        Me.lblchkulllimit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(12, 94)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 21)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "K.Limit :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblchfisvade
        '
        Me.lblchfisvade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblchfisvade.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblchfisvade.ForeColor = System.Drawing.Color.Gray
        Me.lblchfisvade.Location = New System.Drawing.Point(88, 68)
        Me.lblchfisvade.Name = "lblchfisvade"
        Me.lblchfisvade.Size = New System.Drawing.Size(93, 21)
        Me.lblchfisvade.TabIndex = 5
        Me.lblchfisvade.Text = "0"
        Me.lblchfisvade.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(12, 68)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 21)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Fiş Vadesi :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(6, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 17)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Müşteri"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbch
        '
        Me.cmbch.BackColor = System.Drawing.Color.White
        Me.cmbch.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbch.FormattingEnabled = True
        Me.cmbch.Location = New System.Drawing.Point(9, 29)
        Me.cmbch.Name = "cmbch"
        Me.cmbch.Size = New System.Drawing.Size(322, 27)
        Me.cmbch.TabIndex = 1
        '
        'frm_mavarsatson
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(352, 336)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblislemid)
        Me.Controls.Add(Me.TabC1)
        Me.Controls.Add(Me.lblsatiade)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblvprsad)
        Me.Controls.Add(Me.lblvprskod)
        Me.Controls.Add(Me.lblvrdid)
        Me.Controls.Add(Me.lblvkasa)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_mavarsatson"
        Me.Text = "Market Satış Sonu İşlemi"
        Me.Panel1.ResumeLayout(False)
        Me.TabC1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbltutar As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabC1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents btnvrsye As System.Windows.Forms.Button
    Friend WithEvents btnkkt As System.Windows.Forms.Button
    Friend WithEvents btnnakit As System.Windows.Forms.Button
    Friend WithEvents lblvrdid As System.Windows.Forms.Label
    Friend WithEvents lblvkasa As System.Windows.Forms.Label
    Friend WithEvents lblvprsad As System.Windows.Forms.Label
    Friend WithEvents lblvprskod As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtkalan As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtalinan As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnnakgeri As System.Windows.Forms.Button
    Friend WithEvents btnnaktamam As System.Windows.Forms.Button
    Friend WithEvents lblsatiade As System.Windows.Forms.Label
    Friend WithEvents lblislemid As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnkktkaydet As System.Windows.Forms.Button
    Friend WithEvents cmbkriter As System.Windows.Forms.ComboBox
    Friend WithEvents cmbpos As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblhesapkod As System.Windows.Forms.Label
    Friend WithEvents lblvade As System.Windows.Forms.Label
    Friend WithEvents lblkomyuzde As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnvkaydet As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblchkulllimit As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblchfisvade As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbch As System.Windows.Forms.ComboBox
    Friend WithEvents lblchkod1 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents lblchbakiye1 As System.Windows.Forms.Label
    Friend WithEvents lblchgrpint1 As System.Windows.Forms.Label
End Class
