<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_tankullanici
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_tankullanici))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContextTan = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmyen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmkaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmhizlibas = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmduzelt = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmvazgec = New System.Windows.Forms.ToolStripMenuItem()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.chksifgo = New System.Windows.Forms.CheckBox()
        Me.lvyetki = New System.Windows.Forms.ListView()
        Me.xyetkix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbkulgrp = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtsifreY = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtsifreA = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtad = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lbldurum = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xxkimlikxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgrpxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkuladx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaclsf = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xyetsifex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yenikayit = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.kaysilme = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.kayduzelt = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.gcmsislem = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ajandaxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xlistexx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xyedeklemex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xposslipx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvrdx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.GroupMenu = New System.Windows.Forms.GroupBox()
        Me.lvm = New System.Windows.Forms.ListView()
        Me.xaciklax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdegerx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ximgx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.img32 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextTan.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.GroupMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 481)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(429, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(109, 17)
        Me.tl_mesaj.Text = "0 Tanım Listelendi."
        '
        'ContextTan
        '
        Me.ContextTan.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyen, Me.cmmkaydet, Me.cmmhizlibas, Me.cmmduzelt, Me.cmmsil, Me.ToolStripMenuItem1, Me.cmmvazgec})
        Me.ContextTan.Name = "ContextTan"
        Me.ContextTan.Size = New System.Drawing.Size(178, 142)
        '
        'cmmyen
        '
        Me.cmmyen.Image = CType(resources.GetObject("cmmyen.Image"), System.Drawing.Image)
        Me.cmmyen.Name = "cmmyen"
        Me.cmmyen.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmmyen.Size = New System.Drawing.Size(177, 22)
        Me.cmmyen.Text = "Yeni"
        '
        'cmmkaydet
        '
        Me.cmmkaydet.Name = "cmmkaydet"
        Me.cmmkaydet.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmmkaydet.Size = New System.Drawing.Size(177, 22)
        Me.cmmkaydet.Text = "Kaydet"
        '
        'cmmhizlibas
        '
        Me.cmmhizlibas.Name = "cmmhizlibas"
        Me.cmmhizlibas.Size = New System.Drawing.Size(177, 22)
        Me.cmmhizlibas.Text = "Hızlı Başlat Menüsü"
        '
        'cmmduzelt
        '
        Me.cmmduzelt.Name = "cmmduzelt"
        Me.cmmduzelt.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.cmmduzelt.Size = New System.Drawing.Size(177, 22)
        Me.cmmduzelt.Text = "Düzelt"
        '
        'cmmsil
        '
        Me.cmmsil.Image = CType(resources.GetObject("cmmsil.Image"), System.Drawing.Image)
        Me.cmmsil.Name = "cmmsil"
        Me.cmmsil.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.cmmsil.Size = New System.Drawing.Size(177, 22)
        Me.cmmsil.Text = "Sil"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(174, 6)
        '
        'cmmvazgec
        '
        Me.cmmvazgec.Name = "cmmvazgec"
        Me.cmmvazgec.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.cmmvazgec.Size = New System.Drawing.Size(177, 22)
        Me.cmmvazgec.Text = "Vazgeç"
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.chksifgo)
        Me.GroupSet1.Controls.Add(Me.lvyetki)
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.cmbkulgrp)
        Me.GroupSet1.Controls.Add(Me.Label5)
        Me.GroupSet1.Controls.Add(Me.txtsifreY)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.txtsifreA)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.txtad)
        Me.GroupSet1.Controls.Add(Me.Label20)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 4)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(369, 249)
        Me.GroupSet1.TabIndex = 10
        Me.GroupSet1.TabStop = False
        '
        'chksifgo
        '
        Me.chksifgo.AutoSize = True
        Me.chksifgo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chksifgo.Location = New System.Drawing.Point(84, 221)
        Me.chksifgo.Name = "chksifgo"
        Me.chksifgo.Size = New System.Drawing.Size(105, 18)
        Me.chksifgo.TabIndex = 152
        Me.chksifgo.Text = "Şifreleri Göster"
        Me.chksifgo.UseVisualStyleBackColor = True
        '
        'lvyetki
        '
        Me.lvyetki.BackColor = System.Drawing.SystemColors.Control
        Me.lvyetki.CheckBoxes = True
        Me.lvyetki.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xyetkix})
        Me.lvyetki.ContextMenuStrip = Me.ContextTan
        Me.lvyetki.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvyetki.FullRowSelect = True
        Me.lvyetki.GridLines = True
        Me.lvyetki.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvyetki.HideSelection = False
        Me.lvyetki.Location = New System.Drawing.Point(84, 104)
        Me.lvyetki.Name = "lvyetki"
        Me.lvyetki.Size = New System.Drawing.Size(272, 111)
        Me.lvyetki.SmallImageList = Me.img16
        Me.lvyetki.TabIndex = 6
        Me.lvyetki.UseCompatibleStateImageBehavior = False
        Me.lvyetki.View = System.Windows.Forms.View.Details
        '
        'xyetkix
        '
        Me.xyetkix.Text = "Yetki"
        Me.xyetkix.Width = 240
        '
        'img16
        '
        Me.img16.ImageStream = CType(resources.GetObject("img16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img16.TransparentColor = System.Drawing.Color.Transparent
        Me.img16.Images.SetKeyName(0, "unlock.png")
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(5, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 17)
        Me.Label1.TabIndex = 151
        Me.Label1.Text = "Yetkiler :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbkulgrp
        '
        Me.cmbkulgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbkulgrp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbkulgrp.FormattingEnabled = True
        Me.cmbkulgrp.Location = New System.Drawing.Point(84, 15)
        Me.cmbkulgrp.Name = "cmbkulgrp"
        Me.cmbkulgrp.Size = New System.Drawing.Size(272, 22)
        Me.cmbkulgrp.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(181, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 17)
        Me.Label5.TabIndex = 149
        Me.Label5.Text = "Yetki Şifresi :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtsifreY
        '
        Me.txtsifreY.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsifreY.Location = New System.Drawing.Point(266, 73)
        Me.txtsifreY.MaxLength = 10
        Me.txtsifreY.Name = "txtsifreY"
        Me.txtsifreY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtsifreY.Size = New System.Drawing.Size(90, 22)
        Me.txtsifreY.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(5, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 17)
        Me.Label3.TabIndex = 148
        Me.Label3.Text = "Açılış Şifresi :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtsifreA
        '
        Me.txtsifreA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsifreA.Location = New System.Drawing.Point(84, 73)
        Me.txtsifreA.MaxLength = 10
        Me.txtsifreA.Name = "txtsifreA"
        Me.txtsifreA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtsifreA.Size = New System.Drawing.Size(91, 22)
        Me.txtsifreA.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(5, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 17)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "Kullanıcı :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtad
        '
        Me.txtad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtad.Location = New System.Drawing.Point(84, 44)
        Me.txtad.MaxLength = 20
        Me.txtad.Name = "txtad"
        Me.txtad.Size = New System.Drawing.Size(272, 22)
        Me.txtad.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(5, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 17)
        Me.Label20.TabIndex = 146
        Me.Label20.Text = "Grup :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbldurum
        '
        Me.lbldurum.AutoSize = True
        Me.lbldurum.Location = New System.Drawing.Point(97, 447)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(13, 13)
        Me.lbldurum.TabIndex = 16
        Me.lbldurum.Text = "0"
        Me.lbldurum.Visible = False
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxkimlikxx, Me.xgrpxx, Me.xkuladx, Me.xaclsf, Me.xyetsifex, Me.yenikayit, Me.kaysilme, Me.kayduzelt, Me.gcmsislem, Me.ajandaxx, Me.xlistexx, Me.xyedeklemex, Me.xposslipx, Me.xvrdx})
        Me.lv1.ContextMenuStrip = Me.ContextTan
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 261)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(369, 177)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 0
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xxkimlikxx
        '
        Me.xxkimlikxx.Text = "..."
        Me.xxkimlikxx.Width = 28
        '
        'xgrpxx
        '
        Me.xgrpxx.Text = "Grup"
        Me.xgrpxx.Width = 150
        '
        'xkuladx
        '
        Me.xkuladx.Text = "Kullanıcı"
        Me.xkuladx.Width = 160
        '
        'xaclsf
        '
        Me.xaclsf.Text = "A.Şifre"
        Me.xaclsf.Width = 0
        '
        'xyetsifex
        '
        Me.xyetsifex.Text = "Y.Sifre"
        Me.xyetsifex.Width = 0
        '
        'yenikayit
        '
        Me.yenikayit.Text = "IYK"
        Me.yenikayit.Width = 0
        '
        'kaysilme
        '
        Me.kaysilme.Text = "IKS"
        Me.kaysilme.Width = 0
        '
        'kayduzelt
        '
        Me.kayduzelt.Text = "IKD"
        Me.kayduzelt.Width = 0
        '
        'gcmsislem
        '
        Me.gcmsislem.Text = "IGI"
        Me.gcmsislem.Width = 0
        '
        'ajandaxx
        '
        Me.ajandaxx.Text = "IAJ"
        Me.ajandaxx.Width = 0
        '
        'xlistexx
        '
        Me.xlistexx.Text = "ILS"
        Me.xlistexx.Width = 0
        '
        'xyedeklemex
        '
        Me.xyedeklemex.Text = "IYD"
        Me.xyedeklemex.Width = 0
        '
        'xposslipx
        '
        Me.xposslipx.Text = "IPS"
        Me.xposslipx.Width = 0
        '
        'xvrdx
        '
        Me.xvrdx.Text = "IVR"
        Me.xvrdx.Width = 0
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(7, 444)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(74, 30)
        Me.btnvazgec.TabIndex = 9
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(142, 444)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnyeni.Size = New System.Drawing.Size(69, 30)
        Me.btnyeni.TabIndex = 1
        Me.btnyeni.Text = "&Yeni"
        Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(217, 444)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(79, 30)
        Me.btnkaydet.TabIndex = 7
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(302, 444)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 30)
        Me.btnkapat.TabIndex = 8
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'GroupMenu
        '
        Me.GroupMenu.Controls.Add(Me.lvm)
        Me.GroupMenu.Controls.Add(Me.Label4)
        Me.GroupMenu.Location = New System.Drawing.Point(487, 4)
        Me.GroupMenu.Name = "GroupMenu"
        Me.GroupMenu.Size = New System.Drawing.Size(369, 435)
        Me.GroupMenu.TabIndex = 17
        Me.GroupMenu.TabStop = False
        '
        'lvm
        '
        Me.lvm.CheckBoxes = True
        Me.lvm.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xaciklax, Me.xdegerx, Me.ximgx})
        Me.lvm.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvm.FullRowSelect = True
        Me.lvm.GridLines = True
        Me.lvm.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvm.HideSelection = False
        Me.lvm.Location = New System.Drawing.Point(6, 30)
        Me.lvm.Name = "lvm"
        Me.lvm.Size = New System.Drawing.Size(357, 397)
        Me.lvm.SmallImageList = Me.img32
        Me.lvm.TabIndex = 3
        Me.lvm.UseCompatibleStateImageBehavior = False
        Me.lvm.View = System.Windows.Forms.View.Details
        '
        'xaciklax
        '
        Me.xaciklax.Text = "Menü"
        Me.xaciklax.Width = 280
        '
        'xdegerx
        '
        Me.xdegerx.Text = "Değer"
        Me.xdegerx.Width = 0
        '
        'ximgx
        '
        Me.ximgx.Text = "Sıra"
        Me.ximgx.Width = 0
        '
        'img32
        '
        Me.img32.ImageStream = CType(resources.GetObject("img32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img32.TransparentColor = System.Drawing.Color.Transparent
        Me.img32.Images.SetKeyName(0, "shape-move-back-icon.png")
        Me.img32.Images.SetKeyName(1, "list.png")
        Me.img32.Images.SetKeyName(2, "Apple-Menu-items-icon.png")
        Me.img32.Images.SetKeyName(3, "_mahsupfisliste.png")
        Me.img32.Images.SetKeyName(4, "File-List-icon.png")
        Me.img32.Images.SetKeyName(5, "Apple-Menu-2-icon (1).png")
        Me.img32.Images.SetKeyName(6, "database table32x32 24-bit.png")
        Me.img32.Images.SetKeyName(7, "user-group-icon.png")
        Me.img32.Images.SetKeyName(8, "copy32x32 24-bit.png")
        Me.img32.Images.SetKeyName(9, "Transfer-Document-icon.png")
        Me.img32.Images.SetKeyName(10, "user_waiter.png")
        Me.img32.Images.SetKeyName(11, "Useron.png")
        Me.img32.Images.SetKeyName(12, "Send-Document-icon.png")
        Me.img32.Images.SetKeyName(13, "my cases232x32 24-bit.png")
        Me.img32.Images.SetKeyName(14, "to-do-list-icon.png")
        Me.img32.Images.SetKeyName(15, "invoice3.png")
        Me.img32.Images.SetKeyName(16, "_invoice.png")
        Me.img32.Images.SetKeyName(17, "invoice2.png")
        Me.img32.Images.SetKeyName(18, "bank2.png")
        Me.img32.Images.SetKeyName(19, "db-upload.png")
        Me.img32.Images.SetKeyName(20, "database list132x32 24-bit.png")
        Me.img32.Images.SetKeyName(21, "credit-card-32x32.png")
        Me.img32.Images.SetKeyName(22, "safe7.png")
        Me.img32.Images.SetKeyName(23, "iinvoices-icon.png")
        Me.img32.Images.SetKeyName(24, "folder-blue-down.png")
        Me.img32.Images.SetKeyName(25, "gaspump (1).png")
        Me.img32.Images.SetKeyName(26, "folder-white-down.png")
        Me.img32.Images.SetKeyName(27, "paste.png")
        Me.img32.Images.SetKeyName(28, "folder-documents-icon.png")
        Me.img32.Images.SetKeyName(29, "p6_tahsilat.png")
        Me.img32.Images.SetKeyName(30, "p7_list_5icon.png")
        Me.img32.Images.SetKeyName(31, "p6_vost.png")
        Me.img32.Images.SetKeyName(32, "Iconfactory-icon.png")
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(1, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(367, 24)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "    Hızlı Başlat Menüsü"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_tankullanici
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(429, 503)
        Me.Controls.Add(Me.GroupMenu)
        Me.Controls.Add(Me.lbldurum)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_tankullanici"
        Me.Text = "Kullanıcı Tanımları"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextTan.ResumeLayout(False)
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.GroupMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ContextTan As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmyen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmkaydet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmduzelt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmvazgec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtsifreY As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtsifreA As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtad As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lbldurum As System.Windows.Forms.Label
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xxkimlikxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgrpxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkuladx As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents cmbkulgrp As System.Windows.Forms.ComboBox
    Friend WithEvents lvyetki As System.Windows.Forms.ListView
    Friend WithEvents xyetkix As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents img16 As System.Windows.Forms.ImageList
    Friend WithEvents xaclsf As System.Windows.Forms.ColumnHeader
    Friend WithEvents xyetsifex As System.Windows.Forms.ColumnHeader
    Friend WithEvents chksifgo As System.Windows.Forms.CheckBox
    Friend WithEvents yenikayit As System.Windows.Forms.ColumnHeader
    Friend WithEvents kaysilme As System.Windows.Forms.ColumnHeader
    Friend WithEvents kayduzelt As System.Windows.Forms.ColumnHeader
    Friend WithEvents gcmsislem As System.Windows.Forms.ColumnHeader
    Friend WithEvents ajandaxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xlistexx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xyedeklemex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xposslipx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvrdx As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmmhizlibas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupMenu As System.Windows.Forms.GroupBox
    Friend WithEvents lvm As System.Windows.Forms.ListView
    Friend WithEvents xaciklax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdegerx As System.Windows.Forms.ColumnHeader
    Friend WithEvents img32 As System.Windows.Forms.ImageList
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ximgx As System.Windows.Forms.ColumnHeader
End Class
