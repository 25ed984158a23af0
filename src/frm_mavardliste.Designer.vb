<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_mavardliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_mavardliste))
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.tstrip = New System.Windows.Forms.ToolStrip()
        Me.btnkapat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnyenivardiya = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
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
        Me.xkasaidx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xb_vrdnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkasax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xprskodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xprsonle = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xacilisx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdevirbbpa = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xnaksatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xposxsat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchveresitex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xprsveresiyex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xiadex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xnaktahsilx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkkttahsiltx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xnktodemex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgelirx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgiderx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdevredenbparax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xacikfaz = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xafturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xafkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkapanisx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xteslimatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdurumx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextAKL = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmyenivrd = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmkartdetay = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmsecvrdsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmhardok = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmayarvarsa = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmexcell = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.tstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnkapat, Me.ToolStripSeparator1, Me.btnyenivardiya, Me.ToolStripSeparator2, Me.ToolStripButton2, Me.ToolStripSeparator3, Me.tlli_mesaj, Me.btnbul, Me.ToolStripSeparator4, Me.txtbul, Me.ToolStripSeparator6, Me.cmbara, Me.ToolStripSeparator5, Me.ToolStripSeparator7, Me.lblilk})
        Me.tstrip.Location = New System.Drawing.Point(0, 648)
        Me.tstrip.Name = "tstrip"
        Me.tstrip.Size = New System.Drawing.Size(1272, 31)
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
        'btnyenivardiya
        '
        Me.btnyenivardiya.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnyenivardiya.Image = CType(resources.GetObject("btnyenivardiya.Image"), System.Drawing.Image)
        Me.btnyenivardiya.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnyenivardiya.Name = "btnyenivardiya"
        Me.btnyenivardiya.Size = New System.Drawing.Size(98, 28)
        Me.btnyenivardiya.Text = "&Yeni Vardiya"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(109, 28)
        Me.ToolStripButton2.Text = "Vardiya &Detayı"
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
        Me.Panel4.Location = New System.Drawing.Point(0, 644)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1272, 4)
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
        Me.Panelsol.Size = New System.Drawing.Size(220, 644)
        Me.Panelsol.TabIndex = 20
        '
        'lbllivarsa
        '
        Me.lbllivarsa.AutoSize = True
        Me.lbllivarsa.Location = New System.Drawing.Point(84, 323)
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
        Me.tv1.Size = New System.Drawing.Size(220, 343)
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
        Me.Panel2.Location = New System.Drawing.Point(0, 369)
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
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkasaidx, Me.xb_vrdnox, Me.xkasax, Me.xprskodx, Me.xprsonle, Me.xacilisx, Me.xdevirbbpa, Me.xnaksatx, Me.xposxsat, Me.xchveresitex, Me.xprsveresiyex, Me.xiadex, Me.xnaktahsilx, Me.xkkttahsiltx, Me.xnktodemex, Me.xgelirx, Me.xgiderx, Me.xdevredenbparax, Me.xacikfaz, Me.xafturx, Me.xafkodx, Me.xkapanisx, Me.xteslimatx, Me.xdurumx})
        Me.lv1.ContextMenuStrip = Me.ContextAKL
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(220, 0)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(1052, 644)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 21
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xkasaidx
        '
        Me.xkasaidx.Tag = "String"
        Me.xkasaidx.Text = "..."
        Me.xkasaidx.Width = 28
        '
        'xb_vrdnox
        '
        Me.xb_vrdnox.Tag = "String"
        Me.xb_vrdnox.Text = "Vardiya No"
        Me.xb_vrdnox.Width = 70
        '
        'xkasax
        '
        Me.xkasax.Tag = "String"
        Me.xkasax.Text = "Kasa"
        '
        'xprskodx
        '
        Me.xprskodx.Tag = "String"
        Me.xprskodx.Text = "Prs.Kod"
        '
        'xprsonle
        '
        Me.xprsonle.Tag = "String"
        Me.xprsonle.Text = "Personel"
        '
        'xacilisx
        '
        Me.xacilisx.Tag = "date"
        Me.xacilisx.Text = "Açılış Tarihi"
        '
        'xdevirbbpa
        '
        Me.xdevirbbpa.Tag = "numeric"
        Me.xdevirbbpa.Text = "Devir B.Para"
        Me.xdevirbbpa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xnaksatx
        '
        Me.xnaksatx.Tag = "numeric"
        Me.xnaksatx.Text = "Nakit Satış"
        Me.xnaksatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xposxsat
        '
        Me.xposxsat.Tag = "numeric"
        Me.xposxsat.Text = "KKT Satış"
        Me.xposxsat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xchveresitex
        '
        Me.xchveresitex.Tag = "numeric"
        Me.xchveresitex.Text = "C/H Veresiye"
        Me.xchveresitex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xprsveresiyex
        '
        Me.xprsveresiyex.Tag = "numeric"
        Me.xprsveresiyex.Text = "PRS Veresiye"
        Me.xprsveresiyex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xiadex
        '
        Me.xiadex.Tag = "numeric"
        Me.xiadex.Text = "İade"
        Me.xiadex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xnaktahsilx
        '
        Me.xnaktahsilx.Tag = "numeric"
        Me.xnaktahsilx.Text = "Nakit Tahsilat"
        Me.xnaktahsilx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xkkttahsiltx
        '
        Me.xkkttahsiltx.Tag = "numeric"
        Me.xkkttahsiltx.Text = "KKT Tahsilat"
        Me.xkkttahsiltx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xnktodemex
        '
        Me.xnktodemex.Tag = "numeric"
        Me.xnktodemex.Text = "Nakit Ödeme"
        Me.xnktodemex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'xdevredenbparax
        '
        Me.xdevredenbparax.Tag = "numeric"
        Me.xdevredenbparax.Text = "Devreden B.Para"
        Me.xdevredenbparax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xacikfaz
        '
        Me.xacikfaz.Tag = "numeric"
        Me.xacikfaz.Text = "Açık/Fazla"
        Me.xacikfaz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xafturx
        '
        Me.xafturx.Tag = "String"
        Me.xafturx.Text = "A/F Tür"
        '
        'xafkodx
        '
        Me.xafkodx.Tag = "String"
        Me.xafkodx.Text = "A/F Kısa Kod"
        '
        'xkapanisx
        '
        Me.xkapanisx.Tag = "date"
        Me.xkapanisx.Text = "Kapanış Tarihi"
        '
        'xteslimatx
        '
        Me.xteslimatx.Tag = "numeric"
        Me.xteslimatx.Text = "Teslimat"
        Me.xteslimatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xdurumx
        '
        Me.xdurumx.Tag = "String"
        Me.xdurumx.Text = "Durum"
        '
        'ContextAKL
        '
        Me.ContextAKL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyenivrd, Me.cmmkartdetay, Me.cmmsecvrdsil, Me.ToolStripMenuItem1, Me.cmmhardok, Me.ToolStripMenuItem2, Me.cmmliste})
        Me.ContextAKL.Name = "ContextAKL"
        Me.ContextAKL.Size = New System.Drawing.Size(167, 126)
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
        'cmmhardok
        '
        Me.cmmhardok.Image = CType(resources.GetObject("cmmhardok.Image"), System.Drawing.Image)
        Me.cmmhardok.Name = "cmmhardok"
        Me.cmmhardok.Size = New System.Drawing.Size(166, 22)
        Me.cmmhardok.Text = "Vardiya İşlemleri"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(163, 6)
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
        'frm_mavardliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1272, 679)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.Panelsol)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.tstrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_mavardliste"
        Me.Text = "Market Vardiyaları"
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
    Friend WithEvents btnyenivardiya As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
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
    Friend WithEvents xkasaidx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xb_vrdnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkasax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprskodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprsonle As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdevirbbpa As System.Windows.Forms.ColumnHeader
    Friend WithEvents xnaksatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xposxsat As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchveresitex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprsveresiyex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xiadex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xnaktahsilx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkkttahsiltx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xnktodemex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgelirx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgiderx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdevredenbparax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xacikfaz As System.Windows.Forms.ColumnHeader
    Friend WithEvents xafturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xafkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xacilisx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkapanisx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xteslimatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextAKL As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmyenivrd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmkartdetay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmhardok As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmliste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmayarvarsa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmexcell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbllivarsa As System.Windows.Forms.Label
    Friend WithEvents cmmsecvrdsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents xdurumx As System.Windows.Forms.ColumnHeader
End Class
