<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_emtsayimyeni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_emtsayimyeni))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.prbar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_yeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_kaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_vazgec = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmsayimgeri = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.cmbdurum = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtsaat = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dttarih = New System.Windows.Forms.DateTimePicker()
        Me.txtsayimno = New System.Windows.Forms.TextBox()
        Me.cmbdepo = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbaftur = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lvgrp = New System.Windows.Forms.ListView()
        Me.xxgrupxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfarkadetx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfarktutarxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxdurumxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupSet3 = New System.Windows.Forms.GroupBox()
        Me.GroupAFPers = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lvpl = New System.Windows.Forms.ListView()
        Me.xprsadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxprskodxxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupAFGelir = New System.Windows.Forms.GroupBox()
        Me.lblafgiderkod = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cmbgg = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblacik_tutar = New System.Windows.Forms.Label()
        Me.btndevam = New System.Windows.Forms.Button()
        Me.lblacik_miktar = New System.Windows.Forms.Label()
        Me.lbldurum = New System.Windows.Forms.Label()
        Me.lblgosterge = New System.Windows.Forms.Label()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.lvs = New System.Windows.Forms.ListView()
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbarkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmikfarkx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfarktutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.GroupSet3.SuspendLayout()
        Me.GroupAFPers.SuspendLayout()
        Me.GroupAFGelir.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.prbar, Me.ToolStripStatusLabel1, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 513)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(609, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'prbar
        '
        Me.prbar.Name = "prbar"
        Me.prbar.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Silver
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel1.Text = "|"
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
        Me.MenuStrip1.Size = New System.Drawing.Size(609, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'cmkaismenu
        '
        Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_yeni, Me.cmm_kaydet, Me.ToolStripMenuItem2, Me.cmm_vazgec, Me.ToolStripMenuItem1, Me.cmsayimgeri})
        Me.cmkaismenu.Name = "cmkaismenu"
        Me.cmkaismenu.Size = New System.Drawing.Size(60, 20)
        Me.cmkaismenu.Text = "İşlemler"
        '
        'cmm_yeni
        '
        Me.cmm_yeni.Name = "cmm_yeni"
        Me.cmm_yeni.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmm_yeni.Size = New System.Drawing.Size(164, 22)
        Me.cmm_yeni.Text = "Yeni"
        '
        'cmm_kaydet
        '
        Me.cmm_kaydet.Image = CType(resources.GetObject("cmm_kaydet.Image"), System.Drawing.Image)
        Me.cmm_kaydet.Name = "cmm_kaydet"
        Me.cmm_kaydet.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmm_kaydet.Size = New System.Drawing.Size(164, 22)
        Me.cmm_kaydet.Text = "Kaydet"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(161, 6)
        '
        'cmm_vazgec
        '
        Me.cmm_vazgec.Image = CType(resources.GetObject("cmm_vazgec.Image"), System.Drawing.Image)
        Me.cmm_vazgec.Name = "cmm_vazgec"
        Me.cmm_vazgec.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.cmm_vazgec.Size = New System.Drawing.Size(164, 22)
        Me.cmm_vazgec.Text = "Vazgeç"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(161, 6)
        '
        'cmsayimgeri
        '
        Me.cmsayimgeri.Name = "cmsayimgeri"
        Me.cmsayimgeri.Size = New System.Drawing.Size(164, 22)
        Me.cmsayimgeri.Text = "Bu Sayımı Geri Al"
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.cmbdurum)
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.dtsaat)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.dttarih)
        Me.GroupSet1.Controls.Add(Me.txtsayimno)
        Me.GroupSet1.Controls.Add(Me.cmbdepo)
        Me.GroupSet1.Controls.Add(Me.Label10)
        Me.GroupSet1.Controls.Add(Me.Label7)
        Me.GroupSet1.Controls.Add(Me.txtaciklama)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 24)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(563, 109)
        Me.GroupSet1.TabIndex = 7
        Me.GroupSet1.TabStop = False
        '
        'cmbdurum
        '
        Me.cmbdurum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbdurum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbdurum.FormattingEnabled = True
        Me.cmbdurum.Location = New System.Drawing.Point(374, 76)
        Me.cmbdurum.Name = "cmbdurum"
        Me.cmbdurum.Size = New System.Drawing.Size(162, 22)
        Me.cmbdurum.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(293, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 17)
        Me.Label1.TabIndex = 187
        Me.Label1.Text = "Durum :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtsaat
        '
        Me.dtsaat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtsaat.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtsaat.Location = New System.Drawing.Point(464, 16)
        Me.dtsaat.Name = "dtsaat"
        Me.dtsaat.Size = New System.Drawing.Size(72, 23)
        Me.dtsaat.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(293, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 17)
        Me.Label2.TabIndex = 185
        Me.Label2.Text = "Tarih :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dttarih
        '
        Me.dttarih.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttarih.Location = New System.Drawing.Point(374, 16)
        Me.dttarih.Name = "dttarih"
        Me.dttarih.Size = New System.Drawing.Size(86, 23)
        Me.dttarih.TabIndex = 1
        '
        'txtsayimno
        '
        Me.txtsayimno.Enabled = False
        Me.txtsayimno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsayimno.Location = New System.Drawing.Point(80, 16)
        Me.txtsayimno.MaxLength = 20
        Me.txtsayimno.Name = "txtsayimno"
        Me.txtsayimno.Size = New System.Drawing.Size(138, 22)
        Me.txtsayimno.TabIndex = 30
        '
        'cmbdepo
        '
        Me.cmbdepo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbdepo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbdepo.FormattingEnabled = True
        Me.cmbdepo.Location = New System.Drawing.Point(80, 76)
        Me.cmbdepo.Name = "cmbdepo"
        Me.cmbdepo.Size = New System.Drawing.Size(138, 22)
        Me.cmbdepo.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(5, 78)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 17)
        Me.Label10.TabIndex = 179
        Me.Label10.Text = "Depo :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(5, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 17)
        Me.Label7.TabIndex = 165
        Me.Label7.Text = "Açıklama :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtaciklama
        '
        Me.txtaciklama.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtaciklama.Location = New System.Drawing.Point(80, 45)
        Me.txtaciklama.MaxLength = 100
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(456, 22)
        Me.txtaciklama.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(5, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 17)
        Me.Label4.TabIndex = 155
        Me.Label4.Text = "Sayım No :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(299, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 17)
        Me.Label6.TabIndex = 171
        Me.Label6.Text = "Açık Tutar :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(5, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 17)
        Me.Label9.TabIndex = 169
        Me.Label9.Text = "Açık Miktar :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbaftur
        '
        Me.cmbaftur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbaftur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbaftur.FormattingEnabled = True
        Me.cmbaftur.Location = New System.Drawing.Point(80, 47)
        Me.cmbaftur.Name = "cmbaftur"
        Me.cmbaftur.Size = New System.Drawing.Size(138, 22)
        Me.cmbaftur.TabIndex = 188
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(5, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 17)
        Me.Label3.TabIndex = 189
        Me.Label3.Text = "A/F Tür :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lvgrp
        '
        Me.lvgrp.CheckBoxes = True
        Me.lvgrp.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxgrupxx, Me.xfarkadetx, Me.xfarktutarxx, Me.xxdurumxx})
        Me.lvgrp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvgrp.FullRowSelect = True
        Me.lvgrp.GridLines = True
        Me.lvgrp.HideSelection = False
        Me.lvgrp.Location = New System.Drawing.Point(7, 219)
        Me.lvgrp.MultiSelect = False
        Me.lvgrp.Name = "lvgrp"
        Me.lvgrp.Size = New System.Drawing.Size(563, 252)
        Me.lvgrp.SmallImageList = Me.img24
        Me.lvgrp.TabIndex = 6
        Me.lvgrp.UseCompatibleStateImageBehavior = False
        Me.lvgrp.View = System.Windows.Forms.View.Details
        '
        'xxgrupxx
        '
        Me.xxgrupxx.Text = "Stok Grubu"
        Me.xxgrupxx.Width = 200
        '
        'xfarkadetx
        '
        Me.xfarkadetx.Text = "Fark Miktar"
        Me.xfarkadetx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xfarkadetx.Width = 100
        '
        'xfarktutarxx
        '
        Me.xfarktutarxx.Text = "Fark Tutarı"
        Me.xfarktutarxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xfarktutarxx.Width = 120
        '
        'xxdurumxx
        '
        Me.xxdurumxx.Text = "Durum"
        Me.xxdurumxx.Width = 100
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "ui-toolbar.png")
        '
        'GroupSet3
        '
        Me.GroupSet3.Controls.Add(Me.GroupAFPers)
        Me.GroupSet3.Controls.Add(Me.GroupAFGelir)
        Me.GroupSet3.Controls.Add(Me.lblacik_tutar)
        Me.GroupSet3.Controls.Add(Me.btndevam)
        Me.GroupSet3.Controls.Add(Me.lblacik_miktar)
        Me.GroupSet3.Controls.Add(Me.cmbaftur)
        Me.GroupSet3.Controls.Add(Me.Label3)
        Me.GroupSet3.Controls.Add(Me.Label9)
        Me.GroupSet3.Controls.Add(Me.Label6)
        Me.GroupSet3.Enabled = False
        Me.GroupSet3.Location = New System.Drawing.Point(7, 136)
        Me.GroupSet3.Name = "GroupSet3"
        Me.GroupSet3.Size = New System.Drawing.Size(563, 77)
        Me.GroupSet3.TabIndex = 28
        Me.GroupSet3.TabStop = False
        '
        'GroupAFPers
        '
        Me.GroupAFPers.Controls.Add(Me.Button4)
        Me.GroupAFPers.Controls.Add(Me.Button1)
        Me.GroupAFPers.Controls.Add(Me.Label8)
        Me.GroupAFPers.Controls.Add(Me.lvpl)
        Me.GroupAFPers.Location = New System.Drawing.Point(80, 165)
        Me.GroupAFPers.Name = "GroupAFPers"
        Me.GroupAFPers.Size = New System.Drawing.Size(432, 161)
        Me.GroupAFPers.TabIndex = 194
        Me.GroupAFPers.TabStop = False
        Me.GroupAFPers.Text = "Personel Seçimi"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.Location = New System.Drawing.Point(304, 129)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(98, 26)
        Me.Button4.TabIndex = 195
        Me.Button4.Text = "Kabul Et"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(82, 129)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(98, 26)
        Me.Button1.TabIndex = 193
        Me.Button1.Text = "Vazgeç"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(7, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 17)
        Me.Label8.TabIndex = 192
        Me.Label8.Text = "Personeller :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lvpl
        '
        Me.lvpl.CheckBoxes = True
        Me.lvpl.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xprsadx, Me.xxprskodxxx})
        Me.lvpl.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvpl.FullRowSelect = True
        Me.lvpl.GridLines = True
        Me.lvpl.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvpl.HideSelection = False
        Me.lvpl.Location = New System.Drawing.Point(82, 20)
        Me.lvpl.MultiSelect = False
        Me.lvpl.Name = "lvpl"
        Me.lvpl.Size = New System.Drawing.Size(320, 103)
        Me.lvpl.SmallImageList = Me.img24
        Me.lvpl.TabIndex = 7
        Me.lvpl.UseCompatibleStateImageBehavior = False
        Me.lvpl.View = System.Windows.Forms.View.Details
        '
        'xprsadx
        '
        Me.xprsadx.Text = "Personel "
        Me.xprsadx.Width = 260
        '
        'xxprskodxxx
        '
        Me.xxprskodxxx.Text = "Kısa Kod"
        Me.xxprskodxxx.Width = 0
        '
        'GroupAFGelir
        '
        Me.GroupAFGelir.Controls.Add(Me.lblafgiderkod)
        Me.GroupAFGelir.Controls.Add(Me.Button2)
        Me.GroupAFGelir.Controls.Add(Me.Button3)
        Me.GroupAFGelir.Controls.Add(Me.cmbgg)
        Me.GroupAFGelir.Controls.Add(Me.Label5)
        Me.GroupAFGelir.Location = New System.Drawing.Point(80, 78)
        Me.GroupAFGelir.Name = "GroupAFGelir"
        Me.GroupAFGelir.Size = New System.Drawing.Size(432, 81)
        Me.GroupAFGelir.TabIndex = 193
        Me.GroupAFGelir.TabStop = False
        Me.GroupAFGelir.Text = "Gider Kartı Seçimi"
        '
        'lblafgiderkod
        '
        Me.lblafgiderkod.AutoSize = True
        Me.lblafgiderkod.Location = New System.Drawing.Point(23, 56)
        Me.lblafgiderkod.Name = "lblafgiderkod"
        Me.lblafgiderkod.Size = New System.Drawing.Size(13, 13)
        Me.lblafgiderkod.TabIndex = 196
        Me.lblafgiderkod.Text = "0"
        Me.lblafgiderkod.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(82, 47)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(98, 26)
        Me.Button2.TabIndex = 195
        Me.Button2.Text = "Vazgeç"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(304, 47)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(98, 26)
        Me.Button3.TabIndex = 194
        Me.Button3.Text = "Kabul Et"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'cmbgg
        '
        Me.cmbgg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgg.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbgg.FormattingEnabled = True
        Me.cmbgg.Location = New System.Drawing.Point(82, 20)
        Me.cmbgg.Name = "cmbgg"
        Me.cmbgg.Size = New System.Drawing.Size(320, 22)
        Me.cmbgg.TabIndex = 190
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(7, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 17)
        Me.Label5.TabIndex = 191
        Me.Label5.Text = "Gider Kartı :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblacik_tutar
        '
        Me.lblacik_tutar.BackColor = System.Drawing.Color.White
        Me.lblacik_tutar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblacik_tutar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblacik_tutar.Location = New System.Drawing.Point(374, 17)
        Me.lblacik_tutar.Name = "lblacik_tutar"
        Me.lblacik_tutar.Size = New System.Drawing.Size(138, 22)
        Me.lblacik_tutar.TabIndex = 191
        Me.lblacik_tutar.Text = "0"
        Me.lblacik_tutar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btndevam
        '
        Me.btndevam.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btndevam.Location = New System.Drawing.Point(224, 47)
        Me.btndevam.Name = "btndevam"
        Me.btndevam.Size = New System.Drawing.Size(98, 24)
        Me.btndevam.TabIndex = 192
        Me.btndevam.Text = "Devam >"
        Me.btndevam.UseVisualStyleBackColor = False
        '
        'lblacik_miktar
        '
        Me.lblacik_miktar.BackColor = System.Drawing.Color.White
        Me.lblacik_miktar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblacik_miktar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblacik_miktar.Location = New System.Drawing.Point(80, 15)
        Me.lblacik_miktar.Name = "lblacik_miktar"
        Me.lblacik_miktar.Size = New System.Drawing.Size(138, 22)
        Me.lblacik_miktar.TabIndex = 190
        Me.lblacik_miktar.Text = "0"
        Me.lblacik_miktar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbldurum
        '
        Me.lbldurum.AutoSize = True
        Me.lbldurum.Location = New System.Drawing.Point(137, 478)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(10, 13)
        Me.lbldurum.TabIndex = 29
        Me.lbldurum.Text = "-"
        Me.lbldurum.Visible = False
        '
        'lblgosterge
        '
        Me.lblgosterge.AutoSize = True
        Me.lblgosterge.Location = New System.Drawing.Point(187, 482)
        Me.lblgosterge.Name = "lblgosterge"
        Me.lblgosterge.Size = New System.Drawing.Size(13, 13)
        Me.lblgosterge.TabIndex = 30
        Me.lblgosterge.Text = "0"
        Me.lblgosterge.Visible = False
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(6, 477)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(79, 30)
        Me.btnvazgec.TabIndex = 27
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(285, 477)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Padding = New System.Windows.Forms.Padding(5, 0, 6, 0)
        Me.btnyeni.Size = New System.Drawing.Size(102, 30)
        Me.btnyeni.TabIndex = 0
        Me.btnyeni.Text = "&Yeni Sayım"
        Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(391, 477)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(98, 30)
        Me.btnkaydet.TabIndex = 25
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(493, 477)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 30)
        Me.btnkapat.TabIndex = 26
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'lvs
        '
        Me.lvs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkodx, Me.xbarkodx, Me.xadx, Me.xmikfarkx, Me.xbfiyatx, Me.xfarktutarx})
        Me.lvs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lvs.FullRowSelect = True
        Me.lvs.GridLines = True
        Me.lvs.HideSelection = False
        Me.lvs.Location = New System.Drawing.Point(643, 40)
        Me.lvs.MultiSelect = False
        Me.lvs.Name = "lvs"
        Me.lvs.Size = New System.Drawing.Size(335, 462)
        Me.lvs.SmallImageList = Me.img24
        Me.lvs.TabIndex = 31
        Me.lvs.UseCompatibleStateImageBehavior = False
        Me.lvs.View = System.Windows.Forms.View.Details
        Me.lvs.Visible = False
        '
        'xkodx
        '
        Me.xkodx.Text = "Kısa Kod"
        '
        'xbarkodx
        '
        Me.xbarkodx.Text = "Barkod"
        Me.xbarkodx.Width = 70
        '
        'xadx
        '
        Me.xadx.Text = "Stok Adı"
        Me.xadx.Width = 80
        '
        'xmikfarkx
        '
        Me.xmikfarkx.Text = "Miktar Farkı"
        Me.xmikfarkx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmikfarkx.Width = 78
        '
        'xbfiyatx
        '
        Me.xbfiyatx.Text = "Ürün Fiyatı"
        Me.xbfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbfiyatx.Width = 69
        '
        'xfarktutarx
        '
        Me.xfarktutarx.Text = "Fark Tutarı"
        Me.xfarktutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xfarktutarx.Width = 81
        '
        'frm_emtsayimyeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 535)
        Me.Controls.Add(Me.lvs)
        Me.Controls.Add(Me.lblgosterge)
        Me.Controls.Add(Me.lbldurum)
        Me.Controls.Add(Me.GroupSet3)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.lvgrp)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_emtsayimyeni"
        Me.Text = "Emtia Sayımı"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.GroupSet3.ResumeLayout(False)
        Me.GroupAFPers.ResumeLayout(False)
        Me.GroupAFGelir.ResumeLayout(False)
        Me.GroupAFGelir.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cmkaismenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_yeni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_kaydet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmm_vazgec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbdepo As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbaftur As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbdurum As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtsaat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dttarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtsayimno As System.Windows.Forms.TextBox
    Friend WithEvents lvgrp As System.Windows.Forms.ListView
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents xxgrupxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfarkadetx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfarktutarxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxdurumxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupSet3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbldurum As System.Windows.Forms.Label
    Friend WithEvents prbar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblgosterge As System.Windows.Forms.Label
    Friend WithEvents lblacik_tutar As System.Windows.Forms.Label
    Friend WithEvents lblacik_miktar As System.Windows.Forms.Label
    Friend WithEvents btndevam As System.Windows.Forms.Button
    Friend WithEvents GroupAFPers As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lvpl As System.Windows.Forms.ListView
    Friend WithEvents xprsadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxprskodxxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupAFGelir As System.Windows.Forms.GroupBox
    Friend WithEvents cmbgg As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents lblafgiderkod As System.Windows.Forms.Label
    Friend WithEvents lvs As System.Windows.Forms.ListView
    Friend WithEvents xkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbarkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmikfarkx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfarktutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsayimgeri As System.Windows.Forms.ToolStripMenuItem
End Class
