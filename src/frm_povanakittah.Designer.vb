<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_povanakittah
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_povanakittah))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_kaykapat = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tbar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblvrddurum = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupIS = New System.Windows.Forms.GroupBox()
        Me.btnxc1 = New System.Windows.Forms.Button()
        Me.cmbaktar = New System.Windows.Forms.ComboBox()
        Me.lblchsinif = New System.Windows.Forms.Label()
        Me.txttutar = New System.Windows.Forms.TextBox()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
        Me.cmbch = New System.Windows.Forms.ComboBox()
        Me.cmbpers = New System.Windows.Forms.ComboBox()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.txtbelgeno = New System.Windows.Forms.TextBox()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xprskodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xpersonadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaciklamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbelgenox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xy_tutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxturxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsaatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xEYxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvoskartnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xhvlturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xhvltarhx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchyanstok = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xyanbrfx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xyanmikx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsecsatsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbltoplamteslim = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbltoplamtah = New System.Windows.Forms.Label()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.lblvrdid = New System.Windows.Forms.Label()
        Me.lblada = New System.Windows.Forms.Label()
        Me.lblvrdtarih = New System.Windows.Forms.Label()
        Me.lblchkod1 = New System.Windows.Forms.Label()
        Me.lblchbakiye1 = New System.Windows.Forms.Label()
        Me.lblprskod = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblchbakiye = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupIS.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        'MenuStrip1
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1064, 24)
        Me.MenuStrip1.TabIndex = 20
        Me.MenuStrip1.Text = "MenuStrip1"
        'cmkaismenu
        Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_kaykapat})
        Me.cmkaismenu.Name = "cmkaismenu"
        Me.cmkaismenu.Size = New System.Drawing.Size(60, 20)
        Me.cmkaismenu.Text = "İşlemler"
        'cmm_kaykapat
        Me.cmm_kaykapat.Name = "cmm_kaykapat"
        Me.cmm_kaykapat.Size = New System.Drawing.Size(158, 22)
        Me.cmm_kaykapat.Text = "Kaydet ve Kapat"
        'StatusStrip1
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbar1, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.lblvrddurum, Me.ToolStripStatusLabel6, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 631)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1064, 22)
        Me.StatusStrip1.TabIndex = 21
        Me.StatusStrip1.Text = "StatusStrip1"
        'tbar1
        Me.tbar1.Name = "tbar1"
        Me.tbar1.Size = New System.Drawing.Size(100, 16)
        'ToolStripStatusLabel3
        Me.ToolStripStatusLabel3.ForeColor = System.Drawing.Color.Silver
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel3.Text = "|"
        'ToolStripStatusLabel4
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(74, 17)
        Me.ToolStripStatusLabel4.Text = "Vrd.Durum :"
        'lblvrddurum
        Me.lblvrddurum.Name = "lblvrddurum"
        Me.lblvrddurum.Size = New System.Drawing.Size(27, 17)
        Me.lblvrddurum.Text = "A/K"
        'ToolStripStatusLabel6
        Me.ToolStripStatusLabel6.ForeColor = System.Drawing.Color.Silver
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel6.Text = "|"
        'tl_mesaj
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(102, 17)
        Me.tl_mesaj.Text = "İşlem Bekleniyor.."
        'img24
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "lock.png")
        Me.img24.Images.SetKeyName(2, "ui-color-picker.png")
        Me.img24.Images.SetKeyName(3, "ui-toolbar.png")
        Me.img24.Images.SetKeyName(4, "ui-accordion.png")
        'GroupIS
        Me.GroupIS.Controls.Add(Me.btnxc1)
        Me.GroupIS.Controls.Add(Me.cmbaktar)
        Me.GroupIS.Controls.Add(Me.lblchsinif)
        Me.GroupIS.Controls.Add(Me.txttutar)
        Me.GroupIS.Controls.Add(Me.txtaciklama)
        Me.GroupIS.Controls.Add(Me.cmbch)
        Me.GroupIS.Controls.Add(Me.cmbpers)
        Me.GroupIS.Controls.Add(Me.btnekle)
        Me.GroupIS.Controls.Add(Me.txtbelgeno)
        Me.GroupIS.Location = New System.Drawing.Point(7, 24)
        Me.GroupIS.Name = "GroupIS"
        Me.GroupIS.Size = New System.Drawing.Size(1053, 33)
        Me.GroupIS.TabIndex = 22
        Me.GroupIS.TabStop = False
        'btnxc1
        Me.btnxc1.Image = CType(resources.GetObject("btnxc1.Image"), System.Drawing.Image)
        Me.btnxc1.Location = New System.Drawing.Point(477, 8)
        Me.btnxc1.Name = "btnxc1"
        Me.btnxc1.Size = New System.Drawing.Size(21, 24)
        Me.btnxc1.TabIndex = 15
        Me.btnxc1.UseVisualStyleBackColor = True
        'cmbaktar
        Me.cmbaktar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbaktar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbaktar.FormattingEnabled = True
        Me.cmbaktar.Location = New System.Drawing.Point(942, 9)
        Me.cmbaktar.Name = "cmbaktar"
        Me.cmbaktar.Size = New System.Drawing.Size(80, 22)
        Me.cmbaktar.TabIndex = 7
        'lblchsinif
        Me.lblchsinif.BackColor = System.Drawing.Color.White
        Me.lblchsinif.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblchsinif.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblchsinif.Location = New System.Drawing.Point(498, 9)
        Me.lblchsinif.Name = "lblchsinif"
        Me.lblchsinif.Size = New System.Drawing.Size(73, 22)
        Me.lblchsinif.TabIndex = 3
        Me.lblchsinif.Text = "00"
        Me.lblchsinif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txttutar
        Me.txttutar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttutar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txttutar.Location = New System.Drawing.Point(853, 9)
        Me.txttutar.MaxLength = 14
        Me.txttutar.Name = "txttutar"
        Me.txttutar.Size = New System.Drawing.Size(88, 22)
        Me.txttutar.TabIndex = 6
        Me.txttutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtaciklama
        Me.txtaciklama.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtaciklama.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtaciklama.Location = New System.Drawing.Point(572, 9)
        Me.txtaciklama.MaxLength = 100
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(193, 22)
        Me.txtaciklama.TabIndex = 4
        'cmbch
        Me.cmbch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbch.FormattingEnabled = True
        Me.cmbch.Location = New System.Drawing.Point(193, 9)
        Me.cmbch.Name = "cmbch"
        Me.cmbch.Size = New System.Drawing.Size(284, 22)
        Me.cmbch.TabIndex = 2
        'cmbpers
        Me.cmbpers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpers.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbpers.FormattingEnabled = True
        Me.cmbpers.Location = New System.Drawing.Point(2, 9)
        Me.cmbpers.Name = "cmbpers"
        Me.cmbpers.Size = New System.Drawing.Size(190, 22)
        Me.cmbpers.TabIndex = 1
        'btnekle
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.Location = New System.Drawing.Point(1023, 8)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(28, 23)
        Me.btnekle.TabIndex = 8
        Me.btnekle.UseVisualStyleBackColor = True
        'txtbelgeno
        Me.txtbelgeno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbelgeno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtbelgeno.Location = New System.Drawing.Point(766, 9)
        Me.txtbelgeno.MaxLength = 20
        Me.txtbelgeno.Name = "txtbelgeno"
        Me.txtbelgeno.Size = New System.Drawing.Size(86, 22)
        Me.txtbelgeno.TabIndex = 5
        'lv1
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xprskodx, Me.xpersonadx, Me.xchkodx, Me.xchadx, Me.xaciklamax, Me.xbelgenox, Me.xy_tutarx, Me.xxturxx, Me.xsaatx, Me.xEYxx, Me.xvoskartnox, Me.xhvlturx, Me.xhvltarhx, Me.xchyanstok, Me.xyanbrfx, Me.xyanmikx})
        Me.lv1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 59)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(1052, 524)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 23
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        'xprskodx
        Me.xprskodx.Text = "..."
        Me.xprskodx.Width = 28
        'xpersonadx
        Me.xpersonadx.Text = "Personel"
        Me.xpersonadx.Width = 166
        'xchkodx
        Me.xchkodx.Text = "C/H Kod"
        Me.xchkodx.Width = 0
        'xchadx
        Me.xchadx.Text = "Ad-Ünvan"
        Me.xchadx.Width = 378
        'xaciklamax
        Me.xaciklamax.Text = "Açıklama"
        Me.xaciklamax.Width = 193
        'xbelgenox
        Me.xbelgenox.Text = "Belge No"
        Me.xbelgenox.Width = 87
        'xy_tutarx
        Me.xy_tutarx.Text = "Tutar"
        Me.xy_tutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xy_tutarx.Width = 87
        'xxturxx
        Me.xxturxx.Text = "Tür"
        Me.xxturxx.Width = 0
        'xsaatx
        Me.xsaatx.Text = "Güncel Saat"
        Me.xsaatx.Width = 0
        'xEYxx
        Me.xEYxx.Text = "E/Y"
        Me.xEYxx.Width = 0
        'xvoskartnox
        Me.xvoskartnox.Text = "Vos Kart No"
        Me.xvoskartnox.Width = 0
        'xhvlturx
        Me.xhvlturx.Text = "HVL Türü"
        Me.xhvlturx.Width = 0
        'xhvltarhx
        Me.xhvltarhx.Text = "HVL Tarih"
        Me.xhvltarhx.Width = 0
        'xchyanstok
        Me.xchyanstok.Text = "CH Aktarım"
        Me.xchyanstok.Width = 84
        'xyanbrfx
        Me.xyanbrfx.Text = "C/H-S-Brf"
        Me.xyanbrfx.Width = 0
        'xyanmikx
        Me.xyanmikx.Text = "CH-S-Mik"
        Me.xyanmikx.Width = 0
        'ContextMenuStrip1
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsecsatsil})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(146, 26)
        'cmsecsatsil
        Me.cmsecsatsil.Image = CType(resources.GetObject("cmsecsatsil.Image"), System.Drawing.Image)
        Me.cmsecsatsil.Name = "cmsecsatsil"
        Me.cmsecsatsil.Size = New System.Drawing.Size(145, 22)
        Me.cmsecsatsil.Text = "Seçili Satırı Sil"
        'Panel4
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 627)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1064, 4)
        Me.Panel4.TabIndex = 27
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.lbltoplamteslim)
        Me.GroupBox2.Location = New System.Drawing.Point(146, 587)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox2.TabIndex = 38
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Toplam Teslimat"
        'lbltoplamteslim
        Me.lbltoplamteslim.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltoplamteslim.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbltoplamteslim.Location = New System.Drawing.Point(7, 15)
        Me.lbltoplamteslim.Name = "lbltoplamteslim"
        Me.lbltoplamteslim.Size = New System.Drawing.Size(119, 15)
        Me.lbltoplamteslim.TabIndex = 0
        Me.lbltoplamteslim.Text = "0,00"
        Me.lbltoplamteslim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.lbltoplamtah)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 587)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox1.TabIndex = 37
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Toplam Tahsilat"
        'lbltoplamtah
        Me.lbltoplamtah.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltoplamtah.Location = New System.Drawing.Point(7, 15)
        Me.lbltoplamtah.Name = "lbltoplamtah"
        Me.lbltoplamtah.Size = New System.Drawing.Size(119, 15)
        Me.lbltoplamtah.TabIndex = 0
        Me.lbltoplamtah.Text = "0,00"
        Me.lbltoplamtah.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'btnkapat
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(986, 590)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 31)
        Me.btnkapat.TabIndex = 0
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        'lblvrdid
        Me.lblvrdid.AutoSize = True
        Me.lblvrdid.Location = New System.Drawing.Point(906, 594)
        Me.lblvrdid.Name = "lblvrdid"
        Me.lblvrdid.Size = New System.Drawing.Size(13, 13)
        Me.lblvrdid.TabIndex = 40
        Me.lblvrdid.Text = "0"
        Me.lblvrdid.Visible = False
        'lblada
        Me.lblada.AutoSize = True
        Me.lblada.Location = New System.Drawing.Point(934, 593)
        Me.lblada.Name = "lblada"
        Me.lblada.Size = New System.Drawing.Size(13, 13)
        Me.lblada.TabIndex = 41
        Me.lblada.Text = "0"
        Me.lblada.Visible = False
        'lblvrdtarih
        Me.lblvrdtarih.AutoSize = True
        Me.lblvrdtarih.Location = New System.Drawing.Point(863, 596)
        Me.lblvrdtarih.Name = "lblvrdtarih"
        Me.lblvrdtarih.Size = New System.Drawing.Size(13, 13)
        Me.lblvrdtarih.TabIndex = 42
        Me.lblvrdtarih.Text = "0"
        Me.lblvrdtarih.Visible = False
        'lblchkod1
        Me.lblchkod1.AutoSize = True
        Me.lblchkod1.Location = New System.Drawing.Point(793, 595)
        Me.lblchkod1.Name = "lblchkod1"
        Me.lblchkod1.Size = New System.Drawing.Size(13, 13)
        Me.lblchkod1.TabIndex = 43
        Me.lblchkod1.Text = "0"
        Me.lblchkod1.Visible = False
        'lblchbakiye1
        Me.lblchbakiye1.AutoSize = True
        Me.lblchbakiye1.Location = New System.Drawing.Point(822, 597)
        Me.lblchbakiye1.Name = "lblchbakiye1"
        Me.lblchbakiye1.Size = New System.Drawing.Size(13, 13)
        Me.lblchbakiye1.TabIndex = 44
        Me.lblchbakiye1.Text = "0"
        Me.lblchbakiye1.Visible = False
        'lblprskod
        Me.lblprskod.AutoSize = True
        Me.lblprskod.Location = New System.Drawing.Point(748, 598)
        Me.lblprskod.Name = "lblprskod"
        Me.lblprskod.Size = New System.Drawing.Size(13, 13)
        Me.lblprskod.TabIndex = 45
        Me.lblprskod.Text = "0"
        Me.lblprskod.Visible = False
        'GroupBox5
        Me.GroupBox5.Controls.Add(Me.lblchbakiye)
        Me.GroupBox5.Location = New System.Drawing.Point(287, 587)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox5.TabIndex = 62
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Seçili C/H Bakiye"
        'lblchbakiye
        Me.lblchbakiye.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblchbakiye.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblchbakiye.Location = New System.Drawing.Point(7, 15)
        Me.lblchbakiye.Name = "lblchbakiye"
        Me.lblchbakiye.Size = New System.Drawing.Size(119, 15)
        Me.lblchbakiye.TabIndex = 0
        Me.lblchbakiye.Text = "0,00"
        Me.lblchbakiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'frm_povanakittah
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1064, 653)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.lblprskod)
        Me.Controls.Add(Me.lblchbakiye1)
        Me.Controls.Add(Me.lblchkod1)
        Me.Controls.Add(Me.lblvrdtarih)
        Me.Controls.Add(Me.lblada)
        Me.Controls.Add(Me.lblvrdid)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.GroupIS)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_povanakittah"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vardiya Nakit Tahsilatlar"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupIS.ResumeLayout(False)
        Me.GroupIS.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cmkaismenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_kaykapat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tbar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblvrddurum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents GroupIS As System.Windows.Forms.GroupBox
    Friend WithEvents cmbch As System.Windows.Forms.ComboBox
    Friend WithEvents cmbpers As System.Windows.Forms.ComboBox
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents txtbelgeno As System.Windows.Forms.TextBox
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xprskodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xpersonadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaciklamax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbelgenox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xy_tutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxturxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsaatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xEYxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvoskartnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xhvlturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xhvltarhx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchyanstok As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbltoplamteslim As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbltoplamtah As System.Windows.Forms.Label
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents txttutar As System.Windows.Forms.TextBox
    Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
    Friend WithEvents lblchsinif As System.Windows.Forms.Label
    Friend WithEvents cmbaktar As System.Windows.Forms.ComboBox
    Friend WithEvents xyanbrfx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xyanmikx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblvrdid As System.Windows.Forms.Label
    Friend WithEvents lblada As System.Windows.Forms.Label
    Friend WithEvents lblvrdtarih As System.Windows.Forms.Label
    Friend WithEvents lblchkod1 As System.Windows.Forms.Label
    Friend WithEvents lblchbakiye1 As System.Windows.Forms.Label
    Friend WithEvents lblprskod As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsecsatsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnxc1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblchbakiye As System.Windows.Forms.Label
End Class
