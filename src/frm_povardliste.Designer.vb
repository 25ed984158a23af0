<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_povardliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_povardliste))
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.tstrip = New System.Windows.Forms.ToolStrip()
        Me.btnkapat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnyeni = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnvdetay = New System.Windows.Forms.ToolStripButton()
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
        Me.Panelsol = New System.Windows.Forms.Panel()
        Me.lbllivarsa = New System.Windows.Forms.Label()
        Me.tv1 = New System.Windows.Forms.TreeView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rdKapali = New System.Windows.Forms.RadioButton()
        Me.rdAcik = New System.Windows.Forms.RadioButton()
        Me.rdTum = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lvtoplam = New System.Windows.Forms.ListView()
        Me.xxaciklama = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxtoplsm = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.vrdid = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvrdadaidx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xadax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsrmprskodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xssprsonelx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xacilisx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkapanisx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdurumx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsayaclix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xemtiax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xnakitx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchnakodex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xprsnakodex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgelirx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgiderx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchvresix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xprsveresiyex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkkttahsiltx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkktgunsonx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xprsteslimx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xacikfazlax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xafkrsturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xafkarskodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xafkrsadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsirax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvrdadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextAKL = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmyenivrd = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmkartdetay = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmsecvrdsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmayarvarsa = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmexcell = New System.Windows.Forms.ToolStripMenuItem()
        Me.UygulamalarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmsecvrdfiskontrol = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmdonkimdeg = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstrip.SuspendLayout()
        Me.Panelsol.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ContextAKL.SuspendLayout()
        Me.SuspendLayout()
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
        'tstrip
        '
        Me.tstrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tstrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnkapat, Me.ToolStripSeparator1, Me.btnyeni, Me.ToolStripSeparator2, Me.btnvdetay, Me.ToolStripSeparator3, Me.tlli_mesaj, Me.btnbul, Me.ToolStripSeparator4, Me.txtbul, Me.ToolStripSeparator6, Me.cmbara, Me.ToolStripSeparator5, Me.ToolStripSeparator7, Me.lblilk})
        Me.tstrip.Location = New System.Drawing.Point(0, 649)
        Me.tstrip.Name = "tstrip"
        Me.tstrip.Size = New System.Drawing.Size(1275, 31)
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
        'btnyeni
        '
        Me.btnyeni.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(57, 28)
        Me.btnyeni.Text = "&Yeni"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'btnvdetay
        '
        Me.btnvdetay.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnvdetay.Image = CType(resources.GetObject("btnvdetay.Image"), System.Drawing.Image)
        Me.btnvdetay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnvdetay.Name = "btnvdetay"
        Me.btnvdetay.Size = New System.Drawing.Size(109, 28)
        Me.btnvdetay.Text = "Vardiya &Detayı"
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
        Me.Panel4.Size = New System.Drawing.Size(1275, 4)
        Me.Panel4.TabIndex = 17
        '
        'Panelsol
        '
        Me.Panelsol.Controls.Add(Me.lbllivarsa)
        Me.Panelsol.Controls.Add(Me.tv1)
        Me.Panelsol.Controls.Add(Me.Panel3)
        Me.Panelsol.Controls.Add(Me.Panel2)
        Me.Panelsol.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panelsol.Location = New System.Drawing.Point(0, 0)
        Me.Panelsol.Name = "Panelsol"
        Me.Panelsol.Size = New System.Drawing.Size(220, 645)
        Me.Panelsol.TabIndex = 19
        '
        'lbllivarsa
        '
        Me.lbllivarsa.AutoSize = True
        Me.lbllivarsa.Location = New System.Drawing.Point(78, 344)
        Me.lbllivarsa.Name = "lbllivarsa"
        Me.lbllivarsa.Size = New System.Drawing.Size(13, 13)
        Me.lbllivarsa.TabIndex = 6
        Me.lbllivarsa.Text = "0"
        Me.lbllivarsa.Visible = False
        '
        'tv1
        '
        Me.tv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tv1.FullRowSelect = True
        Me.tv1.HideSelection = False
        Me.tv1.ImageIndex = 0
        Me.tv1.ImageList = Me.img16
        Me.tv1.Location = New System.Drawing.Point(0, 26)
        Me.tv1.Name = "tv1"
        Me.tv1.SelectedImageIndex = 8
        Me.tv1.Size = New System.Drawing.Size(220, 344)
        Me.tv1.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rdKapali)
        Me.Panel3.Controls.Add(Me.rdAcik)
        Me.Panel3.Controls.Add(Me.rdTum)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(220, 26)
        Me.Panel3.TabIndex = 5
        '
        'rdKapali
        '
        Me.rdKapali.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rdKapali.Location = New System.Drawing.Point(137, 4)
        Me.rdKapali.Name = "rdKapali"
        Me.rdKapali.Size = New System.Drawing.Size(59, 18)
        Me.rdKapali.TabIndex = 2
        Me.rdKapali.Text = "Kapalı"
        Me.rdKapali.UseVisualStyleBackColor = True
        '
        'rdAcik
        '
        Me.rdAcik.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rdAcik.Location = New System.Drawing.Point(72, 4)
        Me.rdAcik.Name = "rdAcik"
        Me.rdAcik.Size = New System.Drawing.Size(59, 18)
        Me.rdAcik.TabIndex = 1
        Me.rdAcik.Text = "Açık"
        Me.rdAcik.UseVisualStyleBackColor = True
        '
        'rdTum
        '
        Me.rdTum.Checked = True
        Me.rdTum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rdTum.Location = New System.Drawing.Point(7, 4)
        Me.rdTum.Name = "rdTum"
        Me.rdTum.Size = New System.Drawing.Size(59, 18)
        Me.rdTum.TabIndex = 0
        Me.rdTum.TabStop = True
        Me.rdTum.Text = "Tümü"
        Me.rdTum.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lvtoplam)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 370)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(220, 275)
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
        Me.lvtoplam.Size = New System.Drawing.Size(220, 256)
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
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.vrdid, Me.xvrdadaidx, Me.xadax, Me.xsrmprskodx, Me.xssprsonelx, Me.xacilisx, Me.xkapanisx, Me.xdurumx, Me.xsayaclix, Me.xemtiax, Me.xnakitx, Me.xchnakodex, Me.xprsnakodex, Me.xgelirx, Me.xgiderx, Me.xchvresix, Me.xprsveresiyex, Me.xkkttahsiltx, Me.xkktgunsonx, Me.xprsteslimx, Me.xacikfazlax, Me.xafkrsturx, Me.xafkarskodx, Me.xafkrsadx, Me.xsirax, Me.xvrdadx})
        Me.lv1.ContextMenuStrip = Me.ContextAKL
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(220, 0)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(1055, 645)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 20
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'vrdid
        '
        Me.vrdid.Tag = "String"
        Me.vrdid.Text = "..."
        Me.vrdid.Width = 28
        '
        'xvrdadaidx
        '
        Me.xvrdadaidx.Tag = "String"
        Me.xvrdadaidx.Text = "Ada Kimliği"
        Me.xvrdadaidx.Width = 70
        '
        'xadax
        '
        Me.xadax.Tag = "String"
        Me.xadax.Text = "Ada"
        '
        'xsrmprskodx
        '
        Me.xsrmprskodx.Tag = "String"
        Me.xsrmprskodx.Text = "Sorumlu Prs.Kod"
        '
        'xssprsonelx
        '
        Me.xssprsonelx.Tag = "String"
        Me.xssprsonelx.Text = "Sorumlu Personel"
        '
        'xacilisx
        '
        Me.xacilisx.Tag = "date"
        Me.xacilisx.Text = "Açılış Tarihi"
        '
        'xkapanisx
        '
        Me.xkapanisx.Tag = "date"
        Me.xkapanisx.Text = "Kapanış Tarihi"
        '
        'xdurumx
        '
        Me.xdurumx.Tag = "String"
        Me.xdurumx.Text = "Durum"
        '
        'xsayaclix
        '
        Me.xsayaclix.Tag = "numeric"
        Me.xsayaclix.Text = "Sayaçlı Satış"
        Me.xsayaclix.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xemtiax
        '
        Me.xemtiax.Tag = "numeric"
        Me.xemtiax.Text = "Emtia Satış"
        Me.xemtiax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xnakitx
        '
        Me.xnakitx.Tag = "numeric"
        Me.xnakitx.Text = "Nakit Tahsilat"
        Me.xnakitx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xchnakodex
        '
        Me.xchnakodex.Tag = "numeric"
        Me.xchnakodex.Text = "C/H Nakit Ödeme"
        Me.xchnakodex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xprsnakodex
        '
        Me.xprsnakodex.Tag = "numeric"
        Me.xprsnakodex.Text = "PRS Nakit Ödeme"
        Me.xprsnakodex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xgelirx
        '
        Me.xgelirx.Tag = "numeric"
        Me.xgelirx.Text = "Gelir"
        Me.xgelirx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xgiderx
        '
        Me.xgiderx.Tag = "numeric"
        Me.xgiderx.Text = "Gider"
        Me.xgiderx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xchvresix
        '
        Me.xchvresix.Tag = "numeric"
        Me.xchvresix.Text = "C/H Veresiye"
        Me.xchvresix.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xprsveresiyex
        '
        Me.xprsveresiyex.Tag = "numeric"
        Me.xprsveresiyex.Text = "PRS Veresiye"
        Me.xprsveresiyex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xkkttahsiltx
        '
        Me.xkkttahsiltx.Tag = "numeric"
        Me.xkkttahsiltx.Text = "KKT Tahsilatlar"
        Me.xkkttahsiltx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xkktgunsonx
        '
        Me.xkktgunsonx.Tag = "numeric"
        Me.xkktgunsonx.Text = "KKT Günsonu"
        Me.xkktgunsonx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xprsteslimx
        '
        Me.xprsteslimx.Tag = "numeric"
        Me.xprsteslimx.Text = "PRS Teslimat"
        Me.xprsteslimx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xacikfazlax
        '
        Me.xacikfazlax.Tag = "numeric"
        Me.xacikfazlax.Text = "Açık/Fazla"
        Me.xacikfazlax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xafkrsturx
        '
        Me.xafkrsturx.Tag = "String"
        Me.xafkrsturx.Text = "A/F Krs.Tür"
        '
        'xafkarskodx
        '
        Me.xafkarskodx.Tag = "String"
        Me.xafkarskodx.Text = "A/F Krs.Kod"
        '
        'xafkrsadx
        '
        Me.xafkrsadx.Tag = "String"
        Me.xafkrsadx.Text = "A/F Krs.Ad"
        '
        'xsirax
        '
        Me.xsirax.Tag = "numeric"
        Me.xsirax.Text = "Sıra"
        '
        'xvrdadx
        '
        Me.xvrdadx.Tag = "String"
        Me.xvrdadx.Text = "Vrd.Adı"
        '
        'ContextAKL
        '
        Me.ContextAKL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyenivrd, Me.cmmkartdetay, Me.cmmsecvrdsil, Me.ToolStripMenuItem1, Me.cmmliste, Me.UygulamalarToolStripMenuItem})
        Me.ContextAKL.Name = "ContextAKL"
        Me.ContextAKL.Size = New System.Drawing.Size(167, 142)
        '
        'cmmyenivrd
        '
        Me.cmmyenivrd.Image = CType(resources.GetObject("cmmyenivrd.Image"), System.Drawing.Image)
        Me.cmmyenivrd.Name = "cmmyenivrd"
        Me.cmmyenivrd.Size = New System.Drawing.Size(166, 22)
        Me.cmmyenivrd.Text = "Yeni Vardiya"
        '
        'cmmkartdetay
        '
        Me.cmmkartdetay.Name = "cmmkartdetay"
        Me.cmmkartdetay.Size = New System.Drawing.Size(166, 22)
        Me.cmmkartdetay.Text = "Vardiya Detayı"
        '
        'cmmsecvrdsil
        '
        Me.cmmsecvrdsil.Image = CType(resources.GetObject("cmmsecvrdsil.Image"), System.Drawing.Image)
        Me.cmmsecvrdsil.Name = "cmmsecvrdsil"
        Me.cmmsecvrdsil.Size = New System.Drawing.Size(166, 22)
        Me.cmmsecvrdsil.Text = "Seçili Vardiyayı Sil"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(163, 6)
        '
        'cmmliste
        '
        Me.cmmliste.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmayarvarsa, Me.cmmexcell})
        Me.cmmliste.Name = "cmmliste"
        Me.cmmliste.Size = New System.Drawing.Size(166, 22)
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
        'UygulamalarToolStripMenuItem
        '
        Me.UygulamalarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmsecvrdfiskontrol, Me.cmmdonkimdeg})
        Me.UygulamalarToolStripMenuItem.Name = "UygulamalarToolStripMenuItem"
        Me.UygulamalarToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.UygulamalarToolStripMenuItem.Text = "Uygulamalar"
        '
        'cmmsecvrdfiskontrol
        '
        Me.cmmsecvrdfiskontrol.Name = "cmmsecvrdfiskontrol"
        Me.cmmsecvrdfiskontrol.Size = New System.Drawing.Size(196, 22)
        Me.cmmsecvrdfiskontrol.Text = "Vardiya Kontrolü"
        '
        'cmmdonkimdeg
        '
        Me.cmmdonkimdeg.Name = "cmmdonkimdeg"
        Me.cmmdonkimdeg.Size = New System.Drawing.Size(195, 22)
        Me.cmmdonkimdeg.Text = "Vardiya Kimliği Değiştir"
        '
        'frm_povardliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1275, 680)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.Panelsol)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.tstrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_povardliste"
        Me.Text = "Pompacı Vardiyaları"
        Me.tstrip.ResumeLayout(False)
        Me.tstrip.PerformLayout()
        Me.Panelsol.ResumeLayout(False)
        Me.Panelsol.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ContextAKL.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents img16 As System.Windows.Forms.ImageList
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents tstrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnkapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnyeni As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnvdetay As System.Windows.Forms.ToolStripButton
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
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panelsol As System.Windows.Forms.Panel
    Friend WithEvents tv1 As System.Windows.Forms.TreeView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rdKapali As System.Windows.Forms.RadioButton
    Friend WithEvents rdAcik As System.Windows.Forms.RadioButton
    Friend WithEvents rdTum As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lvtoplam As System.Windows.Forms.ListView
    Friend WithEvents xxaciklama As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxtoplsm As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents vrdid As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvrdadaidx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xadax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsrmprskodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xssprsonelx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xacilisx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkapanisx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdurumx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsayaclix As System.Windows.Forms.ColumnHeader
    Friend WithEvents xemtiax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xnakitx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchnakodex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprsnakodex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgelirx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgiderx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchvresix As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprsveresiyex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkkttahsiltx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkktgunsonx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprsteslimx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xacikfazlax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xafkrsturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xafkarskodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xafkrsadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsirax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvrdadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextAKL As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmyenivrd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmkartdetay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmliste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmayarvarsa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmexcell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbllivarsa As System.Windows.Forms.Label
    Friend WithEvents cmmsecvrdsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UygulamalarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmsecvrdfiskontrol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmdonkimdeg As System.Windows.Forms.ToolStripMenuItem
End Class
