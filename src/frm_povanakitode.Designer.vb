<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_povanakitode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_povanakitode))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tbar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblvrddurum = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_kaykapat = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xprskodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xpersonadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaciklamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbelgenox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxturxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsaatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xEYxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchyanstok = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xyanbrfx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xyanmikx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsecsatsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbltoplamprsodeme = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbltoplamchodeme = New System.Windows.Forms.Label()
        Me.btnswitch = New System.Windows.Forms.Button()
        Me.lblvrdid = New System.Windows.Forms.Label()
        Me.lblada = New System.Windows.Forms.Label()
        Me.lblvrdtarih = New System.Windows.Forms.Label()
        Me.lblcmbtur = New System.Windows.Forms.Label()
        Me.lblchkod1 = New System.Windows.Forms.Label()
        Me.lblprskod = New System.Windows.Forms.Label()
        Me.lblchbakiye1 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblchbakiye = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupIS.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbar1, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.lblvrddurum, Me.ToolStripStatusLabel6, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 631)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1065, 22)
        Me.StatusStrip1.TabIndex = 22
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tbar1
        '
        Me.tbar1.Name = "tbar1"
        Me.tbar1.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.ForeColor = System.Drawing.Color.Silver
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel3.Text = "|"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(74, 17)
        Me.ToolStripStatusLabel4.Text = "Vrd.Durum :"
        '
        'lblvrddurum
        '
        Me.lblvrddurum.Name = "lblvrddurum"
        Me.lblvrddurum.Size = New System.Drawing.Size(27, 17)
        Me.lblvrddurum.Text = "A/K"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.ForeColor = System.Drawing.Color.Silver
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel6.Text = "|"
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
        Me.MenuStrip1.Size = New System.Drawing.Size(1065, 24)
        Me.MenuStrip1.TabIndex = 23
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'cmkaismenu
        '
        Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_kaykapat})
        Me.cmkaismenu.Name = "cmkaismenu"
        Me.cmkaismenu.Size = New System.Drawing.Size(60, 20)
        Me.cmkaismenu.Text = "İşlemler"
        '
        'cmm_kaykapat
        '
        Me.cmm_kaykapat.Name = "cmm_kaykapat"
        Me.cmm_kaykapat.Size = New System.Drawing.Size(158, 22)
        Me.cmm_kaykapat.Text = "Kaydet ve Kapat"
        '
        'GroupIS
        '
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
        Me.GroupIS.TabIndex = 24
        Me.GroupIS.TabStop = False
        '
        'btnxc1
        '
        Me.btnxc1.Image = CType(resources.GetObject("btnxc1.Image"), System.Drawing.Image)
        Me.btnxc1.Location = New System.Drawing.Point(474, 8)
        Me.btnxc1.Name = "btnxc1"
        Me.btnxc1.Size = New System.Drawing.Size(21, 24)
        Me.btnxc1.TabIndex = 15
        Me.btnxc1.UseVisualStyleBackColor = True
        '
        'cmbaktar
        '
        Me.cmbaktar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbaktar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbaktar.FormattingEnabled = True
        Me.cmbaktar.Location = New System.Drawing.Point(942, 9)
        Me.cmbaktar.Name = "cmbaktar"
        Me.cmbaktar.Size = New System.Drawing.Size(80, 22)
        Me.cmbaktar.TabIndex = 7
        '
        'lblchsinif
        '
        Me.lblchsinif.BackColor = System.Drawing.Color.White
        Me.lblchsinif.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblchsinif.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblchsinif.Location = New System.Drawing.Point(495, 9)
        Me.lblchsinif.Name = "lblchsinif"
        Me.lblchsinif.Size = New System.Drawing.Size(76, 22)
        Me.lblchsinif.TabIndex = 3
        Me.lblchsinif.Text = "00"
        Me.lblchsinif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txttutar
        '
        Me.txttutar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttutar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txttutar.Location = New System.Drawing.Point(853, 9)
        Me.txttutar.MaxLength = 14
        Me.txttutar.Name = "txttutar"
        Me.txttutar.Size = New System.Drawing.Size(88, 22)
        Me.txttutar.TabIndex = 6
        Me.txttutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtaciklama
        '
        Me.txtaciklama.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtaciklama.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtaciklama.Location = New System.Drawing.Point(572, 9)
        Me.txtaciklama.MaxLength = 100
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(193, 22)
        Me.txtaciklama.TabIndex = 4
        '
        'cmbch
        '
        Me.cmbch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbch.FormattingEnabled = True
        Me.cmbch.Location = New System.Drawing.Point(193, 9)
        Me.cmbch.Name = "cmbch"
        Me.cmbch.Size = New System.Drawing.Size(281, 22)
        Me.cmbch.TabIndex = 2
        '
        'cmbpers
        '
        Me.cmbpers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpers.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbpers.FormattingEnabled = True
        Me.cmbpers.Location = New System.Drawing.Point(2, 9)
        Me.cmbpers.Name = "cmbpers"
        Me.cmbpers.Size = New System.Drawing.Size(190, 22)
        Me.cmbpers.TabIndex = 1
        '
        'btnekle
        '
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.Location = New System.Drawing.Point(1023, 8)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(28, 24)
        Me.btnekle.TabIndex = 8
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'txtbelgeno
        '
        Me.txtbelgeno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbelgeno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtbelgeno.Location = New System.Drawing.Point(766, 9)
        Me.txtbelgeno.MaxLength = 20
        Me.txtbelgeno.Name = "txtbelgeno"
        Me.txtbelgeno.Size = New System.Drawing.Size(86, 22)
        Me.txtbelgeno.TabIndex = 5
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
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xprskodx, Me.xpersonadx, Me.xchkodx, Me.xchadx, Me.xaciklamax, Me.xbelgenox, Me.xtutarx, Me.xxturxx, Me.xsaatx, Me.xEYxx, Me.xchyanstok, Me.xyanbrfx, Me.xyanmikx})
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
        Me.lv1.TabIndex = 25
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xprskodx
        '
        Me.xprskodx.Text = "..."
        Me.xprskodx.Width = 28
        '
        'xpersonadx
        '
        Me.xpersonadx.Text = "Personel"
        Me.xpersonadx.Width = 166
        '
        'xchkodx
        '
        Me.xchkodx.Text = "C/H Kod"
        Me.xchkodx.Width = 0
        '
        'xchadx
        '
        Me.xchadx.Text = "Ad-Ünvan"
        Me.xchadx.Width = 378
        '
        'xaciklamax
        '
        Me.xaciklamax.Text = "Açıklama"
        Me.xaciklamax.Width = 193
        '
        'xbelgenox
        '
        Me.xbelgenox.Text = "Belge No"
        Me.xbelgenox.Width = 87
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 87
        '
        'xxturxx
        '
        Me.xxturxx.Text = "Tür"
        Me.xxturxx.Width = 0
        '
        'xsaatx
        '
        Me.xsaatx.Text = "Güncel Saat"
        Me.xsaatx.Width = 0
        '
        'xEYxx
        '
        Me.xEYxx.Text = "E/Y"
        Me.xEYxx.Width = 0
        '
        'xchyanstok
        '
        Me.xchyanstok.Text = "CH Aktarım"
        Me.xchyanstok.Width = 84
        '
        'xyanbrfx
        '
        Me.xyanbrfx.Text = "C/H-S-Brf"
        Me.xyanbrfx.Width = 0
        '
        'xyanmikx
        '
        Me.xyanmikx.Text = "CH-S-Mik"
        Me.xyanmikx.Width = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsecsatsil})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(146, 26)
        '
        'cmsecsatsil
        '
        Me.cmsecsatsil.Image = CType(resources.GetObject("cmsecsatsil.Image"), System.Drawing.Image)
        Me.cmsecsatsil.Name = "cmsecsatsil"
        Me.cmsecsatsil.Size = New System.Drawing.Size(145, 22)
        Me.cmsecsatsil.Text = "Seçili Satırı Sil"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 627)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1065, 4)
        Me.Panel4.TabIndex = 28
        '
        'btnkapat
        '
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
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbltoplamprsodeme)
        Me.GroupBox2.Location = New System.Drawing.Point(146, 587)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox2.TabIndex = 42
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Toplam PRS Ödeme"
        '
        'lbltoplamprsodeme
        '
        Me.lbltoplamprsodeme.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltoplamprsodeme.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbltoplamprsodeme.Location = New System.Drawing.Point(7, 15)
        Me.lbltoplamprsodeme.Name = "lbltoplamprsodeme"
        Me.lbltoplamprsodeme.Size = New System.Drawing.Size(119, 15)
        Me.lbltoplamprsodeme.TabIndex = 0
        Me.lbltoplamprsodeme.Text = "0,00"
        Me.lbltoplamprsodeme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbltoplamchodeme)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 587)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox1.TabIndex = 41
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Toplam C/H Ödeme"
        '
        'lbltoplamchodeme
        '
        Me.lbltoplamchodeme.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltoplamchodeme.Location = New System.Drawing.Point(7, 15)
        Me.lbltoplamchodeme.Name = "lbltoplamchodeme"
        Me.lbltoplamchodeme.Size = New System.Drawing.Size(119, 15)
        Me.lbltoplamchodeme.TabIndex = 0
        Me.lbltoplamchodeme.Text = "0,00"
        Me.lbltoplamchodeme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnswitch
        '
        Me.btnswitch.Image = CType(resources.GetObject("btnswitch.Image"), System.Drawing.Image)
        Me.btnswitch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnswitch.Location = New System.Drawing.Point(860, 590)
        Me.btnswitch.Name = "btnswitch"
        Me.btnswitch.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnswitch.Size = New System.Drawing.Size(120, 31)
        Me.btnswitch.TabIndex = 9
        Me.btnswitch.Text = "Personel Avans"
        Me.btnswitch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnswitch.UseVisualStyleBackColor = True
        '
        'lblvrdid
        '
        Me.lblvrdid.AutoSize = True
        Me.lblvrdid.Location = New System.Drawing.Point(799, 603)
        Me.lblvrdid.Name = "lblvrdid"
        Me.lblvrdid.Size = New System.Drawing.Size(13, 13)
        Me.lblvrdid.TabIndex = 45
        Me.lblvrdid.Text = "0"
        Me.lblvrdid.Visible = False
        '
        'lblada
        '
        Me.lblada.AutoSize = True
        Me.lblada.Location = New System.Drawing.Point(747, 603)
        Me.lblada.Name = "lblada"
        Me.lblada.Size = New System.Drawing.Size(13, 13)
        Me.lblada.TabIndex = 46
        Me.lblada.Text = "0"
        Me.lblada.Visible = False
        '
        'lblvrdtarih
        '
        Me.lblvrdtarih.AutoSize = True
        Me.lblvrdtarih.Location = New System.Drawing.Point(774, 603)
        Me.lblvrdtarih.Name = "lblvrdtarih"
        Me.lblvrdtarih.Size = New System.Drawing.Size(13, 13)
        Me.lblvrdtarih.TabIndex = 47
        Me.lblvrdtarih.Text = "0"
        Me.lblvrdtarih.Visible = False
        '
        'lblcmbtur
        '
        Me.lblcmbtur.AutoSize = True
        Me.lblcmbtur.Location = New System.Drawing.Point(700, 603)
        Me.lblcmbtur.Name = "lblcmbtur"
        Me.lblcmbtur.Size = New System.Drawing.Size(22, 13)
        Me.lblcmbtur.TabIndex = 48
        Me.lblcmbtur.Text = "CH"
        Me.lblcmbtur.Visible = False
        '
        'lblchkod1
        '
        Me.lblchkod1.AutoSize = True
        Me.lblchkod1.Location = New System.Drawing.Point(664, 603)
        Me.lblchkod1.Name = "lblchkod1"
        Me.lblchkod1.Size = New System.Drawing.Size(13, 13)
        Me.lblchkod1.TabIndex = 49
        Me.lblchkod1.Text = "0"
        Me.lblchkod1.Visible = False
        '
        'lblprskod
        '
        Me.lblprskod.AutoSize = True
        Me.lblprskod.Location = New System.Drawing.Point(819, 602)
        Me.lblprskod.Name = "lblprskod"
        Me.lblprskod.Size = New System.Drawing.Size(13, 13)
        Me.lblprskod.TabIndex = 50
        Me.lblprskod.Text = "0"
        Me.lblprskod.Visible = False
        '
        'lblchbakiye1
        '
        Me.lblchbakiye1.AutoSize = True
        Me.lblchbakiye1.Location = New System.Drawing.Point(622, 601)
        Me.lblchbakiye1.Name = "lblchbakiye1"
        Me.lblchbakiye1.Size = New System.Drawing.Size(13, 13)
        Me.lblchbakiye1.TabIndex = 51
        Me.lblchbakiye1.Text = "0"
        Me.lblchbakiye1.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblchbakiye)
        Me.GroupBox5.Location = New System.Drawing.Point(284, 587)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox5.TabIndex = 63
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Seçili C/H Bakiye"
        '
        'lblchbakiye
        '
        Me.lblchbakiye.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblchbakiye.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblchbakiye.Location = New System.Drawing.Point(7, 15)
        Me.lblchbakiye.Name = "lblchbakiye"
        Me.lblchbakiye.Size = New System.Drawing.Size(119, 15)
        Me.lblchbakiye.TabIndex = 0
        Me.lblchbakiye.Text = "0,00"
        Me.lblchbakiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_povanakitode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1065, 653)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.lblchbakiye1)
        Me.Controls.Add(Me.lblprskod)
        Me.Controls.Add(Me.lblchkod1)
        Me.Controls.Add(Me.lblcmbtur)
        Me.Controls.Add(Me.lblvrdtarih)
        Me.Controls.Add(Me.lblada)
        Me.Controls.Add(Me.lblvrdid)
        Me.Controls.Add(Me.btnswitch)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.GroupIS)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_povanakitode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vardiya Nakit Ödemeler"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupIS.ResumeLayout(False)
        Me.GroupIS.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tbar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblvrddurum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cmkaismenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_kaykapat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupIS As System.Windows.Forms.GroupBox
    Friend WithEvents cmbaktar As System.Windows.Forms.ComboBox
    Friend WithEvents lblchsinif As System.Windows.Forms.Label
    Friend WithEvents txttutar As System.Windows.Forms.TextBox
    Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
    Friend WithEvents cmbch As System.Windows.Forms.ComboBox
    Friend WithEvents cmbpers As System.Windows.Forms.ComboBox
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents txtbelgeno As System.Windows.Forms.TextBox
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xprskodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xpersonadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaciklamax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbelgenox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxturxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsaatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xEYxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchyanstok As System.Windows.Forms.ColumnHeader
    Friend WithEvents xyanbrfx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xyanmikx As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbltoplamprsodeme As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbltoplamchodeme As System.Windows.Forms.Label
    Friend WithEvents btnswitch As System.Windows.Forms.Button
    Friend WithEvents lblvrdid As System.Windows.Forms.Label
    Friend WithEvents lblada As System.Windows.Forms.Label
    Friend WithEvents lblvrdtarih As System.Windows.Forms.Label
    Friend WithEvents lblcmbtur As System.Windows.Forms.Label
    Friend WithEvents lblchkod1 As System.Windows.Forms.Label
    Friend WithEvents lblprskod As System.Windows.Forms.Label
    Friend WithEvents lblchbakiye1 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsecsatsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnxc1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblchbakiye As System.Windows.Forms.Label
End Class
