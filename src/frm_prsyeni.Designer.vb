<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_prsyeni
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_prsyeni))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_yeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_duzelt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblgrpint = New System.Windows.Forms.Label()
        Me.lbldurum = New System.Windows.Forms.Label()
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.chk_vrs = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtotokod = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtemail = New System.Windows.Forms.TextBox()
        Me.chkyk = New System.Windows.Forms.CheckBox()
        Me.chkwe = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtil = New System.Windows.Forms.TextBox()
        Me.chk_saha = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.chk_mar = New System.Windows.Forms.CheckBox()
        Me.txtgsm = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtilce = New System.Windows.Forms.TextBox()
        Me.txttelefon = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtadres = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtsigno = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtprjkodd = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtmuhkod = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtozelkod = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
        Me.cmbgrp = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtkod = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtad = New System.Windows.Forms.TextBox()
        Me.cmbdurum = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmbhesap = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtmaasgun = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txttc = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtagi = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtnetmaas = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtbakiye = New System.Windows.Forms.TextBox()
        Me.GroupSet2 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.dtayril = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dtbasla = New System.Windows.Forms.DateTimePicker()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.cmm_kaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_sil = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_vazgec = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupSet2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 425)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(800, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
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
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'cmkaismenu
        '
        Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_yeni, Me.cmm_kaydet, Me.cmm_duzelt, Me.ToolStripMenuItem1, Me.cmm_sil, Me.ToolStripMenuItem2, Me.cmm_vazgec})
        Me.cmkaismenu.Name = "cmkaismenu"
        Me.cmkaismenu.Size = New System.Drawing.Size(60, 20)
        Me.cmkaismenu.Text = "İşlemler"
        '
        'cmm_yeni
        '
        Me.cmm_yeni.Name = "cmm_yeni"
        Me.cmm_yeni.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmm_yeni.Size = New System.Drawing.Size(152, 22)
        Me.cmm_yeni.Text = "Yeni"
        '
        'cmm_duzelt
        '
        Me.cmm_duzelt.Name = "cmm_duzelt"
        Me.cmm_duzelt.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.cmm_duzelt.Size = New System.Drawing.Size(152, 22)
        Me.cmm_duzelt.Text = "Düzelt"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(149, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(149, 6)
        '
        'img16
        '
        Me.img16.ImageStream = CType(resources.GetObject("img16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img16.TransparentColor = System.Drawing.Color.Transparent
        Me.img16.Images.SetKeyName(0, "_invoice.png")
        Me.img16.Images.SetKeyName(1, "chart-pie-separate.png")
        Me.img16.Images.SetKeyName(2, "zone-resize.png")
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "ui-toolbar.png")
        '
        'lblgrpint
        '
        Me.lblgrpint.AutoSize = True
        Me.lblgrpint.Location = New System.Drawing.Point(173, 398)
        Me.lblgrpint.Name = "lblgrpint"
        Me.lblgrpint.Size = New System.Drawing.Size(13, 13)
        Me.lblgrpint.TabIndex = 49
        Me.lblgrpint.Text = "0"
        Me.lblgrpint.Visible = False
        '
        'lbldurum
        '
        Me.lbldurum.AutoSize = True
        Me.lbldurum.Location = New System.Drawing.Point(146, 398)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(10, 13)
        Me.lbldurum.TabIndex = 48
        Me.lbldurum.Text = "-"
        Me.lbldurum.Visible = False
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.chk_vrs)
        Me.GroupSet1.Controls.Add(Me.Label5)
        Me.GroupSet1.Controls.Add(Me.txtotokod)
        Me.GroupSet1.Controls.Add(Me.Label18)
        Me.GroupSet1.Controls.Add(Me.txtemail)
        Me.GroupSet1.Controls.Add(Me.chkyk)
        Me.GroupSet1.Controls.Add(Me.chkwe)
        Me.GroupSet1.Controls.Add(Me.Label10)
        Me.GroupSet1.Controls.Add(Me.txtil)
        Me.GroupSet1.Controls.Add(Me.chk_saha)
        Me.GroupSet1.Controls.Add(Me.Label21)
        Me.GroupSet1.Controls.Add(Me.chk_mar)
        Me.GroupSet1.Controls.Add(Me.txtgsm)
        Me.GroupSet1.Controls.Add(Me.Label15)
        Me.GroupSet1.Controls.Add(Me.txtilce)
        Me.GroupSet1.Controls.Add(Me.txttelefon)
        Me.GroupSet1.Controls.Add(Me.Label16)
        Me.GroupSet1.Controls.Add(Me.Label17)
        Me.GroupSet1.Controls.Add(Me.txtadres)
        Me.GroupSet1.Controls.Add(Me.Label14)
        Me.GroupSet1.Controls.Add(Me.txtsigno)
        Me.GroupSet1.Controls.Add(Me.Label8)
        Me.GroupSet1.Controls.Add(Me.txtprjkodd)
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.txtmuhkod)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.txtozelkod)
        Me.GroupSet1.Controls.Add(Me.Label6)
        Me.GroupSet1.Controls.Add(Me.txtaciklama)
        Me.GroupSet1.Controls.Add(Me.cmbgrp)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.txtkod)
        Me.GroupSet1.Controls.Add(Me.Label20)
        Me.GroupSet1.Controls.Add(Me.txtad)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 24)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(534, 359)
        Me.GroupSet1.TabIndex = 47
        Me.GroupSet1.TabStop = False
        '
        'chk_vrs
        '
        Me.chk_vrs.AutoSize = True
        Me.chk_vrs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chk_vrs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chk_vrs.Location = New System.Drawing.Point(230, 331)
        Me.chk_vrs.Name = "chk_vrs"
        Me.chk_vrs.Size = New System.Drawing.Size(72, 18)
        Me.chk_vrs.TabIndex = 26
        Me.chk_vrs.Text = "Veresiye"
        Me.chk_vrs.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(289, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 17)
        Me.Label5.TabIndex = 181
        Me.Label5.Text = "Otm. Kodu :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtotokod
        '
        Me.txtotokod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtotokod.ForeColor = System.Drawing.Color.Maroon
        Me.txtotokod.Location = New System.Drawing.Point(382, 46)
        Me.txtotokod.MaxLength = 38
        Me.txtotokod.Name = "txtotokod"
        Me.txtotokod.Size = New System.Drawing.Size(142, 22)
        Me.txtotokod.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(289, 234)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(87, 17)
        Me.Label18.TabIndex = 166
        Me.Label18.Text = "İl :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtemail
        '
        Me.txtemail.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtemail.Location = New System.Drawing.Point(97, 294)
        Me.txtemail.MaxLength = 30
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(158, 22)
        Me.txtemail.TabIndex = 15
        '
        'chkyk
        '
        Me.chkyk.AutoSize = True
        Me.chkyk.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chkyk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkyk.Location = New System.Drawing.Point(420, 331)
        Me.chkyk.Name = "chkyk"
        Me.chkyk.Size = New System.Drawing.Size(96, 18)
        Me.chkyk.TabIndex = 28
        Me.chkyk.Text = "Yönetici Kilidi"
        Me.chkyk.UseVisualStyleBackColor = True
        '
        'chkwe
        '
        Me.chkwe.AutoSize = True
        Me.chkwe.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chkwe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkwe.Location = New System.Drawing.Point(311, 331)
        Me.chkwe.Name = "chkwe"
        Me.chkwe.Size = New System.Drawing.Size(100, 18)
        Me.chkwe.TabIndex = 27
        Me.chkwe.Text = "Web Entegre"
        Me.chkwe.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(4, 296)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 17)
        Me.Label10.TabIndex = 186
        Me.Label10.Text = "E-Mail :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtil
        '
        Me.txtil.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtil.Location = New System.Drawing.Point(382, 232)
        Me.txtil.MaxLength = 30
        Me.txtil.Name = "txtil"
        Me.txtil.Size = New System.Drawing.Size(142, 22)
        Me.txtil.TabIndex = 12
        '
        'chk_saha
        '
        Me.chk_saha.AutoSize = True
        Me.chk_saha.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chk_saha.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chk_saha.Location = New System.Drawing.Point(169, 331)
        Me.chk_saha.Name = "chk_saha"
        Me.chk_saha.Size = New System.Drawing.Size(52, 18)
        Me.chk_saha.TabIndex = 25
        Me.chk_saha.Text = "Saha"
        Me.chk_saha.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(4, 234)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 17)
        Me.Label21.TabIndex = 165
        Me.Label21.Text = "İlçe :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chk_mar
        '
        Me.chk_mar.AutoSize = True
        Me.chk_mar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chk_mar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chk_mar.Location = New System.Drawing.Point(97, 331)
        Me.chk_mar.Name = "chk_mar"
        Me.chk_mar.Size = New System.Drawing.Size(63, 18)
        Me.chk_mar.TabIndex = 24
        Me.chk_mar.Text = "Market"
        Me.chk_mar.UseVisualStyleBackColor = True
        '
        'txtgsm
        '
        Me.txtgsm.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtgsm.Location = New System.Drawing.Point(382, 263)
        Me.txtgsm.MaxLength = 20
        Me.txtgsm.Name = "txtgsm"
        Me.txtgsm.Size = New System.Drawing.Size(142, 22)
        Me.txtgsm.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(289, 265)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 17)
        Me.Label15.TabIndex = 179
        Me.Label15.Text = "GSM :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtilce
        '
        Me.txtilce.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtilce.Location = New System.Drawing.Point(97, 232)
        Me.txtilce.MaxLength = 40
        Me.txtilce.Name = "txtilce"
        Me.txtilce.Size = New System.Drawing.Size(158, 22)
        Me.txtilce.TabIndex = 11
        '
        'txttelefon
        '
        Me.txttelefon.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttelefon.Location = New System.Drawing.Point(97, 263)
        Me.txttelefon.MaxLength = 20
        Me.txttelefon.Name = "txttelefon"
        Me.txttelefon.Size = New System.Drawing.Size(158, 22)
        Me.txttelefon.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(4, 265)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 17)
        Me.Label16.TabIndex = 177
        Me.Label16.Text = "Telefon :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(3, 203)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(88, 17)
        Me.Label17.TabIndex = 157
        Me.Label17.Text = "Adres :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtadres
        '
        Me.txtadres.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtadres.Location = New System.Drawing.Point(97, 201)
        Me.txtadres.MaxLength = 150
        Me.txtadres.Name = "txtadres"
        Me.txtadres.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtadres.Size = New System.Drawing.Size(427, 22)
        Me.txtadres.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(289, 172)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(87, 17)
        Me.Label14.TabIndex = 173
        Me.Label14.Text = "Sigorta No :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtsigno
        '
        Me.txtsigno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsigno.Location = New System.Drawing.Point(382, 170)
        Me.txtsigno.MaxLength = 20
        Me.txtsigno.Name = "txtsigno"
        Me.txtsigno.Size = New System.Drawing.Size(142, 22)
        Me.txtsigno.TabIndex = 9
        Me.txtsigno.Text = "0"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(4, 172)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 17)
        Me.Label8.TabIndex = 162
        Me.Label8.Text = "Proje Kodu :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtprjkodd
        '
        Me.txtprjkodd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtprjkodd.Location = New System.Drawing.Point(97, 170)
        Me.txtprjkodd.MaxLength = 20
        Me.txtprjkodd.Name = "txtprjkodd"
        Me.txtprjkodd.Size = New System.Drawing.Size(158, 22)
        Me.txtprjkodd.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(289, 141)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 17)
        Me.Label1.TabIndex = 159
        Me.Label1.Text = "Muh.Kodu :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtmuhkod
        '
        Me.txtmuhkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtmuhkod.Location = New System.Drawing.Point(382, 139)
        Me.txtmuhkod.MaxLength = 40
        Me.txtmuhkod.Name = "txtmuhkod"
        Me.txtmuhkod.Size = New System.Drawing.Size(142, 22)
        Me.txtmuhkod.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(4, 141)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 17)
        Me.Label3.TabIndex = 158
        Me.Label3.Text = "Özel Kod :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtozelkod
        '
        Me.txtozelkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtozelkod.Location = New System.Drawing.Point(97, 139)
        Me.txtozelkod.MaxLength = 40
        Me.txtozelkod.Name = "txtozelkod"
        Me.txtozelkod.Size = New System.Drawing.Size(158, 22)
        Me.txtozelkod.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(4, 110)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 17)
        Me.Label6.TabIndex = 155
        Me.Label6.Text = "Açıklama :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtaciklama
        '
        Me.txtaciklama.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtaciklama.Location = New System.Drawing.Point(97, 108)
        Me.txtaciklama.MaxLength = 100
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(427, 22)
        Me.txtaciklama.TabIndex = 5
        '
        'cmbgrp
        '
        Me.cmbgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgrp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbgrp.FormattingEnabled = True
        Me.cmbgrp.Location = New System.Drawing.Point(97, 15)
        Me.cmbgrp.Name = "cmbgrp"
        Me.cmbgrp.Size = New System.Drawing.Size(158, 22)
        Me.cmbgrp.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(4, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 17)
        Me.Label4.TabIndex = 153
        Me.Label4.Text = "Grup :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(4, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 17)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "Kısa Kod :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtkod
        '
        Me.txtkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkod.ForeColor = System.Drawing.Color.Maroon
        Me.txtkod.Location = New System.Drawing.Point(97, 46)
        Me.txtkod.MaxLength = 28
        Me.txtkod.Name = "txtkod"
        Me.txtkod.Size = New System.Drawing.Size(158, 22)
        Me.txtkod.TabIndex = 2
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(4, 79)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(88, 17)
        Me.Label20.TabIndex = 146
        Me.Label20.Text = "Kart Adı :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtad
        '
        Me.txtad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtad.Location = New System.Drawing.Point(97, 77)
        Me.txtad.MaxLength = 100
        Me.txtad.Name = "txtad"
        Me.txtad.Size = New System.Drawing.Size(427, 22)
        Me.txtad.TabIndex = 4
        '
        'cmbdurum
        '
        Me.cmbdurum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbdurum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbdurum.FormattingEnabled = True
        Me.cmbdurum.Location = New System.Drawing.Point(99, 46)
        Me.cmbdurum.Name = "cmbdurum"
        Me.cmbdurum.Size = New System.Drawing.Size(131, 22)
        Me.cmbdurum.TabIndex = 17
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(6, 48)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(88, 17)
        Me.Label24.TabIndex = 191
        Me.Label24.Text = "Durum :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbhesap
        '
        Me.cmbhesap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbhesap.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbhesap.FormattingEnabled = True
        Me.cmbhesap.Location = New System.Drawing.Point(99, 15)
        Me.cmbhesap.Name = "cmbhesap"
        Me.cmbhesap.Size = New System.Drawing.Size(131, 22)
        Me.cmbhesap.TabIndex = 16
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(6, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 17)
        Me.Label12.TabIndex = 189
        Me.Label12.Text = "Hesap Takibi :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(6, 110)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 17)
        Me.Label7.TabIndex = 183
        Me.Label7.Text = "Maaş Günü :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtmaasgun
        '
        Me.txtmaasgun.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtmaasgun.Location = New System.Drawing.Point(99, 108)
        Me.txtmaasgun.MaxLength = 2
        Me.txtmaasgun.Name = "txtmaasgun"
        Me.txtmaasgun.Size = New System.Drawing.Size(131, 22)
        Me.txtmaasgun.TabIndex = 19
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(6, 79)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 17)
        Me.Label13.TabIndex = 175
        Me.Label13.Text = "TC Kimlik :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txttc
        '
        Me.txttc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttc.Location = New System.Drawing.Point(99, 77)
        Me.txttc.MaxLength = 20
        Me.txttc.Name = "txttc"
        Me.txttc.Size = New System.Drawing.Size(131, 22)
        Me.txttc.TabIndex = 18
        Me.txttc.Text = "0"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(6, 172)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 17)
        Me.Label11.TabIndex = 169
        Me.Label11.Text = "A.G.I. Tutar :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtagi
        '
        Me.txtagi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtagi.Location = New System.Drawing.Point(99, 170)
        Me.txtagi.MaxLength = 14
        Me.txtagi.Name = "txtagi"
        Me.txtagi.Size = New System.Drawing.Size(131, 22)
        Me.txtagi.TabIndex = 21
        Me.txtagi.Text = "0"
        Me.txtagi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(6, 141)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 17)
        Me.Label9.TabIndex = 167
        Me.Label9.Text = "Net Maaşı :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtnetmaas
        '
        Me.txtnetmaas.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtnetmaas.Location = New System.Drawing.Point(99, 139)
        Me.txtnetmaas.MaxLength = 14
        Me.txtnetmaas.Name = "txtnetmaas"
        Me.txtnetmaas.Size = New System.Drawing.Size(131, 22)
        Me.txtnetmaas.TabIndex = 20
        Me.txtnetmaas.Text = "0"
        Me.txtnetmaas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtbakiye)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(550, 336)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(242, 47)
        Me.GroupBox1.TabIndex = 51
        Me.GroupBox1.TabStop = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(7, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(87, 17)
        Me.Label19.TabIndex = 179
        Me.Label19.Text = "Kart Bakiye :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtbakiye
        '
        Me.txtbakiye.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbakiye.ForeColor = System.Drawing.Color.Maroon
        Me.txtbakiye.Location = New System.Drawing.Point(99, 14)
        Me.txtbakiye.MaxLength = 14
        Me.txtbakiye.Name = "txtbakiye"
        Me.txtbakiye.Size = New System.Drawing.Size(104, 22)
        Me.txtbakiye.TabIndex = 178
        Me.txtbakiye.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupSet2
        '
        Me.GroupSet2.Controls.Add(Me.Label23)
        Me.GroupSet2.Controls.Add(Me.cmbdurum)
        Me.GroupSet2.Controls.Add(Me.Label24)
        Me.GroupSet2.Controls.Add(Me.dtayril)
        Me.GroupSet2.Controls.Add(Me.cmbhesap)
        Me.GroupSet2.Controls.Add(Me.Label7)
        Me.GroupSet2.Controls.Add(Me.Label12)
        Me.GroupSet2.Controls.Add(Me.Label22)
        Me.GroupSet2.Controls.Add(Me.txtmaasgun)
        Me.GroupSet2.Controls.Add(Me.dtbasla)
        Me.GroupSet2.Controls.Add(Me.txttc)
        Me.GroupSet2.Controls.Add(Me.Label11)
        Me.GroupSet2.Controls.Add(Me.txtnetmaas)
        Me.GroupSet2.Controls.Add(Me.txtagi)
        Me.GroupSet2.Controls.Add(Me.Label9)
        Me.GroupSet2.Controls.Add(Me.Label13)
        Me.GroupSet2.Location = New System.Drawing.Point(550, 24)
        Me.GroupSet2.Name = "GroupSet2"
        Me.GroupSet2.Size = New System.Drawing.Size(242, 308)
        Me.GroupSet2.TabIndex = 52
        Me.GroupSet2.TabStop = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(6, 234)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(88, 17)
        Me.Label23.TabIndex = 170
        Me.Label23.Text = "İşten Ayrılma :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtayril
        '
        Me.dtayril.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtayril.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtayril.Location = New System.Drawing.Point(99, 232)
        Me.dtayril.Name = "dtayril"
        Me.dtayril.Size = New System.Drawing.Size(104, 23)
        Me.dtayril.TabIndex = 23
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(6, 203)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 17)
        Me.Label22.TabIndex = 168
        Me.Label22.Text = "İşe Başlama :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtbasla
        '
        Me.dtbasla.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtbasla.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtbasla.Location = New System.Drawing.Point(99, 201)
        Me.dtbasla.Name = "dtbasla"
        Me.dtbasla.Size = New System.Drawing.Size(104, 23)
        Me.dtbasla.TabIndex = 22
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(7, 389)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(74, 30)
        Me.btnvazgec.TabIndex = 30
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(549, 389)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Padding = New System.Windows.Forms.Padding(5, 0, 6, 0)
        Me.btnyeni.Size = New System.Drawing.Size(75, 30)
        Me.btnyeni.TabIndex = 0
        Me.btnyeni.Text = "&Yeni"
        Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(630, 389)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(79, 30)
        Me.btnkaydet.TabIndex = 29
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(715, 389)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 30)
        Me.btnkapat.TabIndex = 31
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'cmm_kaydet
        '
        Me.cmm_kaydet.Image = CType(resources.GetObject("cmm_kaydet.Image"), System.Drawing.Image)
        Me.cmm_kaydet.Name = "cmm_kaydet"
        Me.cmm_kaydet.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmm_kaydet.Size = New System.Drawing.Size(152, 22)
        Me.cmm_kaydet.Text = "Kaydet"
        '
        'cmm_sil
        '
        Me.cmm_sil.Image = CType(resources.GetObject("cmm_sil.Image"), System.Drawing.Image)
        Me.cmm_sil.Name = "cmm_sil"
        Me.cmm_sil.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.cmm_sil.Size = New System.Drawing.Size(152, 22)
        Me.cmm_sil.Text = "Sil"
        '
        'cmm_vazgec
        '
        Me.cmm_vazgec.Image = CType(resources.GetObject("cmm_vazgec.Image"), System.Drawing.Image)
        Me.cmm_vazgec.Name = "cmm_vazgec"
        Me.cmm_vazgec.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.cmm_vazgec.Size = New System.Drawing.Size(152, 22)
        Me.cmm_vazgec.Text = "Vazgeç"
        '
        'frm_prsyeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 447)
        Me.Controls.Add(Me.GroupSet2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblgrpint)
        Me.Controls.Add(Me.lbldurum)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_prsyeni"
        Me.Text = "Personel Kartı"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupSet2.ResumeLayout(False)
        Me.GroupSet2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cmkaismenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_yeni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_kaydet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_duzelt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmm_sil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmm_vazgec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents img16 As System.Windows.Forms.ImageList
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lblgrpint As System.Windows.Forms.Label
    Friend WithEvents lbldurum As System.Windows.Forms.Label
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkyk As System.Windows.Forms.CheckBox
    Friend WithEvents chkwe As System.Windows.Forms.CheckBox
    Friend WithEvents chk_saha As System.Windows.Forms.CheckBox
    Friend WithEvents chk_mar As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txttc As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtsigno As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtagi As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtnetmaas As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtprjkodd As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtmuhkod As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtozelkod As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
    Friend WithEvents cmbgrp As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtkod As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtad As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtbakiye As System.Windows.Forms.TextBox
    Friend WithEvents cmbdurum As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmbhesap As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtmaasgun As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtotokod As System.Windows.Forms.TextBox
    Friend WithEvents txttelefon As System.Windows.Forms.TextBox
    Friend WithEvents txtgsm As System.Windows.Forms.TextBox
    Friend WithEvents txtemail As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupSet2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents dtayril As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents dtbasla As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtil As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtilce As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtadres As System.Windows.Forms.TextBox
    Friend WithEvents chk_vrs As System.Windows.Forms.CheckBox
End Class
