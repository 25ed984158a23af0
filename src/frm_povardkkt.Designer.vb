<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_povardkkt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_povardkkt))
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
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupIS = New System.Windows.Forms.GroupBox()
        Me.btnxc1 = New System.Windows.Forms.Button()
        Me.dttarih = New System.Windows.Forms.DateTimePicker()
        Me.cmbkarttip = New System.Windows.Forms.ComboBox()
        Me.cmbpos = New System.Windows.Forms.ComboBox()
        Me.cmbaktar = New System.Windows.Forms.ComboBox()
        Me.txttutar = New System.Windows.Forms.TextBox()
        Me.cmbch = New System.Windows.Forms.ComboBox()
        Me.cmbpers = New System.Windows.Forms.ComboBox()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xprskodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xpersonadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xposx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkarttipix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xislemtarihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbelgenox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxeyxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xhspnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkomxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvadexx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xyanstokx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstbrfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstmikx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xislemturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbltopgunson = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbltopkkttah = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblvrdid = New System.Windows.Forms.Label()
        Me.lblada = New System.Windows.Forms.Label()
        Me.lblvrdtarih = New System.Windows.Forms.Label()
        Me.lblchkod1 = New System.Windows.Forms.Label()
        Me.lblchbakiye1 = New System.Windows.Forms.Label()
        Me.lblhesapkod = New System.Windows.Forms.Label()
        Me.lblvade = New System.Windows.Forms.Label()
        Me.lblkomyuzde = New System.Windows.Forms.Label()
        Me.lblsatirkomtutar = New System.Windows.Forms.Label()
        Me.lblprskod = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsecsatsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupIS.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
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
        'GroupIS
        '
        Me.GroupIS.Controls.Add(Me.btnxc1)
        Me.GroupIS.Controls.Add(Me.dttarih)
        Me.GroupIS.Controls.Add(Me.cmbkarttip)
        Me.GroupIS.Controls.Add(Me.cmbpos)
        Me.GroupIS.Controls.Add(Me.cmbaktar)
        Me.GroupIS.Controls.Add(Me.txttutar)
        Me.GroupIS.Controls.Add(Me.cmbch)
        Me.GroupIS.Controls.Add(Me.cmbpers)
        Me.GroupIS.Controls.Add(Me.btnekle)
        Me.GroupIS.Location = New System.Drawing.Point(7, 24)
        Me.GroupIS.Name = "GroupIS"
        Me.GroupIS.Size = New System.Drawing.Size(1053, 33)
        Me.GroupIS.TabIndex = 24
        Me.GroupIS.TabStop = False
        '
        'btnxc1
        '
        Me.btnxc1.Image = CType(resources.GetObject("btnxc1.Image"), System.Drawing.Image)
        Me.btnxc1.Location = New System.Drawing.Point(832, 8)
        Me.btnxc1.Name = "btnxc1"
        Me.btnxc1.Size = New System.Drawing.Size(21, 24)
        Me.btnxc1.TabIndex = 16
        Me.btnxc1.UseVisualStyleBackColor = True
        '
        'dttarih
        '
        Me.dttarih.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttarih.Location = New System.Drawing.Point(480, 9)
        Me.dttarih.Name = "dttarih"
        Me.dttarih.Size = New System.Drawing.Size(83, 23)
        Me.dttarih.TabIndex = 4
        '
        'cmbkarttip
        '
        Me.cmbkarttip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbkarttip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbkarttip.FormattingEnabled = True
        Me.cmbkarttip.Location = New System.Drawing.Point(332, 9)
        Me.cmbkarttip.Name = "cmbkarttip"
        Me.cmbkarttip.Size = New System.Drawing.Size(146, 22)
        Me.cmbkarttip.TabIndex = 3
        '
        'cmbpos
        '
        Me.cmbpos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpos.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbpos.FormattingEnabled = True
        Me.cmbpos.Location = New System.Drawing.Point(184, 9)
        Me.cmbpos.Name = "cmbpos"
        Me.cmbpos.Size = New System.Drawing.Size(146, 22)
        Me.cmbpos.TabIndex = 2
        '
        'cmbaktar
        '
        Me.cmbaktar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbaktar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbaktar.FormattingEnabled = True
        Me.cmbaktar.Location = New System.Drawing.Point(943, 9)
        Me.cmbaktar.Name = "cmbaktar"
        Me.cmbaktar.Size = New System.Drawing.Size(80, 22)
        Me.cmbaktar.TabIndex = 7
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
        'cmbch
        '
        Me.cmbch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbch.FormattingEnabled = True
        Me.cmbch.Location = New System.Drawing.Point(565, 9)
        Me.cmbch.Name = "cmbch"
        Me.cmbch.Size = New System.Drawing.Size(267, 22)
        Me.cmbch.TabIndex = 5
        '
        'cmbpers
        '
        Me.cmbpers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpers.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbpers.FormattingEnabled = True
        Me.cmbpers.Location = New System.Drawing.Point(2, 9)
        Me.cmbpers.Name = "cmbpers"
        Me.cmbpers.Size = New System.Drawing.Size(180, 22)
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
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xprskodx, Me.xpersonadx, Me.xposx, Me.xkarttipix, Me.xislemtarihx, Me.xchkodx, Me.xchadx, Me.xbelgenox, Me.xtutarx, Me.xxeyxx, Me.xhspnox, Me.xkomxx, Me.xvadexx, Me.xyanstokx, Me.xstbrfiyatx, Me.xstmikx, Me.xislemturx})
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
        Me.xpersonadx.Width = 152
        '
        'xposx
        '
        Me.xposx.Text = "Pos"
        Me.xposx.Width = 150
        '
        'xkarttipix
        '
        Me.xkarttipix.Text = "Kart Tipi"
        Me.xkarttipix.Width = 148
        '
        'xislemtarihx
        '
        Me.xislemtarihx.Text = "İşlem Tarihi"
        Me.xislemtarihx.Width = 86
        '
        'xchkodx
        '
        Me.xchkodx.Text = "C/H Kod"
        Me.xchkodx.Width = 0
        '
        'xchadx
        '
        Me.xchadx.Text = "C/H Ad-Ünvan"
        Me.xchadx.Width = 288
        '
        'xbelgenox
        '
        Me.xbelgenox.Text = "Belge No"
        Me.xbelgenox.Width = 0
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 88
        '
        'xxeyxx
        '
        Me.xxeyxx.Text = "E/Y"
        Me.xxeyxx.Width = 0
        '
        'xhspnox
        '
        Me.xhspnox.Text = "Hesap No"
        Me.xhspnox.Width = 0
        '
        'xkomxx
        '
        Me.xkomxx.Text = "Komisyon"
        Me.xkomxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xkomxx.Width = 0
        '
        'xvadexx
        '
        Me.xvadexx.Text = "Vade"
        Me.xvadexx.Width = 0
        '
        'xyanstokx
        '
        Me.xyanstokx.Text = "C/H Aktarım"
        Me.xyanstokx.Width = 82
        '
        'xstbrfiyatx
        '
        Me.xstbrfiyatx.Text = "ST Brf"
        Me.xstbrfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xstbrfiyatx.Width = 0
        '
        'xstmikx
        '
        Me.xstmikx.Text = "St Miktar"
        Me.xstmikx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xstmikx.Width = 0
        '
        'xislemturx
        '
        Me.xislemturx.Text = "İsl.Türü"
        Me.xislemturx.Width = 0
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(986, 589)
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
        Me.GroupBox2.Controls.Add(Me.lbltopgunson)
        Me.GroupBox2.Location = New System.Drawing.Point(146, 587)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox2.TabIndex = 41
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Toplam Günsonu"
        '
        'lbltopgunson
        '
        Me.lbltopgunson.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltopgunson.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbltopgunson.Location = New System.Drawing.Point(7, 15)
        Me.lbltopgunson.Name = "lbltopgunson"
        Me.lbltopgunson.Size = New System.Drawing.Size(119, 15)
        Me.lbltopgunson.TabIndex = 0
        Me.lbltopgunson.Text = "0,00"
        Me.lbltopgunson.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbltopkkttah)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 587)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox1.TabIndex = 40
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Toplam KKT Tahsilat"
        '
        'lbltopkkttah
        '
        Me.lbltopkkttah.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltopkkttah.Location = New System.Drawing.Point(7, 15)
        Me.lbltopkkttah.Name = "lbltopkkttah"
        Me.lbltopkkttah.Size = New System.Drawing.Size(119, 15)
        Me.lbltopkkttah.TabIndex = 0
        Me.lbltopkkttah.Text = "0,00"
        Me.lbltopkkttah.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 627)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1065, 4)
        Me.Panel4.TabIndex = 42
        '
        'lblvrdid
        '
        Me.lblvrdid.AutoSize = True
        Me.lblvrdid.Location = New System.Drawing.Point(921, 598)
        Me.lblvrdid.Name = "lblvrdid"
        Me.lblvrdid.Size = New System.Drawing.Size(13, 13)
        Me.lblvrdid.TabIndex = 43
        Me.lblvrdid.Text = "0"
        Me.lblvrdid.Visible = False
        '
        'lblada
        '
        Me.lblada.AutoSize = True
        Me.lblada.Location = New System.Drawing.Point(948, 599)
        Me.lblada.Name = "lblada"
        Me.lblada.Size = New System.Drawing.Size(13, 13)
        Me.lblada.TabIndex = 44
        Me.lblada.Text = "0"
        Me.lblada.Visible = False
        '
        'lblvrdtarih
        '
        Me.lblvrdtarih.AutoSize = True
        Me.lblvrdtarih.Location = New System.Drawing.Point(862, 598)
        Me.lblvrdtarih.Name = "lblvrdtarih"
        Me.lblvrdtarih.Size = New System.Drawing.Size(13, 13)
        Me.lblvrdtarih.TabIndex = 45
        Me.lblvrdtarih.Text = "0"
        Me.lblvrdtarih.Visible = False
        '
        'lblchkod1
        '
        Me.lblchkod1.AutoSize = True
        Me.lblchkod1.Location = New System.Drawing.Point(889, 598)
        Me.lblchkod1.Name = "lblchkod1"
        Me.lblchkod1.Size = New System.Drawing.Size(13, 13)
        Me.lblchkod1.TabIndex = 46
        Me.lblchkod1.Text = "0"
        Me.lblchkod1.Visible = False
        '
        'lblchbakiye1
        '
        Me.lblchbakiye1.AutoSize = True
        Me.lblchbakiye1.Location = New System.Drawing.Point(829, 599)
        Me.lblchbakiye1.Name = "lblchbakiye1"
        Me.lblchbakiye1.Size = New System.Drawing.Size(13, 13)
        Me.lblchbakiye1.TabIndex = 47
        Me.lblchbakiye1.Text = "0"
        Me.lblchbakiye1.Visible = False
        '
        'lblhesapkod
        '
        Me.lblhesapkod.AutoSize = True
        Me.lblhesapkod.Location = New System.Drawing.Point(776, 600)
        Me.lblhesapkod.Name = "lblhesapkod"
        Me.lblhesapkod.Size = New System.Drawing.Size(13, 13)
        Me.lblhesapkod.TabIndex = 48
        Me.lblhesapkod.Text = "0"
        Me.lblhesapkod.Visible = False
        '
        'lblvade
        '
        Me.lblvade.AutoSize = True
        Me.lblvade.Location = New System.Drawing.Point(801, 598)
        Me.lblvade.Name = "lblvade"
        Me.lblvade.Size = New System.Drawing.Size(13, 13)
        Me.lblvade.TabIndex = 49
        Me.lblvade.Text = "0"
        Me.lblvade.Visible = False
        '
        'lblkomyuzde
        '
        Me.lblkomyuzde.AutoSize = True
        Me.lblkomyuzde.Location = New System.Drawing.Point(750, 598)
        Me.lblkomyuzde.Name = "lblkomyuzde"
        Me.lblkomyuzde.Size = New System.Drawing.Size(13, 13)
        Me.lblkomyuzde.TabIndex = 50
        Me.lblkomyuzde.Text = "0"
        Me.lblkomyuzde.Visible = False
        '
        'lblsatirkomtutar
        '
        Me.lblsatirkomtutar.AutoSize = True
        Me.lblsatirkomtutar.Location = New System.Drawing.Point(712, 602)
        Me.lblsatirkomtutar.Name = "lblsatirkomtutar"
        Me.lblsatirkomtutar.Size = New System.Drawing.Size(13, 13)
        Me.lblsatirkomtutar.TabIndex = 51
        Me.lblsatirkomtutar.Text = "0"
        Me.lblsatirkomtutar.Visible = False
        '
        'lblprskod
        '
        Me.lblprskod.AutoSize = True
        Me.lblprskod.Location = New System.Drawing.Point(731, 603)
        Me.lblprskod.Name = "lblprskod"
        Me.lblprskod.Size = New System.Drawing.Size(13, 13)
        Me.lblprskod.TabIndex = 52
        Me.lblprskod.Text = "0"
        Me.lblprskod.Visible = False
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
        'frm_povardkkt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1065, 653)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblprskod)
        Me.Controls.Add(Me.lblsatirkomtutar)
        Me.Controls.Add(Me.lblkomyuzde)
        Me.Controls.Add(Me.lblvade)
        Me.Controls.Add(Me.lblhesapkod)
        Me.Controls.Add(Me.lblchbakiye1)
        Me.Controls.Add(Me.lblchkod1)
        Me.Controls.Add(Me.lblvrdtarih)
        Me.Controls.Add(Me.lblada)
        Me.Controls.Add(Me.lblvrdid)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.GroupIS)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_povardkkt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vardiya Kredi Kartlı İşlemler"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupIS.ResumeLayout(False)
        Me.GroupIS.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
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
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents GroupIS As System.Windows.Forms.GroupBox
    Friend WithEvents cmbaktar As System.Windows.Forms.ComboBox
    Friend WithEvents txttutar As System.Windows.Forms.TextBox
    Friend WithEvents cmbch As System.Windows.Forms.ComboBox
    Friend WithEvents cmbpers As System.Windows.Forms.ComboBox
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xprskodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xpersonadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbltopgunson As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbltopkkttah As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblvrdid As System.Windows.Forms.Label
    Friend WithEvents lblada As System.Windows.Forms.Label
    Friend WithEvents lblvrdtarih As System.Windows.Forms.Label
    Friend WithEvents xposx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkarttipix As System.Windows.Forms.ColumnHeader
    Friend WithEvents xislemtarihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbelgenox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxeyxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xhspnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkomxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvadexx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xyanstokx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstbrfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstmikx As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmbkarttip As System.Windows.Forms.ComboBox
    Friend WithEvents cmbpos As System.Windows.Forms.ComboBox
    Friend WithEvents dttarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents xislemturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblchkod1 As System.Windows.Forms.Label
    Friend WithEvents lblchbakiye1 As System.Windows.Forms.Label
    Friend WithEvents lblhesapkod As System.Windows.Forms.Label
    Friend WithEvents lblvade As System.Windows.Forms.Label
    Friend WithEvents lblkomyuzde As System.Windows.Forms.Label
    Friend WithEvents lblsatirkomtutar As System.Windows.Forms.Label
    Friend WithEvents lblprskod As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsecsatsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnxc1 As Button
End Class
