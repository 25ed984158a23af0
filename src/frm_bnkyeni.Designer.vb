<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_bnkyeni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_bnkyeni))
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_yeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_kaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_duzelt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_sil = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_vazgec = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmgoster = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmtakcekler = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblgrpint = New System.Windows.Forms.Label()
        Me.lbldurum = New System.Windows.Forms.Label()
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.cmbhtur = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtprjkod = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txttel = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtill = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtsubead = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtmuhkod = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtozelkod = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
        Me.cmbgrp = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txthspno = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtkod = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtad = New System.Windows.Forms.TextBox()
        Me.GroupSet2 = New System.Windows.Forms.GroupBox()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.lvkr = New System.Windows.Forms.ListView()
        Me.xkriterx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvadeg = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkomx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmseckkaldir = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtoran = New System.Windows.Forms.TextBox()
        Me.txtvade = New System.Windows.Forms.TextBox()
        Me.cmbkrit = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtbakiye_vadeli = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtbakiye_guncel = New System.Windows.Forms.TextBox()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.GroupSet2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "ui-toolbar.png")
        '
        'img16
        '
        Me.img16.ImageStream = CType(resources.GetObject("img16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img16.TransparentColor = System.Drawing.Color.Transparent
        Me.img16.Images.SetKeyName(0, "_invoice.png")
        Me.img16.Images.SetKeyName(1, "chart-pie-separate.png")
        Me.img16.Images.SetKeyName(2, "zone-resize.png")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu, Me.cmmgoster})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(930, 24)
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
        Me.cmm_yeni.Size = New System.Drawing.Size(129, 22)
        Me.cmm_yeni.Text = "Yeni"
        '
        'cmm_kaydet
        '
        Me.cmm_kaydet.Image = CType(resources.GetObject("cmm_kaydet.Image"), System.Drawing.Image)
        Me.cmm_kaydet.Name = "cmm_kaydet"
        Me.cmm_kaydet.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmm_kaydet.Size = New System.Drawing.Size(129, 22)
        Me.cmm_kaydet.Text = "Kaydet"
        '
        'cmm_duzelt
        '
        Me.cmm_duzelt.Name = "cmm_duzelt"
        Me.cmm_duzelt.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.cmm_duzelt.Size = New System.Drawing.Size(129, 22)
        Me.cmm_duzelt.Text = "Düzelt"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(126, 6)
        '
        'cmm_sil
        '
        Me.cmm_sil.Image = CType(resources.GetObject("cmm_sil.Image"), System.Drawing.Image)
        Me.cmm_sil.Name = "cmm_sil"
        Me.cmm_sil.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.cmm_sil.Size = New System.Drawing.Size(129, 22)
        Me.cmm_sil.Text = "Sil"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(126, 6)
        '
        'cmm_vazgec
        '
        Me.cmm_vazgec.Image = CType(resources.GetObject("cmm_vazgec.Image"), System.Drawing.Image)
        Me.cmm_vazgec.Name = "cmm_vazgec"
        Me.cmm_vazgec.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.cmm_vazgec.Size = New System.Drawing.Size(129, 22)
        Me.cmm_vazgec.Text = "Vazgeç"
        '
        'cmmgoster
        '
        Me.cmmgoster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmtakcekler})
        Me.cmmgoster.Name = "cmmgoster"
        Me.cmmgoster.Size = New System.Drawing.Size(53, 20)
        Me.cmmgoster.Text = "Göster"
        '
        'cmmtakcekler
        '
        Me.cmmtakcekler.Name = "cmmtakcekler"
        Me.cmmtakcekler.Size = New System.Drawing.Size(158, 22)
        Me.cmmtakcekler.Text = "Takastaki Çekler"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 305)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(930, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(102, 17)
        Me.tl_mesaj.Text = "İşlem Bekleniyor.."
        '
        'lblgrpint
        '
        Me.lblgrpint.AutoSize = True
        Me.lblgrpint.Location = New System.Drawing.Point(170, 276)
        Me.lblgrpint.Name = "lblgrpint"
        Me.lblgrpint.Size = New System.Drawing.Size(13, 13)
        Me.lblgrpint.TabIndex = 35
        Me.lblgrpint.Text = "0"
        Me.lblgrpint.Visible = False
        '
        'lbldurum
        '
        Me.lbldurum.AutoSize = True
        Me.lbldurum.Location = New System.Drawing.Point(143, 276)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(10, 13)
        Me.lbldurum.TabIndex = 34
        Me.lbldurum.Text = "-"
        Me.lbldurum.Visible = False
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.cmbhtur)
        Me.GroupSet1.Controls.Add(Me.Label17)
        Me.GroupSet1.Controls.Add(Me.Label9)
        Me.GroupSet1.Controls.Add(Me.txtprjkod)
        Me.GroupSet1.Controls.Add(Me.Label10)
        Me.GroupSet1.Controls.Add(Me.txttel)
        Me.GroupSet1.Controls.Add(Me.Label7)
        Me.GroupSet1.Controls.Add(Me.txtill)
        Me.GroupSet1.Controls.Add(Me.Label8)
        Me.GroupSet1.Controls.Add(Me.txtsubead)
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.txtmuhkod)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.txtozelkod)
        Me.GroupSet1.Controls.Add(Me.Label6)
        Me.GroupSet1.Controls.Add(Me.txtaciklama)
        Me.GroupSet1.Controls.Add(Me.cmbgrp)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Controls.Add(Me.Label5)
        Me.GroupSet1.Controls.Add(Me.txthspno)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.txtkod)
        Me.GroupSet1.Controls.Add(Me.Label20)
        Me.GroupSet1.Controls.Add(Me.txtad)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 24)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(549, 236)
        Me.GroupSet1.TabIndex = 30
        Me.GroupSet1.TabStop = False
        '
        'cmbhtur
        '
        Me.cmbhtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbhtur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbhtur.FormattingEnabled = True
        Me.cmbhtur.Location = New System.Drawing.Point(390, 15)
        Me.cmbhtur.Name = "cmbhtur"
        Me.cmbhtur.Size = New System.Drawing.Size(146, 22)
        Me.cmbhtur.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(303, 17)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 17)
        Me.Label17.TabIndex = 181
        Me.Label17.Text = "Heap Türü :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(268, 203)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(119, 17)
        Me.Label9.TabIndex = 167
        Me.Label9.Text = "Proje Kodu :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtprjkod
        '
        Me.txtprjkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtprjkod.Location = New System.Drawing.Point(390, 201)
        Me.txtprjkod.MaxLength = 20
        Me.txtprjkod.Name = "txtprjkod"
        Me.txtprjkod.Size = New System.Drawing.Size(146, 22)
        Me.txtprjkod.TabIndex = 12
        Me.txtprjkod.Text = "0"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(7, 203)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 17)
        Me.Label10.TabIndex = 166
        Me.Label10.Text = "Şube Tel :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txttel
        '
        Me.txttel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttel.Location = New System.Drawing.Point(94, 201)
        Me.txttel.MaxLength = 12
        Me.txttel.Name = "txttel"
        Me.txttel.Size = New System.Drawing.Size(143, 22)
        Me.txttel.TabIndex = 11
        Me.txttel.Text = "0"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(268, 172)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(119, 17)
        Me.Label7.TabIndex = 163
        Me.Label7.Text = "İl :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtill
        '
        Me.txtill.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtill.Location = New System.Drawing.Point(390, 170)
        Me.txtill.MaxLength = 30
        Me.txtill.Name = "txtill"
        Me.txtill.Size = New System.Drawing.Size(146, 22)
        Me.txtill.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(7, 172)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 17)
        Me.Label8.TabIndex = 162
        Me.Label8.Text = "Şube Adı :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtsubead
        '
        Me.txtsubead.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsubead.Location = New System.Drawing.Point(94, 170)
        Me.txtsubead.MaxLength = 30
        Me.txtsubead.Name = "txtsubead"
        Me.txtsubead.Size = New System.Drawing.Size(143, 22)
        Me.txtsubead.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(268, 141)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 17)
        Me.Label1.TabIndex = 159
        Me.Label1.Text = "Muh.Kodu :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtmuhkod
        '
        Me.txtmuhkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtmuhkod.Location = New System.Drawing.Point(390, 139)
        Me.txtmuhkod.MaxLength = 30
        Me.txtmuhkod.Name = "txtmuhkod"
        Me.txtmuhkod.Size = New System.Drawing.Size(146, 22)
        Me.txtmuhkod.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(7, 141)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 17)
        Me.Label3.TabIndex = 158
        Me.Label3.Text = "Özel Kod :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtozelkod
        '
        Me.txtozelkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtozelkod.Location = New System.Drawing.Point(94, 139)
        Me.txtozelkod.MaxLength = 30
        Me.txtozelkod.Name = "txtozelkod"
        Me.txtozelkod.Size = New System.Drawing.Size(143, 22)
        Me.txtozelkod.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(7, 110)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 17)
        Me.Label6.TabIndex = 155
        Me.Label6.Text = "Açıklama :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtaciklama
        '
        Me.txtaciklama.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtaciklama.Location = New System.Drawing.Point(94, 108)
        Me.txtaciklama.MaxLength = 80
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(442, 22)
        Me.txtaciklama.TabIndex = 6
        '
        'cmbgrp
        '
        Me.cmbgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgrp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbgrp.FormattingEnabled = True
        Me.cmbgrp.Location = New System.Drawing.Point(94, 15)
        Me.cmbgrp.Name = "cmbgrp"
        Me.cmbgrp.Size = New System.Drawing.Size(143, 22)
        Me.cmbgrp.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(7, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 17)
        Me.Label4.TabIndex = 153
        Me.Label4.Text = "Grup :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(268, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 17)
        Me.Label5.TabIndex = 149
        Me.Label5.Text = "Hesap No :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txthspno
        '
        Me.txthspno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txthspno.Location = New System.Drawing.Point(390, 46)
        Me.txthspno.MaxLength = 30
        Me.txthspno.Name = "txthspno"
        Me.txthspno.Size = New System.Drawing.Size(146, 22)
        Me.txthspno.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(7, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 17)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "Kısa Kod :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtkod
        '
        Me.txtkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkod.ForeColor = System.Drawing.Color.Maroon
        Me.txtkod.Location = New System.Drawing.Point(94, 46)
        Me.txtkod.MaxLength = 30
        Me.txtkod.Name = "txtkod"
        Me.txtkod.Size = New System.Drawing.Size(143, 22)
        Me.txtkod.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(7, 79)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(84, 17)
        Me.Label20.TabIndex = 146
        Me.Label20.Text = "Hesap Adı :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtad
        '
        Me.txtad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtad.Location = New System.Drawing.Point(94, 77)
        Me.txtad.MaxLength = 80
        Me.txtad.Name = "txtad"
        Me.txtad.Size = New System.Drawing.Size(442, 22)
        Me.txtad.TabIndex = 5
        '
        'GroupSet2
        '
        Me.GroupSet2.Controls.Add(Me.btnekle)
        Me.GroupSet2.Controls.Add(Me.lvkr)
        Me.GroupSet2.Controls.Add(Me.txtoran)
        Me.GroupSet2.Controls.Add(Me.txtvade)
        Me.GroupSet2.Controls.Add(Me.cmbkrit)
        Me.GroupSet2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupSet2.Location = New System.Drawing.Point(562, 24)
        Me.GroupSet2.Name = "GroupSet2"
        Me.GroupSet2.Size = New System.Drawing.Size(361, 179)
        Me.GroupSet2.TabIndex = 36
        Me.GroupSet2.TabStop = False
        '
        'btnekle
        '
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.Location = New System.Drawing.Point(330, 14)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(22, 24)
        Me.btnekle.TabIndex = 16
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'lvkr
        '
        Me.lvkr.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkriterx, Me.xvadeg, Me.xkomx})
        Me.lvkr.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lvkr.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvkr.FullRowSelect = True
        Me.lvkr.GridLines = True
        Me.lvkr.HideSelection = False
        Me.lvkr.Location = New System.Drawing.Point(8, 43)
        Me.lvkr.MultiSelect = False
        Me.lvkr.Name = "lvkr"
        Me.lvkr.Size = New System.Drawing.Size(346, 127)
        Me.lvkr.SmallImageList = Me.img24
        Me.lvkr.TabIndex = 17
        Me.lvkr.UseCompatibleStateImageBehavior = False
        Me.lvkr.View = System.Windows.Forms.View.Details
        '
        'xkriterx
        '
        Me.xkriterx.Text = "Pos Kriteri"
        Me.xkriterx.Width = 188
        '
        'xvadeg
        '
        Me.xvadeg.Text = "Vade"
        Me.xvadeg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xvadeg.Width = 59
        '
        'xkomx
        '
        Me.xkomx.Text = "Kom.%"
        Me.xkomx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xkomx.Width = 72
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmseckkaldir})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(169, 26)
        '
        'cmseckkaldir
        '
        Me.cmseckkaldir.Image = CType(resources.GetObject("cmseckkaldir.Image"), System.Drawing.Image)
        Me.cmseckkaldir.Name = "cmseckkaldir"
        Me.cmseckkaldir.Size = New System.Drawing.Size(168, 22)
        Me.cmseckkaldir.Text = "Seçili Kriteri Kaldır"
        '
        'txtoran
        '
        Me.txtoran.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtoran.Location = New System.Drawing.Point(257, 15)
        Me.txtoran.MaxLength = 5
        Me.txtoran.Name = "txtoran"
        Me.txtoran.Size = New System.Drawing.Size(71, 22)
        Me.txtoran.TabIndex = 15
        Me.txtoran.Text = "0"
        Me.txtoran.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtvade
        '
        Me.txtvade.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtvade.Location = New System.Drawing.Point(198, 15)
        Me.txtvade.MaxLength = 3
        Me.txtvade.Name = "txtvade"
        Me.txtvade.Size = New System.Drawing.Size(57, 22)
        Me.txtvade.TabIndex = 14
        Me.txtvade.Text = "0"
        Me.txtvade.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbkrit
        '
        Me.cmbkrit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbkrit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbkrit.FormattingEnabled = True
        Me.cmbkrit.Location = New System.Drawing.Point(8, 15)
        Me.cmbkrit.Name = "cmbkrit"
        Me.cmbkrit.Size = New System.Drawing.Size(187, 22)
        Me.cmbkrit.TabIndex = 13
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtbakiye_vadeli)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtbakiye_guncel)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(562, 208)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(361, 52)
        Me.GroupBox2.TabIndex = 37
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Bakiye"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(184, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 17)
        Me.Label12.TabIndex = 170
        Me.Label12.Text = "Vadeli :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtbakiye_vadeli
        '
        Me.txtbakiye_vadeli.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbakiye_vadeli.Location = New System.Drawing.Point(249, 20)
        Me.txtbakiye_vadeli.MaxLength = 20
        Me.txtbakiye_vadeli.Name = "txtbakiye_vadeli"
        Me.txtbakiye_vadeli.Size = New System.Drawing.Size(103, 22)
        Me.txtbakiye_vadeli.TabIndex = 169
        Me.txtbakiye_vadeli.Text = "0"
        Me.txtbakiye_vadeli.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(5, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 17)
        Me.Label11.TabIndex = 168
        Me.Label11.Text = "Güncel :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtbakiye_guncel
        '
        Me.txtbakiye_guncel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbakiye_guncel.Location = New System.Drawing.Point(61, 20)
        Me.txtbakiye_guncel.MaxLength = 20
        Me.txtbakiye_guncel.Name = "txtbakiye_guncel"
        Me.txtbakiye_guncel.Size = New System.Drawing.Size(103, 22)
        Me.txtbakiye_guncel.TabIndex = 167
        Me.txtbakiye_guncel.Text = "0"
        Me.txtbakiye_guncel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(7, 266)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(74, 30)
        Me.btnvazgec.TabIndex = 19
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(689, 266)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnyeni.Size = New System.Drawing.Size(69, 30)
        Me.btnyeni.TabIndex = 0
        Me.btnyeni.Text = "&Yeni"
        Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(764, 266)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(79, 30)
        Me.btnkaydet.TabIndex = 18
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(849, 266)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 30)
        Me.btnkapat.TabIndex = 20
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'frm_bnkyeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(930, 327)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupSet2)
        Me.Controls.Add(Me.lblgrpint)
        Me.Controls.Add(Me.lbldurum)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_bnkyeni"
        Me.Text = "Banka Hesabı"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.GroupSet2.ResumeLayout(False)
        Me.GroupSet2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents img16 As System.Windows.Forms.ImageList
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cmkaismenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_yeni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_kaydet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_duzelt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmm_sil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmm_vazgec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblgrpint As System.Windows.Forms.Label
    Friend WithEvents lbldurum As System.Windows.Forms.Label
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtprjkod As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txttel As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtill As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtsubead As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtmuhkod As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtozelkod As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
    Friend WithEvents cmbgrp As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txthspno As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtkod As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtad As System.Windows.Forms.TextBox
    Friend WithEvents cmbhtur As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupSet2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtoran As System.Windows.Forms.TextBox
    Friend WithEvents txtvade As System.Windows.Forms.TextBox
    Friend WithEvents cmbkrit As System.Windows.Forms.ComboBox
    Friend WithEvents lvkr As System.Windows.Forms.ListView
    Friend WithEvents xkriterx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvadeg As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkomx As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtbakiye_vadeli As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtbakiye_guncel As System.Windows.Forms.TextBox
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmseckkaldir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmgoster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmtakcekler As System.Windows.Forms.ToolStripMenuItem
End Class
