<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_povaryeni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_povaryeni))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_kaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmsecperandegistir = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblvrdid = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtad = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtsaat = New System.Windows.Forms.DateTimePicker()
        Me.dttarih = New System.Windows.Forms.DateTimePicker()
        Me.lvada = New System.Windows.Forms.ListView()
        Me.xadasecx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsorpersadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvpers = New System.Windows.Forms.ListView()
        Me.y_prsadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.y_prskodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.y_vrdx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.y_adax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xotmkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblsecada = New System.Windows.Forms.Label()
        Me.lblsecprsad = New System.Windows.Forms.Label()
        Me.lblsecprskod = New System.Windows.Forms.Label()
        Me.lvsyc = New System.Windows.Forms.ListView()
        Me.xsyckodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsycadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xpmpx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xybnca = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtakiptur = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xiskyuxdex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xelektronikenx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xozelkodx2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbrmfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaclmiktx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvstok = New System.Windows.Forms.ListView()
        Me.s_skod = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.s_sad = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.s_sfiyat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.s_smiktar = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(523, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'cmkaismenu
        '
        Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_kaydet, Me.ToolStripMenuItem1, Me.cmmsecperandegistir})
        Me.cmkaismenu.Name = "cmkaismenu"
        Me.cmkaismenu.Size = New System.Drawing.Size(60, 20)
        Me.cmkaismenu.Text = "İşlemler"
        '
        'cmm_kaydet
        '
        Me.cmm_kaydet.Image = CType(resources.GetObject("cmm_kaydet.Image"), System.Drawing.Image)
        Me.cmm_kaydet.Name = "cmm_kaydet"
        Me.cmm_kaydet.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmm_kaydet.Size = New System.Drawing.Size(256, 22)
        Me.cmm_kaydet.Text = "Kaydet"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(253, 6)
        '
        'cmmsecperandegistir
        '
        Me.cmmsecperandegistir.Image = CType(resources.GetObject("cmmsecperandegistir.Image"), System.Drawing.Image)
        Me.cmmsecperandegistir.Name = "cmmsecperandegistir"
        Me.cmmsecperandegistir.Size = New System.Drawing.Size(256, 22)
        Me.cmmsecperandegistir.Text = "Seçili Personelde Anahtar Değişimi"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel4, Me.lblvrdid, Me.ToolStripStatusLabel3, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 327)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(523, 22)
        Me.StatusStrip1.TabIndex = 11
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Silver
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel1.Text = "|"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(70, 17)
        Me.ToolStripStatusLabel4.Text = "Vrd.Kimliği :"
        '
        'lblvrdid
        '
        Me.lblvrdid.Name = "lblvrdid"
        Me.lblvrdid.Size = New System.Drawing.Size(35, 17)
        Me.lblvrdid.Text = "0000"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel3.Text = "|"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(102, 17)
        Me.tl_mesaj.Text = "İşlem Bekleniyor.."
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "ui-toolbar.png")
        Me.img24.Images.SetKeyName(2, "user11.png")
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.txtad)
        Me.GroupSet1.Controls.Add(Me.Label5)
        Me.GroupSet1.Controls.Add(Me.dtsaat)
        Me.GroupSet1.Controls.Add(Me.dttarih)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 24)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(509, 51)
        Me.GroupSet1.TabIndex = 12
        Me.GroupSet1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(253, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 17)
        Me.Label1.TabIndex = 194
        Me.Label1.Text = "Vrd.Adı :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtad
        '
        Me.txtad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtad.Location = New System.Drawing.Point(331, 19)
        Me.txtad.MaxLength = 40
        Me.txtad.Name = "txtad"
        Me.txtad.Size = New System.Drawing.Size(170, 22)
        Me.txtad.TabIndex = 193
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(6, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 17)
        Me.Label5.TabIndex = 192
        Me.Label5.Text = "Açılış Tarihi :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtsaat
        '
        Me.dtsaat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtsaat.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtsaat.Location = New System.Drawing.Point(170, 19)
        Me.dtsaat.Name = "dtsaat"
        Me.dtsaat.Size = New System.Drawing.Size(76, 23)
        Me.dtsaat.TabIndex = 10
        '
        'dttarih
        '
        Me.dttarih.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttarih.Location = New System.Drawing.Point(83, 19)
        Me.dttarih.Name = "dttarih"
        Me.dttarih.Size = New System.Drawing.Size(85, 23)
        Me.dttarih.TabIndex = 9
        '
        'lvada
        '
        Me.lvada.CheckBoxes = True
        Me.lvada.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xadasecx, Me.xsorpersadx})
        Me.lvada.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvada.FullRowSelect = True
        Me.lvada.GridLines = True
        Me.lvada.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvada.HideSelection = False
        Me.lvada.Location = New System.Drawing.Point(7, 81)
        Me.lvada.MultiSelect = False
        Me.lvada.Name = "lvada"
        Me.lvada.Size = New System.Drawing.Size(253, 203)
        Me.lvada.SmallImageList = Me.img24
        Me.lvada.TabIndex = 18
        Me.lvada.UseCompatibleStateImageBehavior = False
        Me.lvada.View = System.Windows.Forms.View.Details
        '
        'xadasecx
        '
        Me.xadasecx.Text = "Ada Seçimi"
        Me.xadasecx.Width = 200
        '
        'xsorpersadx
        '
        Me.xsorpersadx.Text = "Sorumlu Personel"
        Me.xsorpersadx.Width = 0
        '
        'lvpers
        '
        Me.lvpers.CheckBoxes = True
        Me.lvpers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.y_prsadx, Me.y_prskodx, Me.y_vrdx, Me.y_adax, Me.xotmkodx})
        Me.lvpers.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvpers.FullRowSelect = True
        Me.lvpers.GridLines = True
        Me.lvpers.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvpers.HideSelection = False
        Me.lvpers.Location = New System.Drawing.Point(263, 81)
        Me.lvpers.MultiSelect = False
        Me.lvpers.Name = "lvpers"
        Me.lvpers.Size = New System.Drawing.Size(253, 203)
        Me.lvpers.SmallImageList = Me.img24
        Me.lvpers.TabIndex = 19
        Me.lvpers.UseCompatibleStateImageBehavior = False
        Me.lvpers.View = System.Windows.Forms.View.Details
        '
        'y_prsadx
        '
        Me.y_prsadx.Text = "Personel Seçimi"
        Me.y_prsadx.Width = 200
        '
        'y_prskodx
        '
        Me.y_prskodx.Text = "Prs.Kod"
        Me.y_prskodx.Width = 0
        '
        'y_vrdx
        '
        Me.y_vrdx.Text = "Vrd."
        Me.y_vrdx.Width = 0
        '
        'y_adax
        '
        Me.y_adax.Text = "Ada"
        Me.y_adax.Width = 0
        '
        'xotmkodx
        '
        Me.xotmkodx.Text = "Otm.Kod"
        Me.xotmkodx.Width = 0
        '
        'lblsecada
        '
        Me.lblsecada.AutoSize = True
        Me.lblsecada.Location = New System.Drawing.Point(174, 293)
        Me.lblsecada.Name = "lblsecada"
        Me.lblsecada.Size = New System.Drawing.Size(10, 13)
        Me.lblsecada.TabIndex = 24
        Me.lblsecada.Text = "-"
        Me.lblsecada.Visible = False
        '
        'lblsecprsad
        '
        Me.lblsecprsad.AutoSize = True
        Me.lblsecprsad.Location = New System.Drawing.Point(220, 295)
        Me.lblsecprsad.Name = "lblsecprsad"
        Me.lblsecprsad.Size = New System.Drawing.Size(10, 13)
        Me.lblsecprsad.TabIndex = 25
        Me.lblsecprsad.Text = "-"
        Me.lblsecprsad.Visible = False
        '
        'lblsecprskod
        '
        Me.lblsecprskod.AutoSize = True
        Me.lblsecprskod.Location = New System.Drawing.Point(254, 295)
        Me.lblsecprskod.Name = "lblsecprskod"
        Me.lblsecprskod.Size = New System.Drawing.Size(10, 13)
        Me.lblsecprskod.TabIndex = 26
        Me.lblsecprskod.Text = "-"
        Me.lblsecprskod.Visible = False
        '
        'lvsyc
        '
        Me.lvsyc.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xsyckodx, Me.xsycadx, Me.xpmpx, Me.xybnca, Me.xtakiptur, Me.xiskyuxdex, Me.xstkkodx, Me.xstkadx, Me.xelektronikenx, Me.xozelkodx2, Me.xbrmfiyatx, Me.xaclmiktx})
        Me.lvsyc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvsyc.FullRowSelect = True
        Me.lvsyc.GridLines = True
        Me.lvsyc.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvsyc.HideSelection = False
        Me.lvsyc.Location = New System.Drawing.Point(579, 43)
        Me.lvsyc.MultiSelect = False
        Me.lvsyc.Name = "lvsyc"
        Me.lvsyc.Size = New System.Drawing.Size(333, 115)
        Me.lvsyc.TabIndex = 27
        Me.lvsyc.UseCompatibleStateImageBehavior = False
        Me.lvsyc.View = System.Windows.Forms.View.Details
        '
        'xsyckodx
        '
        Me.xsyckodx.Text = "SycKod"
        '
        'xsycadx
        '
        Me.xsycadx.Text = "sycAd"
        '
        'xpmpx
        '
        Me.xpmpx.Text = "Pompa"
        '
        'xybnca
        '
        Me.xybnca.Text = "Tbnca"
        '
        'xtakiptur
        '
        Me.xtakiptur.Text = "Takip türü"
        '
        'xiskyuxdex
        '
        Me.xiskyuxdex.Text = "İsk%"
        '
        'xstkkodx
        '
        Me.xstkkodx.Text = "Stok Kod"
        '
        'xstkadx
        '
        Me.xstkadx.Text = "Stok Adı"
        '
        'xelektronikenx
        '
        Me.xelektronikenx.Text = "endeks"
        '
        'xozelkodx2
        '
        Me.xozelkodx2.Text = "Özel Kod"
        '
        'xbrmfiyatx
        '
        Me.xbrmfiyatx.Text = "B.Fiyat"
        '
        'xaclmiktx
        '
        Me.xaclmiktx.Text = "Stok Açılış"
        '
        'lvstok
        '
        Me.lvstok.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.s_skod, Me.s_sad, Me.s_sfiyat, Me.s_smiktar})
        Me.lvstok.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvstok.FullRowSelect = True
        Me.lvstok.GridLines = True
        Me.lvstok.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvstok.HideSelection = False
        Me.lvstok.Location = New System.Drawing.Point(579, 169)
        Me.lvstok.MultiSelect = False
        Me.lvstok.Name = "lvstok"
        Me.lvstok.Size = New System.Drawing.Size(333, 115)
        Me.lvstok.TabIndex = 28
        Me.lvstok.UseCompatibleStateImageBehavior = False
        Me.lvstok.View = System.Windows.Forms.View.Details
        '
        's_skod
        '
        Me.s_skod.Text = "Stok Kod"
        '
        's_sad
        '
        Me.s_sad.Text = "Stok Adı"
        '
        's_sfiyat
        '
        Me.s_sfiyat.Text = "B.Fiyat"
        '
        's_smiktar
        '
        Me.s_smiktar.Text = "Miktar"
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(357, 290)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(79, 30)
        Me.btnkaydet.TabIndex = 22
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(442, 290)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 30)
        Me.btnkapat.TabIndex = 23
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'frm_povaryeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 349)
        Me.Controls.Add(Me.lvstok)
        Me.Controls.Add(Me.lvsyc)
        Me.Controls.Add(Me.lblsecprskod)
        Me.Controls.Add(Me.lblsecprsad)
        Me.Controls.Add(Me.lblsecada)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.lvpers)
        Me.Controls.Add(Me.lvada)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_povaryeni"
        Me.Text = "Yeni Pompacı Vardiyası"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cmkaismenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_kaydet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmsecperandegistir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents dtsaat As System.Windows.Forms.DateTimePicker
    Friend WithEvents dttarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtad As System.Windows.Forms.TextBox
    Friend WithEvents lvada As System.Windows.Forms.ListView
    Friend WithEvents lvpers As System.Windows.Forms.ListView
    Friend WithEvents y_prsadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents y_prskodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents y_vrdx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xadasecx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsorpersadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents y_adax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xotmkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblvrdid As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblsecada As System.Windows.Forms.Label
    Friend WithEvents lblsecprsad As System.Windows.Forms.Label
    Friend WithEvents lblsecprskod As System.Windows.Forms.Label
    Friend WithEvents lvsyc As System.Windows.Forms.ListView
    Friend WithEvents xsyckodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsycadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xpmpx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xybnca As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtakiptur As System.Windows.Forms.ColumnHeader
    Friend WithEvents xiskyuxdex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xelektronikenx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xozelkodx2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbrmfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaclmiktx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvstok As System.Windows.Forms.ListView
    Friend WithEvents s_skod As System.Windows.Forms.ColumnHeader
    Friend WithEvents s_sad As System.Windows.Forms.ColumnHeader
    Friend WithEvents s_sfiyat As System.Windows.Forms.ColumnHeader
    Friend WithEvents s_smiktar As System.Windows.Forms.ColumnHeader
End Class
