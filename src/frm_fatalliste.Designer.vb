<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_fatalliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_fatalliste))
        Me.tstrip = New System.Windows.Forms.ToolStrip()
        Me.btnkapat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnydetay = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tbtn_akalis = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbtn_emalis = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbtn_hizalis = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btndetay = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlli_mesaj = New System.Windows.Forms.ToolStripLabel()
        Me.btnbul = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtbul = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmbara = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblilk = New System.Windows.Forms.ToolStripLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panelsol = New System.Windows.Forms.Panel()
        Me.tv1 = New System.Windows.Forms.TreeView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbllivarsa = New System.Windows.Forms.Label()
        Me.tv2 = New System.Windows.Forms.TreeView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lvtoplam = New System.Windows.Forms.ListView()
        Me.xxaciklama = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxtoplsm = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xfatidsx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfatnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfattarihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xirsnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xirstatrihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xozelkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfatvadex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaltiskyzdex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaratopx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkdvtopx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgentopx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xodenenx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkalanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaciklamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xftrturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextAKL = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmyenifa = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmyeniakal = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmyeniemal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmyenihzmal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmkartdetay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmayarvarsa = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmexcell = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrip.SuspendLayout()
        Me.Panelsol.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ContextAKL.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstrip
        '
        Me.tstrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tstrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnkapat, Me.ToolStripSeparator1, Me.btnydetay, Me.ToolStripSeparator2, Me.btndetay, Me.ToolStripSeparator3, Me.tlli_mesaj, Me.btnbul, Me.ToolStripSeparator4, Me.txtbul, Me.ToolStripSeparator6, Me.cmbara, Me.ToolStripSeparator5, Me.ToolStripSeparator7, Me.lblilk})
        Me.tstrip.Location = New System.Drawing.Point(0, 649)
        Me.tstrip.Name = "tstrip"
        Me.tstrip.Size = New System.Drawing.Size(1220, 31)
        Me.tstrip.TabIndex = 1
        Me.tstrip.Text = "ToolStrip1"
        '
        'btnkapat
        '
        Me.btnkapat.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(65, 28)
        Me.btnkapat.Text = "Kapa&t"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'btnydetay
        '
        Me.btnydetay.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnydetay.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbtn_akalis, Me.tbtn_emalis, Me.ToolStripMenuItem1, Me.tbtn_hizalis})
        Me.btnydetay.Image = CType(resources.GetObject("btnydetay.Image"), System.Drawing.Image)
        Me.btnydetay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnydetay.Name = "btnydetay"
        Me.btnydetay.Size = New System.Drawing.Size(69, 28)
        Me.btnydetay.Text = "Yeni "
        '
        'tbtn_akalis
        '
        Me.tbtn_akalis.Image = CType(resources.GetObject("tbtn_akalis.Image"), System.Drawing.Image)
        Me.tbtn_akalis.Name = "tbtn_akalis"
        Me.tbtn_akalis.Size = New System.Drawing.Size(189, 22)
        Me.tbtn_akalis.Text = "Akaryakıt Alış Faturası"
        '
        'tbtn_emalis
        '
        Me.tbtn_emalis.Image = CType(resources.GetObject("tbtn_emalis.Image"), System.Drawing.Image)
        Me.tbtn_emalis.Name = "tbtn_emalis"
        Me.tbtn_emalis.Size = New System.Drawing.Size(189, 22)
        Me.tbtn_emalis.Text = "Emtia Alış Faturası"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(186, 6)
        '
        'tbtn_hizalis
        '
        Me.tbtn_hizalis.Name = "tbtn_hizalis"
        Me.tbtn_hizalis.Size = New System.Drawing.Size(189, 22)
        Me.tbtn_hizalis.Text = "Hizmet Alış Faturası"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'btndetay
        '
        Me.btndetay.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btndetay.Image = CType(resources.GetObject("btndetay.Image"), System.Drawing.Image)
        Me.btndetay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btndetay.Name = "btndetay"
        Me.btndetay.Size = New System.Drawing.Size(104, 28)
        Me.btndetay.Text = "Fatura &Detayı"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'tlli_mesaj
        '
        Me.tlli_mesaj.Name = "tlli_mesaj"
        Me.tlli_mesaj.Size = New System.Drawing.Size(98, 28)
        Me.tlli_mesaj.Text = "0 Kayıt Listelendi."
        '
        'btnbul
        '
        Me.btnbul.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnbul.Image = CType(resources.GetObject("btnbul.Image"), System.Drawing.Image)
        Me.btnbul.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnbul.Name = "btnbul"
        Me.btnbul.Size = New System.Drawing.Size(52, 28)
        Me.btnbul.Text = "&Bul"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 31)
        '
        'txtbul
        '
        Me.txtbul.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.txtbul.AutoSize = False
        Me.txtbul.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtbul.Name = "txtbul"
        Me.txtbul.Size = New System.Drawing.Size(140, 31)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 31)
        '
        'cmbara
        '
        Me.cmbara.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmbara.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbara.Name = "cmbara"
        Me.cmbara.Size = New System.Drawing.Size(121, 31)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 31)
        '
        'lblilk
        '
        Me.lblilk.Name = "lblilk"
        Me.lblilk.Size = New System.Drawing.Size(13, 28)
        Me.lblilk.Text = "0"
        Me.lblilk.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 645)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1220, 4)
        Me.Panel4.TabIndex = 17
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
        Me.img24.Images.SetKeyName(5, "navigation.png")
        '
        'img16
        '
        Me.img16.ImageStream = CType(resources.GetObject("img16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img16.TransparentColor = System.Drawing.Color.Transparent
        Me.img16.Images.SetKeyName(0, "_bullet_arrow_down.png")
        Me.img16.Images.SetKeyName(1, "_bullet_arrow_up.png")
        Me.img16.Images.SetKeyName(2, "_bullet_blue.png")
        Me.img16.Images.SetKeyName(3, "ui_layered_pane.png")
        Me.img16.Images.SetKeyName(4, "ui-button.png")
        Me.img16.Images.SetKeyName(5, "ui-button-navigation.png")
        Me.img16.Images.SetKeyName(6, "ui-buttons.png")
        Me.img16.Images.SetKeyName(7, "ui-button-toggle.png")
        Me.img16.Images.SetKeyName(8, "navigation-000-button-white.png")
        '
        'Panelsol
        '
        Me.Panelsol.Controls.Add(Me.tv1)
        Me.Panelsol.Controls.Add(Me.Panel1)
        Me.Panelsol.Controls.Add(Me.Panel2)
        Me.Panelsol.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panelsol.Location = New System.Drawing.Point(0, 0)
        Me.Panelsol.Name = "Panelsol"
        Me.Panelsol.Size = New System.Drawing.Size(220, 645)
        Me.Panelsol.TabIndex = 18
        '
        'tv1
        '
        Me.tv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tv1.FullRowSelect = True
        Me.tv1.HideSelection = False
        Me.tv1.ImageIndex = 0
        Me.tv1.ImageList = Me.img16
        Me.tv1.Location = New System.Drawing.Point(0, 0)
        Me.tv1.Name = "tv1"
        Me.tv1.SelectedImageIndex = 8
        Me.tv1.Size = New System.Drawing.Size(220, 355)
        Me.tv1.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbllivarsa)
        Me.Panel1.Controls.Add(Me.tv2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 355)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(220, 105)
        Me.Panel1.TabIndex = 3
        '
        'lbllivarsa
        '
        Me.lbllivarsa.AutoSize = True
        Me.lbllivarsa.Location = New System.Drawing.Point(96, 27)
        Me.lbllivarsa.Name = "lbllivarsa"
        Me.lbllivarsa.Size = New System.Drawing.Size(13, 13)
        Me.lbllivarsa.TabIndex = 4
        Me.lbllivarsa.Text = "0"
        Me.lbllivarsa.Visible = False
        '
        'tv2
        '
        Me.tv2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tv2.FullRowSelect = True
        Me.tv2.HideSelection = False
        Me.tv2.ImageIndex = 0
        Me.tv2.ImageList = Me.img24
        Me.tv2.Location = New System.Drawing.Point(0, 0)
        Me.tv2.Name = "tv2"
        Me.tv2.SelectedImageIndex = 5
        Me.tv2.Size = New System.Drawing.Size(220, 105)
        Me.tv2.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lvtoplam)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 460)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(220, 185)
        Me.Panel2.TabIndex = 4
        '
        'lvtoplam
        '
        Me.lvtoplam.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxaciklama, Me.xxtoplsm})
        Me.lvtoplam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvtoplam.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvtoplam.FullRowSelect = True
        Me.lvtoplam.GridLines = True
        Me.lvtoplam.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvtoplam.Location = New System.Drawing.Point(0, 19)
        Me.lvtoplam.Name = "lvtoplam"
        Me.lvtoplam.Size = New System.Drawing.Size(220, 166)
        Me.lvtoplam.TabIndex = 38
        Me.lvtoplam.UseCompatibleStateImageBehavior = False
        Me.lvtoplam.View = System.Windows.Forms.View.Details
        '
        'xxaciklama
        '
        Me.xxaciklama.Width = 106
        '
        'xxtoplsm
        '
        Me.xxtoplsm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xxtoplsm.Width = 92
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(220, 19)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Liste Toplamları"
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xfatidsx, Me.xchkodx, Me.xchadx, Me.xfatnox, Me.xfattarihx, Me.xirsnox, Me.xirstatrihx, Me.xozelkodx, Me.xfatvadex, Me.xaltiskyzdex, Me.xaratopx, Me.xkdvtopx, Me.xgentopx, Me.xodenenx, Me.xkalanx, Me.xaciklamax, Me.xftrturx})
        Me.lv1.ContextMenuStrip = Me.ContextAKL
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(220, 0)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(1000, 645)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 19
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xfatidsx
        '
        Me.xfatidsx.Tag = "String"
        Me.xfatidsx.Text = "..."
        Me.xfatidsx.Width = 28
        '
        'xchkodx
        '
        Me.xchkodx.Tag = "String"
        Me.xchkodx.Text = "C/H Kod"
        Me.xchkodx.Width = 70
        '
        'xchadx
        '
        Me.xchadx.Tag = "String"
        Me.xchadx.Text = "C/H Ad-Ünvan"
        Me.xchadx.Width = 120
        '
        'xfatnox
        '
        Me.xfatnox.Tag = "String"
        Me.xfatnox.Text = "Fat.No"
        '
        'xfattarihx
        '
        Me.xfattarihx.Tag = "date"
        Me.xfattarihx.Text = "Fat.Tarihi"
        '
        'xirsnox
        '
        Me.xirsnox.Tag = "String"
        Me.xirsnox.Text = "İrs.No"
        '
        'xirstatrihx
        '
        Me.xirstatrihx.Tag = "date"
        Me.xirstatrihx.Text = "İrs.Tarih"
        '
        'xozelkodx
        '
        Me.xozelkodx.Tag = "String"
        Me.xozelkodx.Text = "Özel Kod"
        '
        'xfatvadex
        '
        Me.xfatvadex.Tag = "date"
        Me.xfatvadex.Text = "Fat.Vadesi"
        '
        'xaltiskyzdex
        '
        Me.xaltiskyzdex.Tag = "numeric"
        Me.xaltiskyzdex.Text = "Alt İsk%"
        Me.xaltiskyzdex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xaratopx
        '
        Me.xaratopx.Tag = "numeric"
        Me.xaratopx.Text = "Ara Toplam"
        Me.xaratopx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xkdvtopx
        '
        Me.xkdvtopx.Tag = "numeric"
        Me.xkdvtopx.Text = "KDV Toplam"
        Me.xkdvtopx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xgentopx
        '
        Me.xgentopx.Tag = "numeric"
        Me.xgentopx.Text = "Genel Toplam"
        Me.xgentopx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xodenenx
        '
        Me.xodenenx.Tag = "numeric"
        Me.xodenenx.Text = "Ödenen"
        Me.xodenenx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xkalanx
        '
        Me.xkalanx.Tag = "numeric"
        Me.xkalanx.Text = "Kalan"
        Me.xkalanx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xaciklamax
        '
        Me.xaciklamax.Tag = "String"
        Me.xaciklamax.Text = "Açıklama"
        '
        'xftrturx
        '
        Me.xftrturx.Tag = "String"
        Me.xftrturx.Text = "Fat.Türü"
        '
        'ContextAKL
        '
        Me.ContextAKL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyenifa, Me.ToolStripMenuItem3, Me.cmmkartdetay, Me.ToolStripSeparator8, Me.cmmliste})
        Me.ContextAKL.Name = "ContextAKL"
        Me.ContextAKL.Size = New System.Drawing.Size(144, 82)
        '
        'cmmyenifa
        '
        Me.cmmyenifa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyeniakal, Me.cmmyeniemal, Me.ToolStripMenuItem2, Me.cmmyenihzmal})
        Me.cmmyenifa.Image = CType(resources.GetObject("cmmyenifa.Image"), System.Drawing.Image)
        Me.cmmyenifa.Name = "cmmyenifa"
        Me.cmmyenifa.Size = New System.Drawing.Size(143, 22)
        Me.cmmyenifa.Text = "Yeni Fatura"
        '
        'cmmyeniakal
        '
        Me.cmmyeniakal.Name = "cmmyeniakal"
        Me.cmmyeniakal.Size = New System.Drawing.Size(145, 22)
        Me.cmmyeniakal.Text = "Akaryakıt Alış"
        '
        'cmmyeniemal
        '
        Me.cmmyeniemal.Name = "cmmyeniemal"
        Me.cmmyeniemal.Size = New System.Drawing.Size(145, 22)
        Me.cmmyeniemal.Text = "Emtia Alış"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(142, 6)
        '
        'cmmyenihzmal
        '
        Me.cmmyenihzmal.Name = "cmmyenihzmal"
        Me.cmmyenihzmal.Size = New System.Drawing.Size(145, 22)
        Me.cmmyenihzmal.Text = "Hizmet Alış"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(140, 6)
        '
        'cmmkartdetay
        '
        Me.cmmkartdetay.Name = "cmmkartdetay"
        Me.cmmkartdetay.Size = New System.Drawing.Size(143, 22)
        Me.cmmkartdetay.Text = "Fatura Detayı"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(140, 6)
        '
        'cmmliste
        '
        Me.cmmliste.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmayarvarsa, Me.cmmexcell})
        Me.cmmliste.Name = "cmmliste"
        Me.cmmliste.Size = New System.Drawing.Size(143, 22)
        Me.cmmliste.Text = "Liste"
        '
        'cmmayarvarsa
        '
        Me.cmmayarvarsa.Name = "cmmayarvarsa"
        Me.cmmayarvarsa.Size = New System.Drawing.Size(166, 22)
        Me.cmmayarvarsa.Text = "Varsayılan Ayarlar"
        '
        'cmmexcell
        '
        Me.cmmexcell.Image = CType(resources.GetObject("cmmexcell.Image"), System.Drawing.Image)
        Me.cmmexcell.Name = "cmmexcell"
        Me.cmmexcell.Size = New System.Drawing.Size(166, 22)
        Me.cmmexcell.Text = "Excell'e Gönder"
        '
        'frm_fatalliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1220, 680)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.Panelsol)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.tstrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_fatalliste"
        Me.Text = "Alış Faturaları"
        Me.tstrip.ResumeLayout(False)
        Me.tstrip.PerformLayout()
        Me.Panelsol.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ContextAKL.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tstrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnkapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btndetay As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlli_mesaj As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnbul As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtbul As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmbara As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblilk As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnydetay As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents img16 As System.Windows.Forms.ImageList
    Friend WithEvents Panelsol As System.Windows.Forms.Panel
    Friend WithEvents tv1 As System.Windows.Forms.TreeView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tv2 As System.Windows.Forms.TreeView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lvtoplam As System.Windows.Forms.ListView
    Friend WithEvents xxaciklama As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxtoplsm As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbtn_akalis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbtn_emalis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbtn_hizalis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xfatidsx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfatnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfattarihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xirsnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xirstatrihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xozelkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfatvadex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaltiskyzdex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaratopx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkdvtopx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgentopx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xodenenx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkalanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaciklamax As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextAKL As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmyenifa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmkartdetay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmliste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmayarvarsa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmexcell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmyeniakal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmyeniemal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmyenihzmal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbllivarsa As System.Windows.Forms.Label
    Friend WithEvents xftrturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
End Class
