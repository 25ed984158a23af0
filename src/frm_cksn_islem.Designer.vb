<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cksn_islem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cksn_islem))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dtsaat = New System.Windows.Forms.DateTimePicker()
        Me.cmbkasa = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbltahsiltutar = New System.Windows.Forms.Label()
        Me.lblmasrafkod = New System.Windows.Forms.Label()
        Me.btnkaydet1 = New System.Windows.Forms.Button()
        Me.btnkapat1 = New System.Windows.Forms.Button()
        Me.lblcekid = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtmasraf = New System.Windows.Forms.TextBox()
        Me.cmbgider = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.dttarih = New System.Windows.Forms.DateTimePicker()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblbnkkod = New System.Windows.Forms.Label()
        Me.btnkaydettks = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cmbbankahsp = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dttarihtks = New System.Windows.Forms.DateTimePicker()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lbltkshesapkod = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnkaydettaktahsil = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txttakmasraf = New System.Windows.Forms.TextBox()
        Me.cmbgidertak = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dttahtak = New System.Windows.Forms.DateTimePicker()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lblchgrpint = New System.Windows.Forms.Label()
        Me.lblcirochkod = New System.Windows.Forms.Label()
        Me.btnkaydetciro = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.cmbch = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.dtcirotarih = New System.Windows.Forms.DateTimePicker()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.lblhspkod = New System.Windows.Forms.Label()
        Me.btnkaydetodeme = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.cmbodeyer = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.dtodetarih = New System.Windows.Forms.DateTimePicker()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblchad = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblchkod = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbltutar = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblvade = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblcekno = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(4, 114)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(408, 207)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dtsaat)
        Me.TabPage1.Controls.Add(Me.cmbkasa)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.lbltahsiltutar)
        Me.TabPage1.Controls.Add(Me.lblmasrafkod)
        Me.TabPage1.Controls.Add(Me.btnkaydet1)
        Me.TabPage1.Controls.Add(Me.btnkapat1)
        Me.TabPage1.Controls.Add(Me.lblcekid)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtmasraf)
        Me.TabPage1.Controls.Add(Me.cmbgider)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.dttarih)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(400, 181)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Çek Tahsilatı"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dtsaat
        '
        Me.dtsaat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtsaat.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtsaat.Location = New System.Drawing.Point(283, 39)
        Me.dtsaat.Name = "dtsaat"
        Me.dtsaat.Size = New System.Drawing.Size(72, 23)
        Me.dtsaat.TabIndex = 198
        Me.dtsaat.Visible = False
        '
        'cmbkasa
        '
        Me.cmbkasa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbkasa.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbkasa.FormattingEnabled = True
        Me.cmbkasa.Location = New System.Drawing.Point(97, 105)
        Me.cmbkasa.Name = "cmbkasa"
        Me.cmbkasa.Size = New System.Drawing.Size(296, 24)
        Me.cmbkasa.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(8, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 17)
        Me.Label3.TabIndex = 197
        Me.Label3.Text = "Kasa :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltahsiltutar
        '
        Me.lbltahsiltutar.AutoSize = True
        Me.lbltahsiltutar.Location = New System.Drawing.Point(280, 18)
        Me.lbltahsiltutar.Name = "lbltahsiltutar"
        Me.lbltahsiltutar.Size = New System.Drawing.Size(13, 13)
        Me.lbltahsiltutar.TabIndex = 195
        Me.lbltahsiltutar.Text = "0"
        Me.lbltahsiltutar.Visible = False
        '
        'lblmasrafkod
        '
        Me.lblmasrafkod.AutoSize = True
        Me.lblmasrafkod.Location = New System.Drawing.Point(299, 18)
        Me.lblmasrafkod.Name = "lblmasrafkod"
        Me.lblmasrafkod.Size = New System.Drawing.Size(13, 13)
        Me.lblmasrafkod.TabIndex = 194
        Me.lblmasrafkod.Text = "0"
        Me.lblmasrafkod.Visible = False
        '
        'btnkaydet1
        '
        Me.btnkaydet1.Image = CType(resources.GetObject("btnkaydet1.Image"), System.Drawing.Image)
        Me.btnkaydet1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet1.Location = New System.Drawing.Point(227, 135)
        Me.btnkaydet1.Name = "btnkaydet1"
        Me.btnkaydet1.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnkaydet1.Size = New System.Drawing.Size(84, 29)
        Me.btnkaydet1.TabIndex = 12
        Me.btnkaydet1.Text = "&Kaydet"
        Me.btnkaydet1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet1.UseVisualStyleBackColor = True
        '
        'btnkapat1
        '
        Me.btnkapat1.Image = CType(resources.GetObject("btnkapat1.Image"), System.Drawing.Image)
        Me.btnkapat1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat1.Location = New System.Drawing.Point(316, 135)
        Me.btnkapat1.Name = "btnkapat1"
        Me.btnkapat1.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat1.Size = New System.Drawing.Size(77, 29)
        Me.btnkapat1.TabIndex = 13
        Me.btnkapat1.Text = "Kapa&t"
        Me.btnkapat1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat1.UseVisualStyleBackColor = True
        '
        'lblcekid
        '
        Me.lblcekid.AutoSize = True
        Me.lblcekid.Location = New System.Drawing.Point(254, 14)
        Me.lblcekid.Name = "lblcekid"
        Me.lblcekid.Size = New System.Drawing.Size(13, 13)
        Me.lblcekid.TabIndex = 191
        Me.lblcekid.Text = "0"
        Me.lblcekid.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(8, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 17)
        Me.Label1.TabIndex = 190
        Me.Label1.Text = "İşlem Masrafı :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtmasraf
        '
        Me.txtmasraf.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtmasraf.ForeColor = System.Drawing.Color.Red
        Me.txtmasraf.Location = New System.Drawing.Point(97, 42)
        Me.txtmasraf.MaxLength = 14
        Me.txtmasraf.Name = "txtmasraf"
        Me.txtmasraf.Size = New System.Drawing.Size(101, 23)
        Me.txtmasraf.TabIndex = 9
        Me.txtmasraf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbgider
        '
        Me.cmbgider.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgider.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbgider.FormattingEnabled = True
        Me.cmbgider.Location = New System.Drawing.Point(97, 73)
        Me.cmbgider.Name = "cmbgider"
        Me.cmbgider.Size = New System.Drawing.Size(296, 24)
        Me.cmbgider.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(8, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 17)
        Me.Label10.TabIndex = 188
        Me.Label10.Text = "Masraf Kartı :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(8, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(86, 17)
        Me.Label13.TabIndex = 186
        Me.Label13.Text = "Tarih :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dttarih
        '
        Me.dttarih.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttarih.Location = New System.Drawing.Point(97, 11)
        Me.dttarih.Name = "dttarih"
        Me.dttarih.Size = New System.Drawing.Size(101, 23)
        Me.dttarih.TabIndex = 8
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblbnkkod)
        Me.TabPage2.Controls.Add(Me.btnkaydettks)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.cmbbankahsp)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.dttarihtks)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(400, 181)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Takasa Ver"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblbnkkod
        '
        Me.lblbnkkod.AutoSize = True
        Me.lblbnkkod.Location = New System.Drawing.Point(247, 91)
        Me.lblbnkkod.Name = "lblbnkkod"
        Me.lblbnkkod.Size = New System.Drawing.Size(13, 13)
        Me.lblbnkkod.TabIndex = 191
        Me.lblbnkkod.Text = "0"
        Me.lblbnkkod.Visible = False
        '
        'btnkaydettks
        '
        Me.btnkaydettks.Image = CType(resources.GetObject("btnkaydettks.Image"), System.Drawing.Image)
        Me.btnkaydettks.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydettks.Location = New System.Drawing.Point(226, 135)
        Me.btnkaydettks.Name = "btnkaydettks"
        Me.btnkaydettks.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnkaydettks.Size = New System.Drawing.Size(84, 29)
        Me.btnkaydettks.TabIndex = 18
        Me.btnkaydettks.Text = "&Kaydet"
        Me.btnkaydettks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydettks.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(315, 135)
        Me.Button2.Name = "Button2"
        Me.Button2.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Button2.Size = New System.Drawing.Size(77, 29)
        Me.Button2.TabIndex = 19
        Me.Button2.Text = "Kapa&t"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cmbbankahsp
        '
        Me.cmbbankahsp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbbankahsp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbbankahsp.FormattingEnabled = True
        Me.cmbbankahsp.Location = New System.Drawing.Point(96, 40)
        Me.cmbbankahsp.Name = "cmbbankahsp"
        Me.cmbbankahsp.Size = New System.Drawing.Size(296, 24)
        Me.cmbbankahsp.TabIndex = 17
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(7, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 17)
        Me.Label6.TabIndex = 190
        Me.Label6.Text = "Banka Hesabı :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(7, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 17)
        Me.Label4.TabIndex = 188
        Me.Label4.Text = "Tarih :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dttarihtks
        '
        Me.dttarihtks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttarihtks.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttarihtks.Location = New System.Drawing.Point(96, 11)
        Me.dttarihtks.Name = "dttarihtks"
        Me.dttarihtks.Size = New System.Drawing.Size(101, 23)
        Me.dttarihtks.TabIndex = 16
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lbltkshesapkod)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.btnkaydettaktahsil)
        Me.TabPage3.Controls.Add(Me.Button3)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.txttakmasraf)
        Me.TabPage3.Controls.Add(Me.cmbgidertak)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.dttahtak)
        Me.TabPage3.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(400, 181)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Takastan Tahsil"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lbltkshesapkod
        '
        Me.lbltkshesapkod.BackColor = System.Drawing.Color.White
        Me.lbltkshesapkod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbltkshesapkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltkshesapkod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbltkshesapkod.Location = New System.Drawing.Point(97, 111)
        Me.lbltkshesapkod.Name = "lbltkshesapkod"
        Me.lbltkshesapkod.Size = New System.Drawing.Size(101, 20)
        Me.lbltkshesapkod.TabIndex = 200
        Me.lbltkshesapkod.Text = "?"
        Me.lbltkshesapkod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(8, 113)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(86, 17)
        Me.Label15.TabIndex = 199
        Me.Label15.Text = "Hesap Kodu :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnkaydettaktahsil
        '
        Me.btnkaydettaktahsil.Image = CType(resources.GetObject("btnkaydettaktahsil.Image"), System.Drawing.Image)
        Me.btnkaydettaktahsil.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydettaktahsil.Location = New System.Drawing.Point(227, 135)
        Me.btnkaydettaktahsil.Name = "btnkaydettaktahsil"
        Me.btnkaydettaktahsil.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnkaydettaktahsil.Size = New System.Drawing.Size(84, 29)
        Me.btnkaydettaktahsil.TabIndex = 25
        Me.btnkaydettaktahsil.Text = "&Kaydet"
        Me.btnkaydettaktahsil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydettaktahsil.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(316, 135)
        Me.Button3.Name = "Button3"
        Me.Button3.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Button3.Size = New System.Drawing.Size(77, 29)
        Me.Button3.TabIndex = 26
        Me.Button3.Text = "Kapa&t"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(8, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 17)
        Me.Label8.TabIndex = 196
        Me.Label8.Text = "İşlem Masrafı :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txttakmasraf
        '
        Me.txttakmasraf.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttakmasraf.ForeColor = System.Drawing.Color.Red
        Me.txttakmasraf.Location = New System.Drawing.Point(97, 42)
        Me.txttakmasraf.MaxLength = 14
        Me.txttakmasraf.Name = "txttakmasraf"
        Me.txttakmasraf.Size = New System.Drawing.Size(101, 23)
        Me.txttakmasraf.TabIndex = 23
        Me.txttakmasraf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbgidertak
        '
        Me.cmbgidertak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgidertak.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbgidertak.FormattingEnabled = True
        Me.cmbgidertak.Location = New System.Drawing.Point(97, 73)
        Me.cmbgidertak.Name = "cmbgidertak"
        Me.cmbgidertak.Size = New System.Drawing.Size(296, 24)
        Me.cmbgidertak.TabIndex = 24
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(8, 76)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 17)
        Me.Label11.TabIndex = 195
        Me.Label11.Text = "Masraf Kartı :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(8, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 17)
        Me.Label14.TabIndex = 194
        Me.Label14.Text = "Tarih :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dttahtak
        '
        Me.dttahtak.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttahtak.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttahtak.Location = New System.Drawing.Point(97, 11)
        Me.dttahtak.Name = "dttahtak"
        Me.dttahtak.Size = New System.Drawing.Size(101, 23)
        Me.dttahtak.TabIndex = 22
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lblchgrpint)
        Me.TabPage4.Controls.Add(Me.lblcirochkod)
        Me.TabPage4.Controls.Add(Me.btnkaydetciro)
        Me.TabPage4.Controls.Add(Me.Button4)
        Me.TabPage4.Controls.Add(Me.cmbch)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.dtcirotarih)
        Me.TabPage4.Location = New System.Drawing.Point(4, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(400, 181)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Ciro Et"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lblchgrpint
        '
        Me.lblchgrpint.AutoSize = True
        Me.lblchgrpint.Location = New System.Drawing.Point(126, 94)
        Me.lblchgrpint.Name = "lblchgrpint"
        Me.lblchgrpint.Size = New System.Drawing.Size(13, 13)
        Me.lblchgrpint.TabIndex = 202
        Me.lblchgrpint.Text = "0"
        Me.lblchgrpint.Visible = False
        '
        'lblcirochkod
        '
        Me.lblcirochkod.AutoSize = True
        Me.lblcirochkod.Location = New System.Drawing.Point(94, 94)
        Me.lblcirochkod.Name = "lblcirochkod"
        Me.lblcirochkod.Size = New System.Drawing.Size(13, 13)
        Me.lblcirochkod.TabIndex = 201
        Me.lblcirochkod.Text = "0"
        Me.lblcirochkod.Visible = False
        '
        'btnkaydetciro
        '
        Me.btnkaydetciro.Image = CType(resources.GetObject("btnkaydetciro.Image"), System.Drawing.Image)
        Me.btnkaydetciro.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydetciro.Location = New System.Drawing.Point(227, 135)
        Me.btnkaydetciro.Name = "btnkaydetciro"
        Me.btnkaydetciro.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnkaydetciro.Size = New System.Drawing.Size(84, 29)
        Me.btnkaydetciro.TabIndex = 32
        Me.btnkaydetciro.Text = "&Kaydet"
        Me.btnkaydetciro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydetciro.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(316, 135)
        Me.Button4.Name = "Button4"
        Me.Button4.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Button4.Size = New System.Drawing.Size(77, 29)
        Me.Button4.TabIndex = 33
        Me.Button4.Text = "Kapa&t"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = True
        '
        'cmbch
        '
        Me.cmbch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbch.FormattingEnabled = True
        Me.cmbch.Location = New System.Drawing.Point(97, 41)
        Me.cmbch.Name = "cmbch"
        Me.cmbch.Size = New System.Drawing.Size(296, 24)
        Me.cmbch.TabIndex = 31
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(8, 44)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(86, 17)
        Me.Label16.TabIndex = 194
        Me.Label16.Text = "Cari Hesap :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(8, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(86, 17)
        Me.Label17.TabIndex = 193
        Me.Label17.Text = "Tarih :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtcirotarih
        '
        Me.dtcirotarih.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtcirotarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtcirotarih.Location = New System.Drawing.Point(97, 12)
        Me.dtcirotarih.Name = "dtcirotarih"
        Me.dtcirotarih.Size = New System.Drawing.Size(101, 23)
        Me.dtcirotarih.TabIndex = 30
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.lblhspkod)
        Me.TabPage5.Controls.Add(Me.btnkaydetodeme)
        Me.TabPage5.Controls.Add(Me.Button5)
        Me.TabPage5.Controls.Add(Me.cmbodeyer)
        Me.TabPage5.Controls.Add(Me.Label18)
        Me.TabPage5.Controls.Add(Me.Label19)
        Me.TabPage5.Controls.Add(Me.dtodetarih)
        Me.TabPage5.Location = New System.Drawing.Point(4, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(400, 181)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Çek Ödeme"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lblhspkod
        '
        Me.lblhspkod.AutoSize = True
        Me.lblhspkod.Location = New System.Drawing.Point(59, 101)
        Me.lblhspkod.Name = "lblhspkod"
        Me.lblhspkod.Size = New System.Drawing.Size(13, 13)
        Me.lblhspkod.TabIndex = 195
        Me.lblhspkod.Text = "0"
        Me.lblhspkod.Visible = False
        '
        'btnkaydetodeme
        '
        Me.btnkaydetodeme.Image = CType(resources.GetObject("btnkaydetodeme.Image"), System.Drawing.Image)
        Me.btnkaydetodeme.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydetodeme.Location = New System.Drawing.Point(227, 135)
        Me.btnkaydetodeme.Name = "btnkaydetodeme"
        Me.btnkaydetodeme.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnkaydetodeme.Size = New System.Drawing.Size(84, 29)
        Me.btnkaydetodeme.TabIndex = 38
        Me.btnkaydetodeme.Text = "&Kaydet"
        Me.btnkaydetodeme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydetodeme.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(315, 135)
        Me.Button5.Name = "Button5"
        Me.Button5.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Button5.Size = New System.Drawing.Size(77, 29)
        Me.Button5.TabIndex = 39
        Me.Button5.Text = "Kapa&t"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = True
        '
        'cmbodeyer
        '
        Me.cmbodeyer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbodeyer.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbodeyer.FormattingEnabled = True
        Me.cmbodeyer.Location = New System.Drawing.Point(96, 41)
        Me.cmbodeyer.Name = "cmbodeyer"
        Me.cmbodeyer.Size = New System.Drawing.Size(294, 24)
        Me.cmbodeyer.TabIndex = 37
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(7, 44)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 17)
        Me.Label18.TabIndex = 194
        Me.Label18.Text = "Ödeme Yeri :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(7, 15)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(86, 17)
        Me.Label19.TabIndex = 193
        Me.Label19.Text = "Tarih :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtodetarih
        '
        Me.dtodetarih.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtodetarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtodetarih.Location = New System.Drawing.Point(96, 12)
        Me.dtodetarih.Name = "dtodetarih"
        Me.dtodetarih.Size = New System.Drawing.Size(101, 23)
        Me.dtodetarih.TabIndex = 36
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 338)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(414, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(109, 17)
        Me.ToolStripStatusLabel1.Text = "İşlem Bekleniyor.."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblchad)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.lblchkod)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.lbltutar)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lblvade)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lblcekno)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(406, 103)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'lblchad
        '
        Me.lblchad.BackColor = System.Drawing.Color.White
        Me.lblchad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblchad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblchad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblchad.Location = New System.Drawing.Point(76, 72)
        Me.lblchad.Name = "lblchad"
        Me.lblchad.Size = New System.Drawing.Size(321, 19)
        Me.lblchad.TabIndex = 200
        Me.lblchad.Text = "-"
        Me.lblchad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(8, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 17)
        Me.Label12.TabIndex = 199
        Me.Label12.Text = "C/H Ad :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblchkod
        '
        Me.lblchkod.BackColor = System.Drawing.Color.White
        Me.lblchkod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblchkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblchkod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblchkod.Location = New System.Drawing.Point(291, 43)
        Me.lblchkod.Name = "lblchkod"
        Me.lblchkod.Size = New System.Drawing.Size(106, 19)
        Me.lblchkod.TabIndex = 198
        Me.lblchkod.Text = "0"
        Me.lblchkod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(216, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 17)
        Me.Label9.TabIndex = 197
        Me.Label9.Text = "C/H Kod :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltutar
        '
        Me.lbltutar.BackColor = System.Drawing.Color.White
        Me.lbltutar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbltutar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltutar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbltutar.Location = New System.Drawing.Point(76, 44)
        Me.lbltutar.Name = "lbltutar"
        Me.lbltutar.Size = New System.Drawing.Size(117, 19)
        Me.lbltutar.TabIndex = 196
        Me.lbltutar.Text = "000"
        Me.lbltutar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(8, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 17)
        Me.Label7.TabIndex = 195
        Me.Label7.Text = "Tutar :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblvade
        '
        Me.lblvade.BackColor = System.Drawing.Color.White
        Me.lblvade.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblvade.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblvade.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblvade.Location = New System.Drawing.Point(291, 16)
        Me.lblvade.Name = "lblvade"
        Me.lblvade.Size = New System.Drawing.Size(106, 19)
        Me.lblvade.TabIndex = 194
        Me.lblvade.Text = "000"
        Me.lblvade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(216, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 17)
        Me.Label5.TabIndex = 193
        Me.Label5.Text = "Vadesi :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcekno
        '
        Me.lblcekno.BackColor = System.Drawing.Color.White
        Me.lblcekno.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblcekno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblcekno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblcekno.Location = New System.Drawing.Point(76, 16)
        Me.lblcekno.Name = "lblcekno"
        Me.lblcekno.Size = New System.Drawing.Size(117, 19)
        Me.lblcekno.TabIndex = 192
        Me.lblcekno.Text = "000"
        Me.lblcekno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 17)
        Me.Label2.TabIndex = 191
        Me.Label2.Text = "Çek No :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_cksn_islem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(414, 360)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_cksn_islem"
        Me.Text = "Çek İşlemi"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dttarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbgider As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtmasraf As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblcekno As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblchad As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblchkod As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbltutar As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblvade As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblcekid As System.Windows.Forms.Label
    Friend WithEvents btnkaydet1 As System.Windows.Forms.Button
    Friend WithEvents btnkapat1 As System.Windows.Forms.Button
    Friend WithEvents lblmasrafkod As System.Windows.Forms.Label
    Friend WithEvents lbltahsiltutar As System.Windows.Forms.Label
    Friend WithEvents cmbkasa As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtsaat As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbbankahsp As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dttarihtks As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnkaydettks As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lblbnkkod As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txttakmasraf As System.Windows.Forms.TextBox
    Friend WithEvents cmbgidertak As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dttahtak As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnkaydettaktahsil As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents lbltkshesapkod As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents cmbch As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents dtcirotarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnkaydetciro As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents lblcirochkod As System.Windows.Forms.Label
    Friend WithEvents lblchgrpint As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents btnkaydetodeme As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents cmbodeyer As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents dtodetarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblhspkod As System.Windows.Forms.Label
End Class
