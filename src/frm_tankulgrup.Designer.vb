<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_tankulgrup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_tankulgrup))
        Me.ContextTan = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmyen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmkaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmgrpyasak = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmgrpokod = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmvazgec = New System.Windows.Forms.ToolStripMenuItem()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtack = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtad = New System.Windows.Forms.TextBox()
        Me.lbldurum = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.grpid = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xadi = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xackx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.Groupyasak = New System.Windows.Forms.GroupBox()
        Me.lvy = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsirax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xyasakseviyex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextYasak = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmytumsec = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmytumkald = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupKod = New System.Windows.Forms.GroupBox()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.cmbkodtur = New System.Windows.Forms.ComboBox()
        Me.txtbguncel = New System.Windows.Forms.TextBox()
        Me.txtbbaslangic = New System.Windows.Forms.TextBox()
        Me.lvAu = New System.Windows.Forms.ListView()
        Me.xturrrvx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xy_baslan = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxyguncelxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextKod = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmokodlistem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Labelilkkod = New System.Windows.Forms.Label()
        Me.ContextTan.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.Groupyasak.SuspendLayout()
        Me.ContextYasak.SuspendLayout()
        Me.GroupKod.SuspendLayout()
        Me.ContextKod.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextTan
        '
        Me.ContextTan.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyen, Me.cmmkaydet, Me.cmmgrpyasak, Me.cmgrpokod, Me.cmmsil, Me.ToolStripMenuItem1, Me.cmmvazgec})
        Me.ContextTan.Name = "ContextTan"
        Me.ContextTan.Size = New System.Drawing.Size(247, 142)
        '
        'cmmyen
        '
        Me.cmmyen.Image = CType(resources.GetObject("cmmyen.Image"), System.Drawing.Image)
        Me.cmmyen.Name = "cmmyen"
        Me.cmmyen.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmmyen.Size = New System.Drawing.Size(246, 22)
        Me.cmmyen.Text = "Yeni"
        '
        'cmmkaydet
        '
        Me.cmmkaydet.Name = "cmmkaydet"
        Me.cmmkaydet.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmmkaydet.Size = New System.Drawing.Size(246, 22)
        Me.cmmkaydet.Text = "Kaydet"
        '
        'cmmgrpyasak
        '
        Me.cmmgrpyasak.Name = "cmmgrpyasak"
        Me.cmmgrpyasak.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.cmmgrpyasak.Size = New System.Drawing.Size(246, 22)
        Me.cmmgrpyasak.Text = "Grup Yasaklarını Düzenle"
        '
        'cmgrpokod
        '
        Me.cmgrpokod.Name = "cmgrpokod"
        Me.cmgrpokod.Size = New System.Drawing.Size(246, 22)
        Me.cmgrpokod.Text = "Grup Otomatik Kodlama Ayarları"
        '
        'cmmsil
        '
        Me.cmmsil.Image = CType(resources.GetObject("cmmsil.Image"), System.Drawing.Image)
        Me.cmmsil.Name = "cmmsil"
        Me.cmmsil.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.cmmsil.Size = New System.Drawing.Size(246, 22)
        Me.cmmsil.Text = "Sil"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(243, 6)
        '
        'cmmvazgec
        '
        Me.cmmvazgec.Name = "cmmvazgec"
        Me.cmmvazgec.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.cmmvazgec.Size = New System.Drawing.Size(246, 22)
        Me.cmmvazgec.Text = "Vazgeç"
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "lock.png")
        Me.img24.Images.SetKeyName(2, "ui-color-picker.png")
        Me.img24.Images.SetKeyName(3, "ui-toolbar.png")
        Me.img24.Images.SetKeyName(4, "ui-accordion.png")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 463)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1273, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(109, 17)
        Me.tl_mesaj.Text = "0 Tanım Listelendi."
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.txtack)
        Me.GroupSet1.Controls.Add(Me.Label20)
        Me.GroupSet1.Controls.Add(Me.txtad)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 4)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(369, 84)
        Me.GroupSet1.TabIndex = 10
        Me.GroupSet1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(9, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 17)
        Me.Label1.TabIndex = 148
        Me.Label1.Text = "Açıklama :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtack
        '
        Me.txtack.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtack.Location = New System.Drawing.Point(77, 46)
        Me.txtack.MaxLength = 48
        Me.txtack.Name = "txtack"
        Me.txtack.Size = New System.Drawing.Size(276, 22)
        Me.txtack.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(9, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 17)
        Me.Label20.TabIndex = 146
        Me.Label20.Text = "Grup :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtad
        '
        Me.txtad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtad.Location = New System.Drawing.Point(77, 15)
        Me.txtad.MaxLength = 30
        Me.txtad.Name = "txtad"
        Me.txtad.Size = New System.Drawing.Size(276, 22)
        Me.txtad.TabIndex = 2
        '
        'lbldurum
        '
        Me.lbldurum.AutoSize = True
        Me.lbldurum.Location = New System.Drawing.Point(97, 430)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(13, 13)
        Me.lbldurum.TabIndex = 16
        Me.lbldurum.Text = "0"
        Me.lbldurum.Visible = False
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.grpid, Me.xadi, Me.xackx})
        Me.lv1.ContextMenuStrip = Me.ContextTan
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 94)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(369, 327)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 0
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'grpid
        '
        Me.grpid.Text = "..."
        Me.grpid.Width = 28
        '
        'xadi
        '
        Me.xadi.Text = "Grup Adı"
        Me.xadi.Width = 200
        '
        'xackx
        '
        Me.xackx.Text = "Açıklama"
        Me.xackx.Width = 110
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(7, 427)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(74, 30)
        Me.btnvazgec.TabIndex = 6
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(142, 427)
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
        Me.btnkaydet.Location = New System.Drawing.Point(217, 427)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(79, 30)
        Me.btnkaydet.TabIndex = 4
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(302, 427)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 30)
        Me.btnkapat.TabIndex = 5
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'Groupyasak
        '
        Me.Groupyasak.Controls.Add(Me.lvy)
        Me.Groupyasak.Controls.Add(Me.Label2)
        Me.Groupyasak.Location = New System.Drawing.Point(414, 4)
        Me.Groupyasak.Name = "Groupyasak"
        Me.Groupyasak.Size = New System.Drawing.Size(369, 417)
        Me.Groupyasak.TabIndex = 17
        Me.Groupyasak.TabStop = False
        '
        'lvy
        '
        Me.lvy.CheckBoxes = True
        Me.lvy.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3, Me.xsirax, Me.xyasakseviyex})
        Me.lvy.ContextMenuStrip = Me.ContextYasak
        Me.lvy.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvy.FullRowSelect = True
        Me.lvy.GridLines = True
        Me.lvy.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvy.HideSelection = False
        Me.lvy.Location = New System.Drawing.Point(6, 32)
        Me.lvy.MultiSelect = False
        Me.lvy.Name = "lvy"
        Me.lvy.Size = New System.Drawing.Size(357, 378)
        Me.lvy.SmallImageList = Me.img24
        Me.lvy.TabIndex = 1
        Me.lvy.UseCompatibleStateImageBehavior = False
        Me.lvy.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Yasaklanan"
        Me.ColumnHeader2.Width = 280
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "IDX"
        Me.ColumnHeader3.Width = 0
        '
        'xsirax
        '
        Me.xsirax.Text = "Sıra"
        Me.xsirax.Width = 40
        '
        'xyasakseviyex
        '
        Me.xyasakseviyex.Text = "Seviye"
        Me.xyasakseviyex.Width = 0
        '
        'ContextYasak
        '
        Me.ContextYasak.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmytumsec, Me.ToolStripMenuItem2, Me.cmytumkald})
        Me.ContextYasak.Name = "ContextYasak"
        Me.ContextYasak.Size = New System.Drawing.Size(184, 54)
        '
        'cmytumsec
        '
        Me.cmytumsec.Image = CType(resources.GetObject("cmytumsec.Image"), System.Drawing.Image)
        Me.cmytumsec.Name = "cmytumsec"
        Me.cmytumsec.Size = New System.Drawing.Size(183, 22)
        Me.cmytumsec.Text = "Tümünü Seç"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(180, 6)
        '
        'cmytumkald
        '
        Me.cmytumkald.Image = CType(resources.GetObject("cmytumkald.Image"), System.Drawing.Image)
        Me.cmytumkald.Name = "cmytumkald"
        Me.cmytumkald.Size = New System.Drawing.Size(183, 22)
        Me.cmytumkald.Text = "Tüm Seçimleri Kaldır"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(1, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(367, 24)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "    Grup Yasakları "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupKod
        '
        Me.GroupKod.Controls.Add(Me.btnekle)
        Me.GroupKod.Controls.Add(Me.cmbkodtur)
        Me.GroupKod.Controls.Add(Me.txtbguncel)
        Me.GroupKod.Controls.Add(Me.txtbbaslangic)
        Me.GroupKod.Controls.Add(Me.lvAu)
        Me.GroupKod.Controls.Add(Me.Label3)
        Me.GroupKod.Location = New System.Drawing.Point(812, 4)
        Me.GroupKod.Name = "GroupKod"
        Me.GroupKod.Size = New System.Drawing.Size(369, 417)
        Me.GroupKod.TabIndex = 18
        Me.GroupKod.TabStop = False
        '
        'btnekle
        '
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.Location = New System.Drawing.Point(337, 38)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(25, 23)
        Me.btnekle.TabIndex = 23
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'cmbkodtur
        '
        Me.cmbkodtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbkodtur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbkodtur.FormattingEnabled = True
        Me.cmbkodtur.Location = New System.Drawing.Point(6, 38)
        Me.cmbkodtur.Name = "cmbkodtur"
        Me.cmbkodtur.Size = New System.Drawing.Size(183, 22)
        Me.cmbkodtur.TabIndex = 20
        '
        'txtbguncel
        '
        Me.txtbguncel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbguncel.Location = New System.Drawing.Point(256, 38)
        Me.txtbguncel.MaxLength = 8
        Me.txtbguncel.Name = "txtbguncel"
        Me.txtbguncel.Size = New System.Drawing.Size(79, 22)
        Me.txtbguncel.TabIndex = 22
        '
        'txtbbaslangic
        '
        Me.txtbbaslangic.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbbaslangic.Location = New System.Drawing.Point(191, 38)
        Me.txtbbaslangic.MaxLength = 3
        Me.txtbbaslangic.Name = "txtbbaslangic"
        Me.txtbbaslangic.Size = New System.Drawing.Size(63, 22)
        Me.txtbbaslangic.TabIndex = 21
        '
        'lvAu
        '
        Me.lvAu.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xturrrvx, Me.xy_baslan, Me.xxyguncelxx})
        Me.lvAu.ContextMenuStrip = Me.ContextKod
        Me.lvAu.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvAu.FullRowSelect = True
        Me.lvAu.GridLines = True
        Me.lvAu.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvAu.HideSelection = False
        Me.lvAu.Location = New System.Drawing.Point(6, 64)
        Me.lvAu.MultiSelect = False
        Me.lvAu.Name = "lvAu"
        Me.lvAu.Size = New System.Drawing.Size(356, 346)
        Me.lvAu.SmallImageList = Me.img24
        Me.lvAu.TabIndex = 1
        Me.lvAu.UseCompatibleStateImageBehavior = False
        Me.lvAu.View = System.Windows.Forms.View.Details
        '
        'xturrrvx
        '
        Me.xturrrvx.Text = "Tür"
        Me.xturrrvx.Width = 184
        '
        'xy_baslan
        '
        Me.xy_baslan.Text = "Başlangıç"
        Me.xy_baslan.Width = 64
        '
        'xxyguncelxx
        '
        Me.xxyguncelxx.Text = "Güncel"
        Me.xxyguncelxx.Width = 80
        '
        'ContextKod
        '
        Me.ContextKod.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmokodlistem})
        Me.ContextKod.Name = "ContextKod"
        Me.ContextKod.Size = New System.Drawing.Size(151, 26)
        '
        'cmokodlistem
        '
        Me.cmokodlistem.Name = "cmokodlistem"
        Me.cmokodlistem.Size = New System.Drawing.Size(150, 22)
        Me.cmokodlistem.Text = "Listeyi Temizle"
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(1, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(367, 24)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "    Otomatik Kodlama Ayarları"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Labelilkkod
        '
        Me.Labelilkkod.AutoSize = True
        Me.Labelilkkod.Location = New System.Drawing.Point(829, 430)
        Me.Labelilkkod.Name = "Labelilkkod"
        Me.Labelilkkod.Size = New System.Drawing.Size(13, 13)
        Me.Labelilkkod.TabIndex = 19
        Me.Labelilkkod.Text = "0"
        Me.Labelilkkod.Visible = False
        '
        'frm_tankulgrup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1273, 485)
        Me.Controls.Add(Me.Labelilkkod)
        Me.Controls.Add(Me.GroupKod)
        Me.Controls.Add(Me.Groupyasak)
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
        Me.Name = "frm_tankulgrup"
        Me.Text = "Kullanıcı Grupları"
        Me.ContextTan.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.Groupyasak.ResumeLayout(False)
        Me.ContextYasak.ResumeLayout(False)
        Me.GroupKod.ResumeLayout(False)
        Me.GroupKod.PerformLayout()
        Me.ContextKod.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextTan As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmyen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmkaydet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmgrpyasak As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmvazgec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtack As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtad As System.Windows.Forms.TextBox
    Friend WithEvents lbldurum As System.Windows.Forms.Label
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents grpid As System.Windows.Forms.ColumnHeader
    Friend WithEvents xadi As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents xackx As System.Windows.Forms.ColumnHeader
    Friend WithEvents Groupyasak As System.Windows.Forms.GroupBox
    Friend WithEvents lvy As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents xsirax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xyasakseviyex As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmgrpokod As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupKod As System.Windows.Forms.GroupBox
    Friend WithEvents lvAu As System.Windows.Forms.ListView
    Friend WithEvents xturrrvx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xy_baslan As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxyguncelxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbkodtur As System.Windows.Forms.ComboBox
    Friend WithEvents txtbguncel As System.Windows.Forms.TextBox
    Friend WithEvents txtbbaslangic As System.Windows.Forms.TextBox
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents Labelilkkod As System.Windows.Forms.Label
    Friend WithEvents ContextYasak As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmytumsec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmytumkald As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextKod As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmokodlistem As System.Windows.Forms.ToolStripMenuItem
End Class
