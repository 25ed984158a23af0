<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_prsliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_prsliste))
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.tstrip = New System.Windows.Forms.ToolStrip()
        Me.btnkapat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnyeni = New System.Windows.Forms.ToolStripButton()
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btntarbak = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbxgrp = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtx = New System.Windows.Forms.DateTimePicker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lvtoplam = New System.Windows.Forms.ListView()
        Me.xxaciklama = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxtoplsm = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.grpx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xotokodxs = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxadxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.c_ozel1_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.c_ozel2_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.c_netmaasc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.c_bakiyec = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.c_sonislem_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xx_gsmx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xc_durumxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxprjkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextAKL = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmyenipers = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmkartdetay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmhardok = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.UygulamalarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbukaduzenle = New System.Windows.Forms.ToolStripMenuItem()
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
        'tstrip
        '
        Me.tstrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tstrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnkapat, Me.ToolStripSeparator1, Me.btnyeni, Me.ToolStripSeparator2, Me.ToolStripButton2, Me.ToolStripSeparator3, Me.tlli_mesaj, Me.btnbul, Me.ToolStripSeparator4, Me.txtbul, Me.ToolStripSeparator6, Me.cmbara, Me.ToolStripSeparator5, Me.ToolStripSeparator7, Me.lblilk})
        Me.tstrip.Location = New System.Drawing.Point(0, 678)
        Me.tstrip.Name = "tstrip"
        Me.tstrip.Size = New System.Drawing.Size(1289, 31)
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
        'ToolStripButton2
        '
        Me.ToolStripButton2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(92, 28)
        Me.ToolStripButton2.Text = "Kart &Detayı"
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
        Me.Panel4.Location = New System.Drawing.Point(0, 674)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1289, 4)
        Me.Panel4.TabIndex = 17
        '
        'Panelsol
        '
        Me.Panelsol.Controls.Add(Me.lbllivarsa)
        Me.Panelsol.Controls.Add(Me.tv1)
        Me.Panelsol.Controls.Add(Me.Panel1)
        Me.Panelsol.Controls.Add(Me.Panel2)
        Me.Panelsol.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panelsol.Location = New System.Drawing.Point(0, 0)
        Me.Panelsol.Name = "Panelsol"
        Me.Panelsol.Size = New System.Drawing.Size(220, 674)
        Me.Panelsol.TabIndex = 18
        '
        'lbllivarsa
        '
        Me.lbllivarsa.AutoSize = True
        Me.lbllivarsa.Location = New System.Drawing.Point(82, 402)
        Me.lbllivarsa.Name = "lbllivarsa"
        Me.lbllivarsa.Size = New System.Drawing.Size(13, 13)
        Me.lbllivarsa.TabIndex = 5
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
        Me.tv1.Location = New System.Drawing.Point(0, 0)
        Me.tv1.Name = "tv1"
        Me.tv1.SelectedImageIndex = 8
        Me.tv1.Size = New System.Drawing.Size(220, 457)
        Me.tv1.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btntarbak)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cmbxgrp)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.dtx)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 457)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(220, 87)
        Me.Panel1.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 19)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Tarihli Bakiye"
        '
        'btntarbak
        '
        Me.btntarbak.Image = CType(resources.GetObject("btntarbak.Image"), System.Drawing.Image)
        Me.btntarbak.Location = New System.Drawing.Point(152, 55)
        Me.btntarbak.Name = "btntarbak"
        Me.btntarbak.Size = New System.Drawing.Size(57, 25)
        Me.btntarbak.TabIndex = 35
        Me.btntarbak.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(9, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 18)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Tarih :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbxgrp
        '
        Me.cmbxgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbxgrp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbxgrp.FormattingEnabled = True
        Me.cmbxgrp.Location = New System.Drawing.Point(52, 26)
        Me.cmbxgrp.Name = "cmbxgrp"
        Me.cmbxgrp.Size = New System.Drawing.Size(156, 24)
        Me.cmbxgrp.TabIndex = 32
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(9, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 18)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Grup :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtx
        '
        Me.dtx.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtx.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtx.Location = New System.Drawing.Point(52, 56)
        Me.dtx.Name = "dtx"
        Me.dtx.Size = New System.Drawing.Size(96, 23)
        Me.dtx.TabIndex = 31
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lvtoplam)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 544)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(220, 130)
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
        Me.lvtoplam.Size = New System.Drawing.Size(220, 111)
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
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.grpx, Me.xkodx, Me.xotokodxs, Me.xxadxx, Me.c_ozel1_c, Me.c_ozel2_c, Me.c_netmaasc, Me.c_bakiyec, Me.c_sonislem_c, Me.xx_gsmx, Me.xc_durumxx, Me.xxprjkodx})
        Me.lv1.ContextMenuStrip = Me.ContextAKL
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(220, 0)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(1069, 674)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 19
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'grpx
        '
        Me.grpx.Tag = "String"
        Me.grpx.Text = "..."
        Me.grpx.Width = 28
        '
        'xkodx
        '
        Me.xkodx.Tag = "String"
        Me.xkodx.Text = "Kısa Kod"
        Me.xkodx.Width = 70
        '
        'xotokodxs
        '
        Me.xotokodxs.Tag = "String"
        Me.xotokodxs.Text = "Otm.Kod"
        '
        'xxadxx
        '
        Me.xxadxx.Tag = "String"
        Me.xxadxx.Text = "Ad"
        Me.xxadxx.Width = 120
        '
        'c_ozel1_c
        '
        Me.c_ozel1_c.Tag = "String"
        Me.c_ozel1_c.Text = "Özel Kod-1"
        '
        'c_ozel2_c
        '
        Me.c_ozel2_c.Tag = "String"
        Me.c_ozel2_c.Text = "Özel Kod-2"
        '
        'c_netmaasc
        '
        Me.c_netmaasc.Tag = "numeric"
        Me.c_netmaasc.Text = "Net Maaş"
        Me.c_netmaasc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'c_bakiyec
        '
        Me.c_bakiyec.Tag = "numeric"
        Me.c_bakiyec.Text = "Bakiye"
        Me.c_bakiyec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'c_sonislem_c
        '
        Me.c_sonislem_c.Tag = "date"
        Me.c_sonislem_c.Text = "Son İşlem"
        '
        'xx_gsmx
        '
        Me.xx_gsmx.Tag = "String"
        Me.xx_gsmx.Text = "GSM"
        '
        'xc_durumxx
        '
        Me.xc_durumxx.Tag = "String"
        Me.xc_durumxx.Text = "Durum"
        '
        'xxprjkodx
        '
        Me.xxprjkodx.Tag = "String"
        Me.xxprjkodx.Text = "Prj.Kodu"
        '
        'ContextAKL
        '
        Me.ContextAKL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyenipers, Me.cmmkartdetay, Me.ToolStripMenuItem1, Me.cmmhardok, Me.ToolStripMenuItem2, Me.UygulamalarToolStripMenuItem, Me.cmmliste})
        Me.ContextAKL.Name = "ContextAKL"
        Me.ContextAKL.Size = New System.Drawing.Size(172, 126)
        '
        'cmmyenipers
        '
        Me.cmmyenipers.Image = CType(resources.GetObject("cmmyenipers.Image"), System.Drawing.Image)
        Me.cmmyenipers.Name = "cmmyenipers"
        Me.cmmyenipers.Size = New System.Drawing.Size(171, 22)
        Me.cmmyenipers.Text = "Yeni Personel Kartı"
        '
        'cmmkartdetay
        '
        Me.cmmkartdetay.Name = "cmmkartdetay"
        Me.cmmkartdetay.Size = New System.Drawing.Size(171, 22)
        Me.cmmkartdetay.Text = "Kart Detayı"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(168, 6)
        '
        'cmmhardok
        '
        Me.cmmhardok.Image = CType(resources.GetObject("cmmhardok.Image"), System.Drawing.Image)
        Me.cmmhardok.Name = "cmmhardok"
        Me.cmmhardok.Size = New System.Drawing.Size(171, 22)
        Me.cmmhardok.Text = "Hareket Dökümü"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(168, 6)
        '
        'UygulamalarToolStripMenuItem
        '
        Me.UygulamalarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmbukaduzenle})
        Me.UygulamalarToolStripMenuItem.Name = "UygulamalarToolStripMenuItem"
        Me.UygulamalarToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.UygulamalarToolStripMenuItem.Text = "Uygulamalar"
        '
        'cmbukaduzenle
        '
        Me.cmbukaduzenle.Image = CType(resources.GetObject("cmbukaduzenle.Image"), System.Drawing.Image)
        Me.cmbukaduzenle.Name = "cmbukaduzenle"
        Me.cmbukaduzenle.Size = New System.Drawing.Size(202, 22)
        Me.cmbukaduzenle.Text = "Bu Listede Kayıt Düzenle"
        '
        'cmmliste
        '
        Me.cmmliste.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmayarvarsa, Me.cmmexcell})
        Me.cmmliste.Name = "cmmliste"
        Me.cmmliste.Size = New System.Drawing.Size(171, 22)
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
        'frm_prsliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1289, 709)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.Panelsol)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.tstrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_prsliste"
        Me.Text = "Personel Listesi"
        Me.tstrip.ResumeLayout(False)
        Me.tstrip.PerformLayout()
        Me.Panelsol.ResumeLayout(False)
        Me.Panelsol.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ContextAKL.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents img16 As System.Windows.Forms.ImageList
    Friend WithEvents tstrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnkapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnyeni As System.Windows.Forms.ToolStripButton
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btntarbak As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbxgrp As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtx As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lvtoplam As System.Windows.Forms.ListView
    Friend WithEvents xxaciklama As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxtoplsm As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents grpx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xotokodxs As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxadxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents c_ozel1_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents c_ozel2_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents c_netmaasc As System.Windows.Forms.ColumnHeader
    Friend WithEvents c_bakiyec As System.Windows.Forms.ColumnHeader
    Friend WithEvents c_sonislem_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents xx_gsmx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xc_durumxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxprjkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextAKL As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmyenipers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmkartdetay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmhardok As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmliste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmayarvarsa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmexcell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbllivarsa As System.Windows.Forms.Label
    Friend WithEvents UygulamalarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents cmbukaduzenle As ToolStripMenuItem
End Class
