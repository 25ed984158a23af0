<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_emtliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_emtliste))
        Me.tstrip = New System.Windows.Forms.ToolStrip()
        Me.btnkapat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnyeni = New System.Windows.Forms.ToolStripButton()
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btntarbak = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbxgrp = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtx = New System.Windows.Forms.DateTimePicker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbllivarsa = New System.Windows.Forms.Label()
        Me.lvtoplam = New System.Windows.Forms.ListView()
        Me.xxaciklama = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxtoplsm = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.grpx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvitrinmikxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbirimxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkdvx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xalisxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsatx1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsat2x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xminmikx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbrkdx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xozelkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xprjkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsonislemtarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdepo1x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdepo2x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdepo3x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdepo4x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdepo5x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdepo6x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextAKL = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmyenistok = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmkartdetay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmhardok = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmislem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmsthrfis = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmbukaduzenle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmfdegis = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmbarkfidegis = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmseckamalanal = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.tstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnkapat, Me.ToolStripSeparator1, Me.btnyeni, Me.ToolStripSeparator2, Me.btndetay, Me.ToolStripSeparator3, Me.tlli_mesaj, Me.btnbul, Me.ToolStripSeparator4, Me.txtbul, Me.ToolStripSeparator6, Me.cmbara, Me.ToolStripSeparator5, Me.ToolStripSeparator7, Me.lblilk})
        Me.tstrip.Location = New System.Drawing.Point(0, 577)
        Me.tstrip.Name = "tstrip"
        Me.tstrip.Size = New System.Drawing.Size(1225, 31)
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
        'btndetay
        '
        Me.btndetay.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btndetay.Image = CType(resources.GetObject("btndetay.Image"), System.Drawing.Image)
        Me.btndetay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btndetay.Name = "btndetay"
        Me.btndetay.Size = New System.Drawing.Size(92, 28)
        Me.btndetay.Text = "Kart &Detayı"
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
        Me.Panel4.Location = New System.Drawing.Point(0, 573)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1225, 4)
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
        Me.Panelsol.Size = New System.Drawing.Size(220, 573)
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
        Me.tv1.Size = New System.Drawing.Size(220, 301)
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
        Me.Panel1.Location = New System.Drawing.Point(0, 301)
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
        Me.Panel2.Controls.Add(Me.lbllivarsa)
        Me.Panel2.Controls.Add(Me.lvtoplam)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 388)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(220, 185)
        Me.Panel2.TabIndex = 4
        '
        'lbllivarsa
        '
        Me.lbllivarsa.AutoSize = True
        Me.lbllivarsa.Location = New System.Drawing.Point(142, 58)
        Me.lbllivarsa.Name = "lbllivarsa"
        Me.lbllivarsa.Size = New System.Drawing.Size(13, 13)
        Me.lbllivarsa.TabIndex = 39
        Me.lbllivarsa.Text = "0"
        Me.lbllivarsa.Visible = False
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
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.grpx, Me.xkodx, Me.xstkadx, Me.xvitrinmikxx, Me.xbirimxx, Me.xkdvx, Me.xalisxx, Me.xsatx1, Me.xsat2x, Me.xminmikx, Me.xbrkdx, Me.xozelkodx, Me.xprjkodx, Me.xsonislemtarx, Me.xdepo1x, Me.xdepo2x, Me.xdepo3x, Me.xdepo4x, Me.xdepo5x, Me.xdepo6x})
        Me.lv1.ContextMenuStrip = Me.ContextAKL
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(220, 0)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(1005, 573)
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
        'xstkadx
        '
        Me.xstkadx.Tag = "String"
        Me.xstkadx.Text = "Stok Adı"
        Me.xstkadx.Width = 110
        '
        'xvitrinmikxx
        '
        Me.xvitrinmikxx.Tag = "numeric"
        Me.xvitrinmikxx.Text = "Miktar"
        Me.xvitrinmikxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xvitrinmikxx.Width = 88
        '
        'xbirimxx
        '
        Me.xbirimxx.Tag = "String"
        Me.xbirimxx.Text = "Birim"
        Me.xbirimxx.Width = 80
        '
        'xkdvx
        '
        Me.xkdvx.Tag = "numeric"
        Me.xkdvx.Text = "KDV%"
        Me.xkdvx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xalisxx
        '
        Me.xalisxx.Tag = "numeric"
        Me.xalisxx.Text = "Alış Fiyatı"
        Me.xalisxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xalisxx.Width = 80
        '
        'xsatx1
        '
        Me.xsatx1.Tag = "numeric"
        Me.xsatx1.Text = "S.Fiyatı-1"
        Me.xsatx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsatx1.Width = 80
        '
        'xsat2x
        '
        Me.xsat2x.Tag = "numeric"
        Me.xsat2x.Text = "S.Fiyatı-2"
        Me.xsat2x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsat2x.Width = 80
        '
        'xminmikx
        '
        Me.xminmikx.Tag = "numeric"
        Me.xminmikx.Text = "Min.Miktar"
        Me.xminmikx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xminmikx.Width = 70
        '
        'xbrkdx
        '
        Me.xbrkdx.Tag = "numeric"
        Me.xbrkdx.Text = "Barkod"
        Me.xbrkdx.Width = 80
        '
        'xozelkodx
        '
        Me.xozelkodx.Tag = "String"
        Me.xozelkodx.Text = "Özel Kod-1"
        Me.xozelkodx.Width = 80
        '
        'xprjkodx
        '
        Me.xprjkodx.Tag = "String"
        Me.xprjkodx.Text = "Prj.Kod"
        Me.xprjkodx.Width = 80
        '
        'xsonislemtarx
        '
        Me.xsonislemtarx.Tag = "date"
        Me.xsonislemtarx.Text = "Son İşlem"
        '
        'xdepo1x
        '
        Me.xdepo1x.Tag = "numeric"
        Me.xdepo1x.Text = "Depo-1"
        Me.xdepo1x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xdepo2x
        '
        Me.xdepo2x.Tag = "numeric"
        Me.xdepo2x.Text = "Depo-2"
        Me.xdepo2x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xdepo3x
        '
        Me.xdepo3x.Tag = "numeric"
        Me.xdepo3x.Text = "Depo-3"
        Me.xdepo3x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xdepo4x
        '
        Me.xdepo4x.Tag = "numeric"
        Me.xdepo4x.Text = "Depo-4"
        Me.xdepo4x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xdepo5x
        '
        Me.xdepo5x.Tag = "numeric"
        Me.xdepo5x.Text = "Depo-5"
        Me.xdepo5x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xdepo6x
        '
        Me.xdepo6x.Tag = "numeric"
        Me.xdepo6x.Text = "Depo-6"
        Me.xdepo6x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContextAKL
        '
        Me.ContextAKL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyenistok, Me.cmmkartdetay, Me.ToolStripMenuItem1, Me.cmmhardok, Me.ToolStripMenuItem2, Me.cmmislem, Me.cmmliste})
        Me.ContextAKL.Name = "ContextAKL"
        Me.ContextAKL.Size = New System.Drawing.Size(168, 126)
        '
        'cmmyenistok
        '
        Me.cmmyenistok.Image = CType(resources.GetObject("cmmyenistok.Image"), System.Drawing.Image)
        Me.cmmyenistok.Name = "cmmyenistok"
        Me.cmmyenistok.Size = New System.Drawing.Size(167, 22)
        Me.cmmyenistok.Text = "Yeni Stok Kartı"
        '
        'cmmkartdetay
        '
        Me.cmmkartdetay.Name = "cmmkartdetay"
        Me.cmmkartdetay.Size = New System.Drawing.Size(167, 22)
        Me.cmmkartdetay.Text = "Kart Detayı"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(164, 6)
        '
        'cmmhardok
        '
        Me.cmmhardok.Image = CType(resources.GetObject("cmmhardok.Image"), System.Drawing.Image)
        Me.cmmhardok.Name = "cmmhardok"
        Me.cmmhardok.Size = New System.Drawing.Size(167, 22)
        Me.cmmhardok.Text = "Hareket Dökümü"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(164, 6)
        '
        'cmmislem
        '
        Me.cmmislem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmsthrfis, Me.ToolStripMenuItem3, Me.cmbukaduzenle, Me.ToolStripMenuItem4, Me.cmmfdegis, Me.cmmbarkfidegis, Me.ToolStripMenuItem5, Me.cmmseckamalanal})
        Me.cmmislem.Name = "cmmislem"
        Me.cmmislem.Size = New System.Drawing.Size(167, 22)
        Me.cmmislem.Text = "İşlem - Uygulama"
        '
        'cmmsthrfis
        '
        Me.cmmsthrfis.Name = "cmmsthrfis"
        Me.cmmsthrfis.Size = New System.Drawing.Size(220, 22)
        Me.cmmsthrfis.Text = "Stok Hareket Fişi"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(217, 6)
        '
        'cmbukaduzenle
        '
        Me.cmbukaduzenle.Image = CType(resources.GetObject("cmbukaduzenle.Image"), System.Drawing.Image)
        Me.cmbukaduzenle.Name = "cmbukaduzenle"
        Me.cmbukaduzenle.Size = New System.Drawing.Size(220, 22)
        Me.cmbukaduzenle.Text = "Bu Listede Kayıt Düzenle"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(217, 6)
        '
        'cmmfdegis
        '
        Me.cmmfdegis.Name = "cmmfdegis"
        Me.cmmfdegis.Size = New System.Drawing.Size(220, 22)
        Me.cmmfdegis.Text = "Seçili Kartta Fiyat Değişikliği"
        '
        'cmmbarkfidegis
        '
        Me.cmmbarkfidegis.Name = "cmmbarkfidegis"
        Me.cmmbarkfidegis.Size = New System.Drawing.Size(220, 22)
        Me.cmmbarkfidegis.Text = "Barkodlu Fiyat Değişikliği"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(217, 6)
        '
        'cmmseckamalanal
        '
        Me.cmmseckamalanal.Name = "cmmseckamalanal"
        Me.cmmseckamalanal.Size = New System.Drawing.Size(220, 22)
        Me.cmmseckamalanal.Text = "Seçili Kartta Maliyet Analizi"
        '
        'cmmliste
        '
        Me.cmmliste.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmayarvarsa, Me.cmmexcell})
        Me.cmmliste.Name = "cmmliste"
        Me.cmmliste.Size = New System.Drawing.Size(167, 22)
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
        'frm_emtliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1225, 608)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.Panelsol)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.tstrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_emtliste"
        Me.Text = "Emtia Stok Listesi"
        Me.tstrip.ResumeLayout(False)
        Me.tstrip.PerformLayout()
        Me.Panelsol.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ContextAKL.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tstrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnkapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnyeni As System.Windows.Forms.ToolStripButton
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
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents img16 As System.Windows.Forms.ImageList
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
    Friend WithEvents xstkadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvitrinmikxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbirimxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkdvx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xalisxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsatx1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsat2x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xminmikx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbrkdx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xozelkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprjkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsonislemtarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdepo1x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdepo2x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdepo3x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdepo4x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdepo5x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdepo6x As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextAKL As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmyenistok As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmkartdetay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmhardok As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmliste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmayarvarsa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmexcell As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbllivarsa As System.Windows.Forms.Label
    Friend WithEvents cmmislem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmsthrfis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmbukaduzenle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmfdegis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmbarkfidegis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmseckamalanal As System.Windows.Forms.ToolStripMenuItem
End Class
