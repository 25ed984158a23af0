<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_akryagbosalt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_akryagbosalt))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_kaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboAbirim = New System.Windows.Forms.ComboBox()
        Me.lblakbrf = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Comboakstok = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Combodep = New System.Windows.Forms.ComboBox()
        Me.Comboebirim = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblembrf = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Combostok = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblakstokkapasite = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblakstokbakiye = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblakstokkod = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblsayacendeks = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.combosayac = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblsayackod = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtakttutar = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtereel = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtcarpa = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtemttutar = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
        Me.txtbelgeno = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.dtsaat = New System.Windows.Forms.DateTimePicker()
        Me.dttarih = New System.Windows.Forms.DateTimePicker()
        Me.lblemtstokkod = New System.Windows.Forms.Label()
        Me.lblemtstokbakiye = New System.Windows.Forms.Label()
        Me.Labelebarkod = New System.Windows.Forms.Label()
        Me.lblak1kod = New System.Windows.Forms.Label()
        Me.lblak1bakiye = New System.Windows.Forms.Label()
        Me.Labelazalanmi = New System.Windows.Forms.Label()
        Me.Labelemtutar = New System.Windows.Forms.Label()
        Me.Labelaktutar = New System.Windows.Forms.Label()
        Me.Labelbirimmal = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 389)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(696, 22)
        Me.StatusStrip1.TabIndex = 10
        Me.StatusStrip1.Text = "StatusStrip1"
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
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(696, 24)
        Me.MenuStrip1.TabIndex = 26
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'cmkaismenu
        '
        Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_kaydet})
        Me.cmkaismenu.Name = "cmkaismenu"
        Me.cmkaismenu.Size = New System.Drawing.Size(60, 20)
        Me.cmkaismenu.Text = "İşlemler"
        '
        'cmm_kaydet
        '
        Me.cmm_kaydet.Image = CType(resources.GetObject("cmm_kaydet.Image"), System.Drawing.Image)
        Me.cmm_kaydet.Name = "cmm_kaydet"
        Me.cmm_kaydet.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmm_kaydet.Size = New System.Drawing.Size(129, 22)
        Me.cmm_kaydet.Text = "Kaydet"
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(522, 352)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(84, 30)
        Me.btnkaydet.TabIndex = 20
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(612, 352)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 30)
        Me.btnkapat.TabIndex = 21
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboAbirim)
        Me.GroupBox2.Controls.Add(Me.lblakbrf)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Comboakstok)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Combodep)
        Me.GroupBox2.Controls.Add(Me.Comboebirim)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.lblembrf)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Combostok)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(7, 26)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(407, 190)
        Me.GroupBox2.TabIndex = 29
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Stok Seçimi"
        '
        'ComboAbirim
        '
        Me.ComboAbirim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboAbirim.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ComboAbirim.ForeColor = System.Drawing.Color.Blue
        Me.ComboAbirim.FormattingEnabled = True
        Me.ComboAbirim.Location = New System.Drawing.Point(86, 151)
        Me.ComboAbirim.Name = "ComboAbirim"
        Me.ComboAbirim.Size = New System.Drawing.Size(118, 22)
        Me.ComboAbirim.TabIndex = 5
        '
        'lblakbrf
        '
        Me.lblakbrf.BackColor = System.Drawing.Color.White
        Me.lblakbrf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblakbrf.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblakbrf.ForeColor = System.Drawing.Color.Blue
        Me.lblakbrf.Location = New System.Drawing.Point(294, 151)
        Me.lblakbrf.Name = "lblakbrf"
        Me.lblakbrf.Size = New System.Drawing.Size(103, 22)
        Me.lblakbrf.TabIndex = 6
        Me.lblakbrf.Text = "0"
        Me.lblakbrf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(218, 153)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 17)
        Me.Label6.TabIndex = 195
        Me.Label6.Text = "B.Fiyat :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(7, 153)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 17)
        Me.Label7.TabIndex = 194
        Me.Label7.Text = "Birim :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Comboakstok
        '
        Me.Comboakstok.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comboakstok.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Comboakstok.ForeColor = System.Drawing.Color.Blue
        Me.Comboakstok.FormattingEnabled = True
        Me.Comboakstok.Location = New System.Drawing.Point(86, 119)
        Me.Comboakstok.Name = "Comboakstok"
        Me.Comboakstok.Size = New System.Drawing.Size(311, 22)
        Me.Comboakstok.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(7, 121)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 17)
        Me.Label2.TabIndex = 193
        Me.Label2.Text = "Akr. Stok :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Combodep
        '
        Me.Combodep.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combodep.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Combodep.FormattingEnabled = True
        Me.Combodep.Location = New System.Drawing.Point(86, 87)
        Me.Combodep.Name = "Combodep"
        Me.Combodep.Size = New System.Drawing.Size(118, 22)
        Me.Combodep.TabIndex = 3
        '
        'Comboebirim
        '
        Me.Comboebirim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comboebirim.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Comboebirim.FormattingEnabled = True
        Me.Comboebirim.Location = New System.Drawing.Point(86, 55)
        Me.Comboebirim.Name = "Comboebirim"
        Me.Comboebirim.Size = New System.Drawing.Size(118, 22)
        Me.Comboebirim.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(7, 89)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 17)
        Me.Label12.TabIndex = 189
        Me.Label12.Text = "Depo :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblembrf
        '
        Me.lblembrf.BackColor = System.Drawing.Color.White
        Me.lblembrf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblembrf.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblembrf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblembrf.Location = New System.Drawing.Point(294, 55)
        Me.lblembrf.Name = "lblembrf"
        Me.lblembrf.Size = New System.Drawing.Size(103, 22)
        Me.lblembrf.TabIndex = 2
        Me.lblembrf.Text = "0"
        Me.lblembrf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(218, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 17)
        Me.Label5.TabIndex = 173
        Me.Label5.Text = "B.Fiyat :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(7, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 17)
        Me.Label3.TabIndex = 172
        Me.Label3.Text = "Birim :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Combostok
        '
        Me.Combostok.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combostok.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Combostok.FormattingEnabled = True
        Me.Combostok.Location = New System.Drawing.Point(86, 23)
        Me.Combostok.Name = "Combostok"
        Me.Combostok.Size = New System.Drawing.Size(311, 22)
        Me.Combostok.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(7, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 17)
        Me.Label1.TabIndex = 169
        Me.Label1.Text = "Emtia Stok :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblakstokkapasite)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.lblakstokbakiye)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.lblakstokkod)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.lblsayacendeks)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.combosayac)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 221)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(407, 125)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sayaç Seçimi"
        '
        'lblakstokkapasite
        '
        Me.lblakstokkapasite.BackColor = System.Drawing.Color.White
        Me.lblakstokkapasite.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblakstokkapasite.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblakstokkapasite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblakstokkapasite.Location = New System.Drawing.Point(294, 88)
        Me.lblakstokkapasite.Name = "lblakstokkapasite"
        Me.lblakstokkapasite.Size = New System.Drawing.Size(103, 22)
        Me.lblakstokkapasite.TabIndex = 11
        Me.lblakstokkapasite.Text = "0"
        Me.lblakstokkapasite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(216, 90)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 17)
        Me.Label15.TabIndex = 181
        Me.Label15.Text = "H.Kapasite :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblakstokbakiye
        '
        Me.lblakstokbakiye.BackColor = System.Drawing.Color.White
        Me.lblakstokbakiye.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblakstokbakiye.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblakstokbakiye.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblakstokbakiye.Location = New System.Drawing.Point(86, 88)
        Me.lblakstokbakiye.Name = "lblakstokbakiye"
        Me.lblakstokbakiye.Size = New System.Drawing.Size(103, 22)
        Me.lblakstokbakiye.TabIndex = 10
        Me.lblakstokbakiye.Text = "0"
        Me.lblakstokbakiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(8, 90)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(76, 17)
        Me.Label17.TabIndex = 179
        Me.Label17.Text = "H.Bakiye :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblakstokkod
        '
        Me.lblakstokkod.BackColor = System.Drawing.Color.White
        Me.lblakstokkod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblakstokkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblakstokkod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblakstokkod.Location = New System.Drawing.Point(294, 56)
        Me.lblakstokkod.Name = "lblakstokkod"
        Me.lblakstokkod.Size = New System.Drawing.Size(103, 22)
        Me.lblakstokkod.TabIndex = 9
        Me.lblakstokkod.Text = "0"
        Me.lblakstokkod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(218, 58)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 17)
        Me.Label13.TabIndex = 177
        Me.Label13.Text = "Hazne :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblsayacendeks
        '
        Me.lblsayacendeks.BackColor = System.Drawing.Color.White
        Me.lblsayacendeks.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblsayacendeks.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblsayacendeks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblsayacendeks.Location = New System.Drawing.Point(86, 56)
        Me.lblsayacendeks.Name = "lblsayacendeks"
        Me.lblsayacendeks.Size = New System.Drawing.Size(103, 22)
        Me.lblsayacendeks.TabIndex = 8
        Me.lblsayacendeks.Text = "0"
        Me.lblsayacendeks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(10, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 17)
        Me.Label10.TabIndex = 175
        Me.Label10.Text = "Endeks :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'combosayac
        '
        Me.combosayac.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combosayac.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.combosayac.FormattingEnabled = True
        Me.combosayac.Location = New System.Drawing.Point(86, 23)
        Me.combosayac.Name = "combosayac"
        Me.combosayac.Size = New System.Drawing.Size(311, 22)
        Me.combosayac.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(7, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 17)
        Me.Label8.TabIndex = 171
        Me.Label8.Text = "Sayaç :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblsayackod
        '
        Me.lblsayackod.AutoSize = True
        Me.lblsayackod.Location = New System.Drawing.Point(12, 352)
        Me.lblsayackod.Name = "lblsayackod"
        Me.lblsayackod.Size = New System.Drawing.Size(13, 13)
        Me.lblsayackod.TabIndex = 177
        Me.lblsayackod.Text = "0"
        Me.lblsayackod.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Check2)
        Me.GroupBox3.Controls.Add(Me.Check1)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.txtakttutar)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.txtereel)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.txtcarpa)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.txtemttutar)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.txtaciklama)
        Me.GroupBox3.Controls.Add(Me.txtbelgeno)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.dtsaat)
        Me.GroupBox3.Controls.Add(Me.dttarih)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(426, 26)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(262, 320)
        Me.GroupBox3.TabIndex = 178
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "İşlem Bilgileri"
        '
        'Check2
        '
        Me.Check2.AutoSize = True
        Me.Check2.Location = New System.Drawing.Point(15, 285)
        Me.Check2.Name = "Check2"
        Me.Check2.Size = New System.Drawing.Size(173, 18)
        Me.Check2.TabIndex = 184
        Me.Check2.Text = "Stok Maliyetleri Değiştirilsin."
        Me.Check2.UseVisualStyleBackColor = True
        '
        'Check1
        '
        Me.Check1.AutoSize = True
        Me.Check1.Location = New System.Drawing.Point(15, 260)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(225, 18)
        Me.Check1.TabIndex = 183
        Me.Check1.Text = "Dökülen Miktar Endekse İlave Edilsin."
        Me.Check1.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(6, 221)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(80, 17)
        Me.Label24.TabIndex = 182
        Me.Label24.Text = "Akt.Miktar :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtakttutar
        '
        Me.txtakttutar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtakttutar.Location = New System.Drawing.Point(90, 218)
        Me.txtakttutar.MaxLength = 20
        Me.txtakttutar.Name = "txtakttutar"
        Me.txtakttutar.Size = New System.Drawing.Size(87, 22)
        Me.txtakttutar.TabIndex = 19
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(5, 188)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 17)
        Me.Label23.TabIndex = 180
        Me.Label23.Text = "Reel Miktar :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtereel
        '
        Me.txtereel.Enabled = False
        Me.txtereel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtereel.Location = New System.Drawing.Point(89, 185)
        Me.txtereel.MaxLength = 20
        Me.txtereel.Name = "txtereel"
        Me.txtereel.Size = New System.Drawing.Size(87, 22)
        Me.txtereel.TabIndex = 18
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(5, 156)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 17)
        Me.Label22.TabIndex = 178
        Me.Label22.Text = "Çarpan :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtcarpa
        '
        Me.txtcarpa.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtcarpa.Location = New System.Drawing.Point(89, 153)
        Me.txtcarpa.MaxLength = 20
        Me.txtcarpa.Name = "txtcarpa"
        Me.txtcarpa.Size = New System.Drawing.Size(87, 22)
        Me.txtcarpa.TabIndex = 17
        Me.txtcarpa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(5, 124)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 17)
        Me.Label21.TabIndex = 176
        Me.Label21.Text = "Emt.Litre :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtemttutar
        '
        Me.txtemttutar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtemttutar.Location = New System.Drawing.Point(89, 121)
        Me.txtemttutar.MaxLength = 20
        Me.txtemttutar.Name = "txtemttutar"
        Me.txtemttutar.Size = New System.Drawing.Size(87, 22)
        Me.txtemttutar.TabIndex = 16
        Me.txtemttutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(6, 92)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 17)
        Me.Label20.TabIndex = 174
        Me.Label20.Text = "Açıklama :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(6, 59)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 17)
        Me.Label19.TabIndex = 173
        Me.Label19.Text = "Belge No :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtaciklama
        '
        Me.txtaciklama.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtaciklama.Location = New System.Drawing.Point(90, 89)
        Me.txtaciklama.MaxLength = 40
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(162, 22)
        Me.txtaciklama.TabIndex = 15
        '
        'txtbelgeno
        '
        Me.txtbelgeno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbelgeno.Location = New System.Drawing.Point(90, 56)
        Me.txtbelgeno.MaxLength = 10
        Me.txtbelgeno.Name = "txtbelgeno"
        Me.txtbelgeno.Size = New System.Drawing.Size(162, 22)
        Me.txtbelgeno.TabIndex = 14
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(6, 25)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 17)
        Me.Label18.TabIndex = 170
        Me.Label18.Text = "Tarih / Saat :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtsaat
        '
        Me.dtsaat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtsaat.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtsaat.Location = New System.Drawing.Point(179, 21)
        Me.dtsaat.Name = "dtsaat"
        Me.dtsaat.Size = New System.Drawing.Size(72, 23)
        Me.dtsaat.TabIndex = 13
        '
        'dttarih
        '
        Me.dttarih.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttarih.Location = New System.Drawing.Point(90, 21)
        Me.dttarih.Name = "dttarih"
        Me.dttarih.Size = New System.Drawing.Size(86, 23)
        Me.dttarih.TabIndex = 12
        '
        'lblemtstokkod
        '
        Me.lblemtstokkod.AutoSize = True
        Me.lblemtstokkod.Location = New System.Drawing.Point(44, 356)
        Me.lblemtstokkod.Name = "lblemtstokkod"
        Me.lblemtstokkod.Size = New System.Drawing.Size(13, 13)
        Me.lblemtstokkod.TabIndex = 179
        Me.lblemtstokkod.Text = "0"
        Me.lblemtstokkod.Visible = False
        '
        'lblemtstokbakiye
        '
        Me.lblemtstokbakiye.AutoSize = True
        Me.lblemtstokbakiye.Location = New System.Drawing.Point(83, 360)
        Me.lblemtstokbakiye.Name = "lblemtstokbakiye"
        Me.lblemtstokbakiye.Size = New System.Drawing.Size(13, 13)
        Me.lblemtstokbakiye.TabIndex = 180
        Me.lblemtstokbakiye.Text = "0"
        Me.lblemtstokbakiye.Visible = False
        '
        'Labelebarkod
        '
        Me.Labelebarkod.AutoSize = True
        Me.Labelebarkod.Location = New System.Drawing.Point(110, 361)
        Me.Labelebarkod.Name = "Labelebarkod"
        Me.Labelebarkod.Size = New System.Drawing.Size(13, 13)
        Me.Labelebarkod.TabIndex = 181
        Me.Labelebarkod.Text = "0"
        Me.Labelebarkod.Visible = False
        '
        'lblak1kod
        '
        Me.lblak1kod.AutoSize = True
        Me.lblak1kod.Location = New System.Drawing.Point(141, 363)
        Me.lblak1kod.Name = "lblak1kod"
        Me.lblak1kod.Size = New System.Drawing.Size(13, 13)
        Me.lblak1kod.TabIndex = 182
        Me.lblak1kod.Text = "0"
        Me.lblak1kod.Visible = False
        '
        'lblak1bakiye
        '
        Me.lblak1bakiye.AutoSize = True
        Me.lblak1bakiye.Location = New System.Drawing.Point(177, 365)
        Me.lblak1bakiye.Name = "lblak1bakiye"
        Me.lblak1bakiye.Size = New System.Drawing.Size(13, 13)
        Me.lblak1bakiye.TabIndex = 183
        Me.lblak1bakiye.Text = "0"
        Me.lblak1bakiye.Visible = False
        '
        'Labelazalanmi
        '
        Me.Labelazalanmi.AutoSize = True
        Me.Labelazalanmi.Location = New System.Drawing.Point(207, 364)
        Me.Labelazalanmi.Name = "Labelazalanmi"
        Me.Labelazalanmi.Size = New System.Drawing.Size(13, 13)
        Me.Labelazalanmi.TabIndex = 184
        Me.Labelazalanmi.Text = "0"
        Me.Labelazalanmi.Visible = False
        '
        'Labelemtutar
        '
        Me.Labelemtutar.AutoSize = True
        Me.Labelemtutar.Location = New System.Drawing.Point(241, 359)
        Me.Labelemtutar.Name = "Labelemtutar"
        Me.Labelemtutar.Size = New System.Drawing.Size(13, 13)
        Me.Labelemtutar.TabIndex = 185
        Me.Labelemtutar.Text = "0"
        Me.Labelemtutar.Visible = False
        '
        'Labelaktutar
        '
        Me.Labelaktutar.AutoSize = True
        Me.Labelaktutar.Location = New System.Drawing.Point(288, 363)
        Me.Labelaktutar.Name = "Labelaktutar"
        Me.Labelaktutar.Size = New System.Drawing.Size(13, 13)
        Me.Labelaktutar.TabIndex = 186
        Me.Labelaktutar.Text = "0"
        Me.Labelaktutar.Visible = False
        '
        'Labelbirimmal
        '
        Me.Labelbirimmal.AutoSize = True
        Me.Labelbirimmal.Location = New System.Drawing.Point(330, 361)
        Me.Labelbirimmal.Name = "Labelbirimmal"
        Me.Labelbirimmal.Size = New System.Drawing.Size(13, 13)
        Me.Labelbirimmal.TabIndex = 187
        Me.Labelbirimmal.Text = "0"
        Me.Labelbirimmal.Visible = False
        '
        'frm_akryagbosalt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 411)
        Me.Controls.Add(Me.Labelbirimmal)
        Me.Controls.Add(Me.Labelaktutar)
        Me.Controls.Add(Me.Labelemtutar)
        Me.Controls.Add(Me.Labelazalanmi)
        Me.Controls.Add(Me.lblak1bakiye)
        Me.Controls.Add(Me.lblak1kod)
        Me.Controls.Add(Me.Labelebarkod)
        Me.Controls.Add(Me.lblemtstokbakiye)
        Me.Controls.Add(Me.lblemtstokkod)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.lblsayackod)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_akryagbosalt"
        Me.Text = "0"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cmkaismenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_kaydet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblembrf As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Combostok As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Combodep As System.Windows.Forms.ComboBox
    Friend WithEvents Comboebirim As System.Windows.Forms.ComboBox
    Friend WithEvents ComboAbirim As System.Windows.Forms.ComboBox
    Friend WithEvents lblakbrf As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Comboakstok As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents combosayac As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblakstokkod As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblsayacendeks As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblsayackod As System.Windows.Forms.Label
    Friend WithEvents lblakstokkapasite As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblakstokbakiye As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dtsaat As System.Windows.Forms.DateTimePicker
    Friend WithEvents dttarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
    Friend WithEvents txtbelgeno As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtakttutar As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtereel As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtcarpa As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtemttutar As System.Windows.Forms.TextBox
    Friend WithEvents lblemtstokkod As System.Windows.Forms.Label
    Friend WithEvents lblemtstokbakiye As System.Windows.Forms.Label
    Friend WithEvents Labelebarkod As System.Windows.Forms.Label
    Friend WithEvents lblak1kod As System.Windows.Forms.Label
    Friend WithEvents lblak1bakiye As System.Windows.Forms.Label
    Friend WithEvents Labelazalanmi As System.Windows.Forms.Label
    Friend WithEvents Labelemtutar As System.Windows.Forms.Label
    Friend WithEvents Labelaktutar As System.Windows.Forms.Label
    Friend WithEvents Labelbirimmal As System.Windows.Forms.Label
    Friend WithEvents Check2 As System.Windows.Forms.CheckBox
    Friend WithEvents Check1 As System.Windows.Forms.CheckBox
End Class
