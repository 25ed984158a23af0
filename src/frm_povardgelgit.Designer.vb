<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_povardgelgit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_povardgelgit))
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
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupIS = New System.Windows.Forms.GroupBox()
        Me.lblgggrp = New System.Windows.Forms.Label()
        Me.txttutar = New System.Windows.Forms.TextBox()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
        Me.cmbgg = New System.Windows.Forms.ComboBox()
        Me.cmbpers = New System.Windows.Forms.ComboBox()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.txtbelgeno = New System.Windows.Forms.TextBox()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xprskodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xpersonadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xggkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xggadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaciklamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbelgenox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xy_tutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxturxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsaatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xEYxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsecsatsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbltopgelir = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbltopgider = New System.Windows.Forms.Label()
        Me.btnswitch = New System.Windows.Forms.Button()
        Me.lblvrdid = New System.Windows.Forms.Label()
        Me.lblada = New System.Windows.Forms.Label()
        Me.lblvrdtarih = New System.Windows.Forms.Label()
        Me.lbltip = New System.Windows.Forms.Label()
        Me.lblggkod = New System.Windows.Forms.Label()
        Me.lblprskod = New System.Windows.Forms.Label()
        Me.lblggbakiye = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupIS.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1064, 24)
        Me.MenuStrip1.TabIndex = 21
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
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbar1, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.lblvrddurum, Me.ToolStripStatusLabel6, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 631)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1064, 22)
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
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 627)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1064, 4)
        Me.Panel4.TabIndex = 28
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
        Me.GroupIS.Controls.Add(Me.lblgggrp)
        Me.GroupIS.Controls.Add(Me.txttutar)
        Me.GroupIS.Controls.Add(Me.txtaciklama)
        Me.GroupIS.Controls.Add(Me.cmbgg)
        Me.GroupIS.Controls.Add(Me.cmbpers)
        Me.GroupIS.Controls.Add(Me.btnekle)
        Me.GroupIS.Controls.Add(Me.txtbelgeno)
        Me.GroupIS.Location = New System.Drawing.Point(7, 24)
        Me.GroupIS.Name = "GroupIS"
        Me.GroupIS.Size = New System.Drawing.Size(1053, 33)
        Me.GroupIS.TabIndex = 29
        Me.GroupIS.TabStop = False
        '
        'lblgggrp
        '
        Me.lblgggrp.BackColor = System.Drawing.Color.White
        Me.lblgggrp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblgggrp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblgggrp.Location = New System.Drawing.Point(491, 9)
        Me.lblgggrp.Name = "lblgggrp"
        Me.lblgggrp.Size = New System.Drawing.Size(80, 22)
        Me.lblgggrp.TabIndex = 3
        Me.lblgggrp.Text = "00"
        Me.lblgggrp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txttutar
        '
        Me.txttutar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttutar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txttutar.Location = New System.Drawing.Point(930, 9)
        Me.txttutar.MaxLength = 14
        Me.txttutar.Name = "txttutar"
        Me.txttutar.Size = New System.Drawing.Size(91, 22)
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
        Me.txtaciklama.Size = New System.Drawing.Size(267, 22)
        Me.txtaciklama.TabIndex = 4
        '
        'cmbgg
        '
        Me.cmbgg.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbgg.FormattingEnabled = True
        Me.cmbgg.Location = New System.Drawing.Point(193, 9)
        Me.cmbgg.Name = "cmbgg"
        Me.cmbgg.Size = New System.Drawing.Size(297, 22)
        Me.cmbgg.TabIndex = 2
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
        Me.btnekle.Size = New System.Drawing.Size(28, 23)
        Me.btnekle.TabIndex = 7
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'txtbelgeno
        '
        Me.txtbelgeno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbelgeno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtbelgeno.Location = New System.Drawing.Point(840, 9)
        Me.txtbelgeno.MaxLength = 20
        Me.txtbelgeno.Name = "txtbelgeno"
        Me.txtbelgeno.Size = New System.Drawing.Size(89, 22)
        Me.txtbelgeno.TabIndex = 5
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xprskodx, Me.xpersonadx, Me.xggkodx, Me.xggadx, Me.xaciklamax, Me.xbelgenox, Me.xy_tutarx, Me.xxturxx, Me.xsaatx, Me.xEYxx})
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
        Me.lv1.TabIndex = 30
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
        'xggkodx
        '
        Me.xggkodx.Text = "GG Kod"
        Me.xggkodx.Width = 0
        '
        'xggadx
        '
        Me.xggadx.Text = "Gelir-Gider Adı"
        Me.xggadx.Width = 376
        '
        'xaciklamax
        '
        Me.xaciklamax.Text = "Açıklama"
        Me.xaciklamax.Width = 268
        '
        'xbelgenox
        '
        Me.xbelgenox.Text = "Belge No"
        Me.xbelgenox.Width = 89
        '
        'xy_tutarx
        '
        Me.xy_tutarx.Text = "Tutar"
        Me.xy_tutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xy_tutarx.Width = 90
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
        Me.GroupBox2.Controls.Add(Me.lbltopgelir)
        Me.GroupBox2.Location = New System.Drawing.Point(146, 586)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox2.TabIndex = 41
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Toplam Gelir"
        '
        'lbltopgelir
        '
        Me.lbltopgelir.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltopgelir.ForeColor = System.Drawing.Color.Black
        Me.lbltopgelir.Location = New System.Drawing.Point(7, 15)
        Me.lbltopgelir.Name = "lbltopgelir"
        Me.lbltopgelir.Size = New System.Drawing.Size(119, 15)
        Me.lbltopgelir.TabIndex = 0
        Me.lbltopgelir.Text = "0,00"
        Me.lbltopgelir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbltopgider)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 586)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox1.TabIndex = 40
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Toplam Gider"
        '
        'lbltopgider
        '
        Me.lbltopgider.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltopgider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbltopgider.Location = New System.Drawing.Point(7, 15)
        Me.lbltopgider.Name = "lbltopgider"
        Me.lbltopgider.Size = New System.Drawing.Size(119, 15)
        Me.lbltopgider.TabIndex = 0
        Me.lbltopgider.Text = "0,00"
        Me.lbltopgider.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnswitch
        '
        Me.btnswitch.Image = CType(resources.GetObject("btnswitch.Image"), System.Drawing.Image)
        Me.btnswitch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnswitch.Location = New System.Drawing.Point(886, 589)
        Me.btnswitch.Name = "btnswitch"
        Me.btnswitch.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnswitch.Size = New System.Drawing.Size(94, 31)
        Me.btnswitch.TabIndex = 42
        Me.btnswitch.Text = "Gelir Girişi"
        Me.btnswitch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnswitch.UseVisualStyleBackColor = True
        '
        'lblvrdid
        '
        Me.lblvrdid.AutoSize = True
        Me.lblvrdid.Location = New System.Drawing.Point(815, 599)
        Me.lblvrdid.Name = "lblvrdid"
        Me.lblvrdid.Size = New System.Drawing.Size(13, 13)
        Me.lblvrdid.TabIndex = 43
        Me.lblvrdid.Text = "0"
        Me.lblvrdid.Visible = False
        '
        'lblada
        '
        Me.lblada.AutoSize = True
        Me.lblada.Location = New System.Drawing.Point(844, 595)
        Me.lblada.Name = "lblada"
        Me.lblada.Size = New System.Drawing.Size(13, 13)
        Me.lblada.TabIndex = 44
        Me.lblada.Text = "0"
        Me.lblada.Visible = False
        '
        'lblvrdtarih
        '
        Me.lblvrdtarih.AutoSize = True
        Me.lblvrdtarih.Location = New System.Drawing.Point(765, 596)
        Me.lblvrdtarih.Name = "lblvrdtarih"
        Me.lblvrdtarih.Size = New System.Drawing.Size(13, 13)
        Me.lblvrdtarih.TabIndex = 45
        Me.lblvrdtarih.Text = "0"
        Me.lblvrdtarih.Visible = False
        '
        'lbltip
        '
        Me.lbltip.AutoSize = True
        Me.lbltip.Location = New System.Drawing.Point(793, 599)
        Me.lbltip.Name = "lbltip"
        Me.lbltip.Size = New System.Drawing.Size(31, 13)
        Me.lbltip.TabIndex = 46
        Me.lbltip.Text = "GDR"
        Me.lbltip.Visible = False
        '
        'lblggkod
        '
        Me.lblggkod.AutoSize = True
        Me.lblggkod.Location = New System.Drawing.Point(716, 592)
        Me.lblggkod.Name = "lblggkod"
        Me.lblggkod.Size = New System.Drawing.Size(13, 13)
        Me.lblggkod.TabIndex = 47
        Me.lblggkod.Text = "0"
        Me.lblggkod.Visible = False
        '
        'lblprskod
        '
        Me.lblprskod.AutoSize = True
        Me.lblprskod.Location = New System.Drawing.Point(741, 599)
        Me.lblprskod.Name = "lblprskod"
        Me.lblprskod.Size = New System.Drawing.Size(13, 13)
        Me.lblprskod.TabIndex = 48
        Me.lblprskod.Text = "0"
        Me.lblprskod.Visible = False
        '
        'lblggbakiye
        '
        Me.lblggbakiye.AutoSize = True
        Me.lblggbakiye.Location = New System.Drawing.Point(684, 600)
        Me.lblggbakiye.Name = "lblggbakiye"
        Me.lblggbakiye.Size = New System.Drawing.Size(13, 13)
        Me.lblggbakiye.TabIndex = 49
        Me.lblggbakiye.Text = "0"
        Me.lblggbakiye.Visible = False
        '
        'frm_povardgelgit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1064, 653)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblggbakiye)
        Me.Controls.Add(Me.lblprskod)
        Me.Controls.Add(Me.lblggkod)
        Me.Controls.Add(Me.lbltip)
        Me.Controls.Add(Me.lblvrdtarih)
        Me.Controls.Add(Me.lblada)
        Me.Controls.Add(Me.lblvrdid)
        Me.Controls.Add(Me.btnswitch)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.GroupIS)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_povardgelgit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vardiya Gelir-Gider Girişi"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupIS.ResumeLayout(False)
        Me.GroupIS.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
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
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents GroupIS As System.Windows.Forms.GroupBox
    Friend WithEvents lblgggrp As System.Windows.Forms.Label
    Friend WithEvents txttutar As System.Windows.Forms.TextBox
    Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
    Friend WithEvents cmbgg As System.Windows.Forms.ComboBox
    Friend WithEvents cmbpers As System.Windows.Forms.ComboBox
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents txtbelgeno As System.Windows.Forms.TextBox
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xprskodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xpersonadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xggkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xggadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaciklamax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbelgenox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xy_tutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxturxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsaatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xEYxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbltopgelir As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbltopgider As System.Windows.Forms.Label
    Friend WithEvents btnswitch As System.Windows.Forms.Button
    Friend WithEvents lblvrdid As System.Windows.Forms.Label
    Friend WithEvents lblada As System.Windows.Forms.Label
    Friend WithEvents lblvrdtarih As System.Windows.Forms.Label
    Friend WithEvents lbltip As System.Windows.Forms.Label
    Friend WithEvents lblggkod As System.Windows.Forms.Label
    Friend WithEvents lblprskod As System.Windows.Forms.Label
    Friend WithEvents lblggbakiye As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsecsatsil As System.Windows.Forms.ToolStripMenuItem
End Class
