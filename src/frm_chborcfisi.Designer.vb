<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_chborcfisi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_chborcfisi))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_yeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_kaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmsill = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_vazgec = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.btnxc1 = New System.Windows.Forms.Button()
        Me.cmbplaka = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dtvade = New System.Windows.Forms.DateTimePicker()
        Me.cmbfiyatsec = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbdepo = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtbelgeno = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtsaat = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dttarih = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
        Me.txtiskonto = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbch = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbfistur = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbkarsikart = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtmasraf = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblchbakiye = New System.Windows.Forms.Label()
        Me.cmbmasraf = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupSet3 = New System.Windows.Forms.GroupBox()
        Me.btnxc2 = New System.Windows.Forms.Button()
        Me.cmbkarsitur = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupSet2 = New System.Windows.Forms.GroupBox()
        Me.lblfisid = New System.Windows.Forms.Label()
        Me.lblkarsikartkod = New System.Windows.Forms.Label()
        Me.lblstguncelsat = New System.Windows.Forms.Label()
        Me.lblstguncelal = New System.Windows.Forms.Label()
        Me.lblstgrpint = New System.Windows.Forms.Label()
        Me.lblsttip = New System.Windows.Forms.Label()
        Me.lblvadegunu = New System.Windows.Forms.Label()
        Me.lblvadeturu = New System.Windows.Forms.Label()
        Me.lblchvade = New System.Windows.Forms.Label()
        Me.lblchgrpint1 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblchkod = New System.Windows.Forms.Label()
        Me.cmbsttur = New System.Windows.Forms.ComboBox()
        Me.txtstokkod = New System.Windows.Forms.TextBox()
        Me.txtmiktar = New System.Windows.Forms.TextBox()
        Me.lbliskonto = New System.Windows.Forms.Label()
        Me.lblaratoplam = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xstturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgncelal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgnclsat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xisktutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgrpintx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsecsatsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.txttutar = New System.Windows.Forms.TextBox()
        Me.txtbfiyat = New System.Windows.Forms.TextBox()
        Me.cmbstok = New System.Windows.Forms.ComboBox()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.GroupSet3.SuspendLayout()
        Me.GroupSet2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 551)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(874, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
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
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(874, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'cmkaismenu
        '
        Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_yeni, Me.cmm_kaydet, Me.ToolStripMenuItem2, Me.cmmsill, Me.cmm_vazgec})
        Me.cmkaismenu.Name = "cmkaismenu"
        Me.cmkaismenu.Size = New System.Drawing.Size(60, 20)
        Me.cmkaismenu.Text = "İşlemler"
        '
        'cmm_yeni
        '
        Me.cmm_yeni.Name = "cmm_yeni"
        Me.cmm_yeni.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmm_yeni.Size = New System.Drawing.Size(129, 22)
        Me.cmm_yeni.Text = "Yeni"
        '
        'cmm_kaydet
        '
        Me.cmm_kaydet.Image = CType(resources.GetObject("cmm_kaydet.Image"), System.Drawing.Image)
        Me.cmm_kaydet.Name = "cmm_kaydet"
        Me.cmm_kaydet.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmm_kaydet.Size = New System.Drawing.Size(129, 22)
        Me.cmm_kaydet.Text = "Kaydet"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(126, 6)
        '
        'cmmsill
        '
        Me.cmmsill.Image = CType(resources.GetObject("cmmsill.Image"), System.Drawing.Image)
        Me.cmmsill.Name = "cmmsill"
        Me.cmmsill.Size = New System.Drawing.Size(129, 22)
        Me.cmmsill.Text = "Bu Fişi Sil"
        '
        'cmm_vazgec
        '
        Me.cmm_vazgec.Image = CType(resources.GetObject("cmm_vazgec.Image"), System.Drawing.Image)
        Me.cmm_vazgec.Name = "cmm_vazgec"
        Me.cmm_vazgec.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.cmm_vazgec.Size = New System.Drawing.Size(129, 22)
        Me.cmm_vazgec.Text = "Vazgeç"
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.btnxc1)
        Me.GroupSet1.Controls.Add(Me.cmbplaka)
        Me.GroupSet1.Controls.Add(Me.Label12)
        Me.GroupSet1.Controls.Add(Me.Label11)
        Me.GroupSet1.Controls.Add(Me.dtvade)
        Me.GroupSet1.Controls.Add(Me.cmbfiyatsec)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.cmbdepo)
        Me.GroupSet1.Controls.Add(Me.Label13)
        Me.GroupSet1.Controls.Add(Me.txtbelgeno)
        Me.GroupSet1.Controls.Add(Me.Label8)
        Me.GroupSet1.Controls.Add(Me.dtsaat)
        Me.GroupSet1.Controls.Add(Me.Label22)
        Me.GroupSet1.Controls.Add(Me.dttarih)
        Me.GroupSet1.Controls.Add(Me.Label7)
        Me.GroupSet1.Controls.Add(Me.txtaciklama)
        Me.GroupSet1.Controls.Add(Me.txtiskonto)
        Me.GroupSet1.Controls.Add(Me.Label9)
        Me.GroupSet1.Controls.Add(Me.cmbch)
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.cmbfistur)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 24)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(863, 142)
        Me.GroupSet1.TabIndex = 7
        Me.GroupSet1.TabStop = False
        '
        'btnxc1
        '
        Me.btnxc1.Image = CType(resources.GetObject("btnxc1.Image"), System.Drawing.Image)
        Me.btnxc1.Location = New System.Drawing.Point(482, 47)
        Me.btnxc1.Name = "btnxc1"
        Me.btnxc1.Size = New System.Drawing.Size(23, 24)
        Me.btnxc1.TabIndex = 204
        Me.btnxc1.UseVisualStyleBackColor = True
        '
        'cmbplaka
        '
        Me.cmbplaka.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbplaka.FormattingEnabled = True
        Me.cmbplaka.Location = New System.Drawing.Point(88, 78)
        Me.cmbplaka.Name = "cmbplaka"
        Me.cmbplaka.Size = New System.Drawing.Size(147, 22)
        Me.cmbplaka.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(7, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 17)
        Me.Label12.TabIndex = 203
        Me.Label12.Text = "Plaka :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(575, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 17)
        Me.Label11.TabIndex = 201
        Me.Label11.Text = "Vade :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtvade
        '
        Me.dtvade.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtvade.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtvade.Location = New System.Drawing.Point(668, 48)
        Me.dtvade.Name = "dtvade"
        Me.dtvade.Size = New System.Drawing.Size(86, 23)
        Me.dtvade.TabIndex = 9
        '
        'cmbfiyatsec
        '
        Me.cmbfiyatsec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbfiyatsec.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbfiyatsec.FormattingEnabled = True
        Me.cmbfiyatsec.Location = New System.Drawing.Point(360, 18)
        Me.cmbfiyatsec.Name = "cmbfiyatsec"
        Me.cmbfiyatsec.Size = New System.Drawing.Size(145, 22)
        Me.cmbfiyatsec.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(271, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 17)
        Me.Label3.TabIndex = 199
        Me.Label3.Text = "Fiyat Seçimi :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbdepo
        '
        Me.cmbdepo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbdepo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbdepo.FormattingEnabled = True
        Me.cmbdepo.Location = New System.Drawing.Point(668, 108)
        Me.cmbdepo.Name = "cmbdepo"
        Me.cmbdepo.Size = New System.Drawing.Size(162, 22)
        Me.cmbdepo.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(578, 110)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 17)
        Me.Label13.TabIndex = 181
        Me.Label13.Text = "Emtia Depo :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtbelgeno
        '
        Me.txtbelgeno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbelgeno.Location = New System.Drawing.Point(668, 78)
        Me.txtbelgeno.MaxLength = 20
        Me.txtbelgeno.Name = "txtbelgeno"
        Me.txtbelgeno.Size = New System.Drawing.Size(162, 22)
        Me.txtbelgeno.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(578, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 17)
        Me.Label8.TabIndex = 176
        Me.Label8.Text = "Belge No :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtsaat
        '
        Me.dtsaat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtsaat.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtsaat.Location = New System.Drawing.Point(758, 18)
        Me.dtsaat.Name = "dtsaat"
        Me.dtsaat.Size = New System.Drawing.Size(72, 23)
        Me.dtsaat.TabIndex = 8
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(575, 20)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 17)
        Me.Label22.TabIndex = 173
        Me.Label22.Text = "Tarih :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dttarih
        '
        Me.dttarih.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttarih.Location = New System.Drawing.Point(668, 18)
        Me.dttarih.Name = "dttarih"
        Me.dttarih.Size = New System.Drawing.Size(86, 23)
        Me.dttarih.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(7, 110)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 17)
        Me.Label7.TabIndex = 165
        Me.Label7.Text = "Açıklama :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtaciklama
        '
        Me.txtaciklama.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtaciklama.Location = New System.Drawing.Point(88, 108)
        Me.txtaciklama.MaxLength = 100
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(417, 22)
        Me.txtaciklama.TabIndex = 6
        '
        'txtiskonto
        '
        Me.txtiskonto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtiskonto.Location = New System.Drawing.Point(360, 78)
        Me.txtiskonto.MaxLength = 14
        Me.txtiskonto.Name = "txtiskonto"
        Me.txtiskonto.Size = New System.Drawing.Size(145, 22)
        Me.txtiskonto.TabIndex = 5
        Me.txtiskonto.Text = "0"
        Me.txtiskonto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(279, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 17)
        Me.Label9.TabIndex = 169
        Me.Label9.Text = "İskonto % :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbch
        '
        Me.cmbch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbch.FormattingEnabled = True
        Me.cmbch.Location = New System.Drawing.Point(88, 48)
        Me.cmbch.Name = "cmbch"
        Me.cmbch.Size = New System.Drawing.Size(393, 22)
        Me.cmbch.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(7, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 17)
        Me.Label1.TabIndex = 157
        Me.Label1.Text = "Cari Hesap :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbfistur
        '
        Me.cmbfistur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbfistur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbfistur.FormattingEnabled = True
        Me.cmbfistur.Location = New System.Drawing.Point(88, 18)
        Me.cmbfistur.Name = "cmbfistur"
        Me.cmbfistur.Size = New System.Drawing.Size(147, 22)
        Me.cmbfistur.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(7, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 17)
        Me.Label4.TabIndex = 155
        Me.Label4.Text = "Fiş Türü :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbkarsikart
        '
        Me.cmbkarsikart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbkarsikart.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbkarsikart.FormattingEnabled = True
        Me.cmbkarsikart.Location = New System.Drawing.Point(88, 47)
        Me.cmbkarsikart.Name = "cmbkarsikart"
        Me.cmbkarsikart.Size = New System.Drawing.Size(393, 22)
        Me.cmbkarsikart.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(3, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 17)
        Me.Label10.TabIndex = 179
        Me.Label10.Text = "Kart Adı :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtmasraf
        '
        Me.txtmasraf.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtmasraf.Location = New System.Drawing.Point(668, 18)
        Me.txtmasraf.MaxLength = 14
        Me.txtmasraf.Name = "txtmasraf"
        Me.txtmasraf.Size = New System.Drawing.Size(86, 22)
        Me.txtmasraf.TabIndex = 14
        Me.txtmasraf.Text = "0"
        Me.txtmasraf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(578, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 17)
        Me.Label6.TabIndex = 171
        Me.Label6.Text = "İşlem Masrafı :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(7, 228)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 17)
        Me.Label2.TabIndex = 197
        Me.Label2.Text = "C/H Bakiye :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblchbakiye
        '
        Me.lblchbakiye.BackColor = System.Drawing.SystemColors.Control
        Me.lblchbakiye.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblchbakiye.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblchbakiye.Location = New System.Drawing.Point(88, 226)
        Me.lblchbakiye.Name = "lblchbakiye"
        Me.lblchbakiye.Size = New System.Drawing.Size(133, 23)
        Me.lblchbakiye.TabIndex = 195
        Me.lblchbakiye.Text = "0"
        Me.lblchbakiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbmasraf
        '
        Me.cmbmasraf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmasraf.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbmasraf.FormattingEnabled = True
        Me.cmbmasraf.Location = New System.Drawing.Point(668, 47)
        Me.cmbmasraf.Name = "cmbmasraf"
        Me.cmbmasraf.Size = New System.Drawing.Size(186, 22)
        Me.cmbmasraf.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(579, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 17)
        Me.Label14.TabIndex = 205
        Me.Label14.Text = "Masraf Kartı :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupSet3
        '
        Me.GroupSet3.Controls.Add(Me.btnxc2)
        Me.GroupSet3.Controls.Add(Me.cmbmasraf)
        Me.GroupSet3.Controls.Add(Me.Label14)
        Me.GroupSet3.Controls.Add(Me.cmbkarsitur)
        Me.GroupSet3.Controls.Add(Me.Label15)
        Me.GroupSet3.Controls.Add(Me.cmbkarsikart)
        Me.GroupSet3.Controls.Add(Me.Label10)
        Me.GroupSet3.Controls.Add(Me.Label6)
        Me.GroupSet3.Controls.Add(Me.txtmasraf)
        Me.GroupSet3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupSet3.Location = New System.Drawing.Point(7, 172)
        Me.GroupSet3.Name = "GroupSet3"
        Me.GroupSet3.Size = New System.Drawing.Size(863, 80)
        Me.GroupSet3.TabIndex = 197
        Me.GroupSet3.TabStop = False
        '
        'btnxc2
        '
        Me.btnxc2.Image = CType(resources.GetObject("btnxc2.Image"), System.Drawing.Image)
        Me.btnxc2.Location = New System.Drawing.Point(482, 46)
        Me.btnxc2.Name = "btnxc2"
        Me.btnxc2.Size = New System.Drawing.Size(23, 24)
        Me.btnxc2.TabIndex = 206
        Me.btnxc2.UseVisualStyleBackColor = True
        '
        'cmbkarsitur
        '
        Me.cmbkarsitur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbkarsitur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbkarsitur.FormattingEnabled = True
        Me.cmbkarsitur.Location = New System.Drawing.Point(88, 18)
        Me.cmbkarsitur.Name = "cmbkarsitur"
        Me.cmbkarsitur.Size = New System.Drawing.Size(147, 22)
        Me.cmbkarsitur.TabIndex = 12
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(7, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 17)
        Me.Label15.TabIndex = 181
        Me.Label15.Text = "Karşı Hesap :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupSet2
        '
        Me.GroupSet2.Controls.Add(Me.lblfisid)
        Me.GroupSet2.Controls.Add(Me.lblkarsikartkod)
        Me.GroupSet2.Controls.Add(Me.lblstguncelsat)
        Me.GroupSet2.Controls.Add(Me.lblstguncelal)
        Me.GroupSet2.Controls.Add(Me.lblstgrpint)
        Me.GroupSet2.Controls.Add(Me.lblsttip)
        Me.GroupSet2.Controls.Add(Me.lblvadegunu)
        Me.GroupSet2.Controls.Add(Me.lblvadeturu)
        Me.GroupSet2.Controls.Add(Me.lblchvade)
        Me.GroupSet2.Controls.Add(Me.lblchgrpint1)
        Me.GroupSet2.Controls.Add(Me.Label17)
        Me.GroupSet2.Controls.Add(Me.lblchkod)
        Me.GroupSet2.Controls.Add(Me.cmbsttur)
        Me.GroupSet2.Controls.Add(Me.txtstokkod)
        Me.GroupSet2.Controls.Add(Me.txtmiktar)
        Me.GroupSet2.Controls.Add(Me.lbliskonto)
        Me.GroupSet2.Controls.Add(Me.lblaratoplam)
        Me.GroupSet2.Controls.Add(Me.Label5)
        Me.GroupSet2.Controls.Add(Me.Label2)
        Me.GroupSet2.Controls.Add(Me.Label16)
        Me.GroupSet2.Controls.Add(Me.lblchbakiye)
        Me.GroupSet2.Controls.Add(Me.btnekle)
        Me.GroupSet2.Controls.Add(Me.lv1)
        Me.GroupSet2.Controls.Add(Me.txttutar)
        Me.GroupSet2.Controls.Add(Me.txtbfiyat)
        Me.GroupSet2.Controls.Add(Me.cmbstok)
        Me.GroupSet2.Location = New System.Drawing.Point(7, 258)
        Me.GroupSet2.Name = "GroupSet2"
        Me.GroupSet2.Size = New System.Drawing.Size(863, 256)
        Me.GroupSet2.TabIndex = 198
        Me.GroupSet2.TabStop = False
        '
        'lblfisid
        '
        Me.lblfisid.AutoSize = True
        Me.lblfisid.Location = New System.Drawing.Point(416, 229)
        Me.lblfisid.Name = "lblfisid"
        Me.lblfisid.Size = New System.Drawing.Size(13, 13)
        Me.lblfisid.TabIndex = 209
        Me.lblfisid.Text = "0"
        Me.lblfisid.Visible = False
        '
        'lblkarsikartkod
        '
        Me.lblkarsikartkod.AutoSize = True
        Me.lblkarsikartkod.Location = New System.Drawing.Point(423, 205)
        Me.lblkarsikartkod.Name = "lblkarsikartkod"
        Me.lblkarsikartkod.Size = New System.Drawing.Size(13, 13)
        Me.lblkarsikartkod.TabIndex = 208
        Me.lblkarsikartkod.Text = "0"
        Me.lblkarsikartkod.Visible = False
        '
        'lblstguncelsat
        '
        Me.lblstguncelsat.AutoSize = True
        Me.lblstguncelsat.Location = New System.Drawing.Point(380, 224)
        Me.lblstguncelsat.Name = "lblstguncelsat"
        Me.lblstguncelsat.Size = New System.Drawing.Size(13, 13)
        Me.lblstguncelsat.TabIndex = 207
        Me.lblstguncelsat.Text = "0"
        Me.lblstguncelsat.Visible = False
        '
        'lblstguncelal
        '
        Me.lblstguncelal.AutoSize = True
        Me.lblstguncelal.Location = New System.Drawing.Point(391, 202)
        Me.lblstguncelal.Name = "lblstguncelal"
        Me.lblstguncelal.Size = New System.Drawing.Size(13, 13)
        Me.lblstguncelal.TabIndex = 206
        Me.lblstguncelal.Text = "0"
        Me.lblstguncelal.Visible = False
        '
        'lblstgrpint
        '
        Me.lblstgrpint.AutoSize = True
        Me.lblstgrpint.Location = New System.Drawing.Point(338, 228)
        Me.lblstgrpint.Name = "lblstgrpint"
        Me.lblstgrpint.Size = New System.Drawing.Size(13, 13)
        Me.lblstgrpint.TabIndex = 205
        Me.lblstgrpint.Text = "0"
        Me.lblstgrpint.Visible = False
        '
        'lblsttip
        '
        Me.lblsttip.AutoSize = True
        Me.lblsttip.Location = New System.Drawing.Point(338, 204)
        Me.lblsttip.Name = "lblsttip"
        Me.lblsttip.Size = New System.Drawing.Size(13, 13)
        Me.lblsttip.TabIndex = 204
        Me.lblsttip.Text = "0"
        Me.lblsttip.Visible = False
        '
        'lblvadegunu
        '
        Me.lblvadegunu.AutoSize = True
        Me.lblvadegunu.Location = New System.Drawing.Point(302, 226)
        Me.lblvadegunu.Name = "lblvadegunu"
        Me.lblvadegunu.Size = New System.Drawing.Size(13, 13)
        Me.lblvadegunu.TabIndex = 203
        Me.lblvadegunu.Text = "0"
        Me.lblvadegunu.Visible = False
        '
        'lblvadeturu
        '
        Me.lblvadeturu.AutoSize = True
        Me.lblvadeturu.Location = New System.Drawing.Point(306, 199)
        Me.lblvadeturu.Name = "lblvadeturu"
        Me.lblvadeturu.Size = New System.Drawing.Size(13, 13)
        Me.lblvadeturu.TabIndex = 202
        Me.lblvadeturu.Text = "0"
        Me.lblvadeturu.Visible = False
        '
        'lblchvade
        '
        Me.lblchvade.AutoSize = True
        Me.lblchvade.Location = New System.Drawing.Point(257, 223)
        Me.lblchvade.Name = "lblchvade"
        Me.lblchvade.Size = New System.Drawing.Size(13, 13)
        Me.lblchvade.TabIndex = 201
        Me.lblchvade.Text = "0"
        Me.lblchvade.Visible = False
        '
        'lblchgrpint1
        '
        Me.lblchgrpint1.AutoSize = True
        Me.lblchgrpint1.Location = New System.Drawing.Point(255, 199)
        Me.lblchgrpint1.Name = "lblchgrpint1"
        Me.lblchgrpint1.Size = New System.Drawing.Size(13, 13)
        Me.lblchgrpint1.TabIndex = 200
        Me.lblchgrpint1.Text = "0"
        Me.lblchgrpint1.Visible = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(7, 200)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 17)
        Me.Label17.TabIndex = 199
        Me.Label17.Text = "C/H Kod :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblchkod
        '
        Me.lblchkod.BackColor = System.Drawing.SystemColors.Control
        Me.lblchkod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblchkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblchkod.Location = New System.Drawing.Point(88, 198)
        Me.lblchkod.Name = "lblchkod"
        Me.lblchkod.Size = New System.Drawing.Size(133, 23)
        Me.lblchkod.TabIndex = 198
        Me.lblchkod.Text = "0"
        Me.lblchkod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbsttur
        '
        Me.cmbsttur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsttur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbsttur.FormattingEnabled = True
        Me.cmbsttur.Location = New System.Drawing.Point(8, 14)
        Me.cmbsttur.Name = "cmbsttur"
        Me.cmbsttur.Size = New System.Drawing.Size(96, 22)
        Me.cmbsttur.TabIndex = 16
        '
        'txtstokkod
        '
        Me.txtstokkod.Enabled = False
        Me.txtstokkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtstokkod.Location = New System.Drawing.Point(106, 14)
        Me.txtstokkod.MaxLength = 20
        Me.txtstokkod.Name = "txtstokkod"
        Me.txtstokkod.Size = New System.Drawing.Size(79, 22)
        Me.txtstokkod.TabIndex = 17
        Me.txtstokkod.Text = "0"
        '
        'txtmiktar
        '
        Me.txtmiktar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtmiktar.Location = New System.Drawing.Point(517, 14)
        Me.txtmiktar.MaxLength = 14
        Me.txtmiktar.Name = "txtmiktar"
        Me.txtmiktar.Size = New System.Drawing.Size(99, 22)
        Me.txtmiktar.TabIndex = 19
        Me.txtmiktar.Text = "0"
        Me.txtmiktar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbliskonto
        '
        Me.lbliskonto.BackColor = System.Drawing.Color.White
        Me.lbliskonto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbliskonto.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbliskonto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbliskonto.Location = New System.Drawing.Point(707, 226)
        Me.lbliskonto.Name = "lbliskonto"
        Me.lbliskonto.Size = New System.Drawing.Size(110, 21)
        Me.lbliskonto.TabIndex = 177
        Me.lbliskonto.Text = "0,00"
        Me.lbliskonto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblaratoplam
        '
        Me.lblaratoplam.BackColor = System.Drawing.Color.White
        Me.lblaratoplam.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblaratoplam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblaratoplam.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblaratoplam.Location = New System.Drawing.Point(707, 198)
        Me.lblaratoplam.Name = "lblaratoplam"
        Me.lblaratoplam.Size = New System.Drawing.Size(110, 21)
        Me.lblaratoplam.TabIndex = 176
        Me.lblaratoplam.Text = "0,00"
        Me.lblaratoplam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(617, 228)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 17)
        Me.Label5.TabIndex = 175
        Me.Label5.Text = "İskonto :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(617, 200)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 17)
        Me.Label16.TabIndex = 173
        Me.Label16.Text = "Ara Toplam :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnekle
        '
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.Location = New System.Drawing.Point(818, 13)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(36, 24)
        Me.btnekle.TabIndex = 22
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xstturx, Me.xstkkodx, Me.xstkadx, Me.xmiktarx, Me.xbfiyatx, Me.xtutarx, Me.xgncelal, Me.xgnclsat, Me.xisktutarx, Me.xgrpintx})
        Me.lv1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(8, 40)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(846, 152)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 22
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xstturx
        '
        Me.xstturx.Text = "Tür"
        Me.xstturx.Width = 97
        '
        'xstkkodx
        '
        Me.xstkkodx.Text = "Stok Kodu"
        Me.xstkkodx.Width = 79
        '
        'xstkadx
        '
        Me.xstkadx.Text = "Stok Adı"
        Me.xstkadx.Width = 330
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarx.Width = 100
        '
        'xbfiyatx
        '
        Me.xbfiyatx.Text = "B.Fiyat"
        Me.xbfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbfiyatx.Width = 90
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 110
        '
        'xgncelal
        '
        Me.xgncelal.Text = "Güncel Alış"
        Me.xgncelal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xgncelal.Width = 0
        '
        'xgnclsat
        '
        Me.xgnclsat.Text = "Güncel Satış"
        Me.xgnclsat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xgnclsat.Width = 0
        '
        'xisktutarx
        '
        Me.xisktutarx.Text = "İsk.Tutar"
        Me.xisktutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xisktutarx.Width = 0
        '
        'xgrpintx
        '
        Me.xgrpintx.Text = "Grp INT"
        Me.xgrpintx.Width = 0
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
        'txttutar
        '
        Me.txttutar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttutar.Location = New System.Drawing.Point(707, 14)
        Me.txttutar.MaxLength = 14
        Me.txttutar.Name = "txttutar"
        Me.txttutar.Size = New System.Drawing.Size(110, 22)
        Me.txttutar.TabIndex = 21
        Me.txttutar.Text = "0"
        Me.txttutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtbfiyat
        '
        Me.txtbfiyat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbfiyat.Location = New System.Drawing.Point(617, 14)
        Me.txtbfiyat.MaxLength = 14
        Me.txtbfiyat.Name = "txtbfiyat"
        Me.txtbfiyat.Size = New System.Drawing.Size(89, 22)
        Me.txtbfiyat.TabIndex = 20
        Me.txtbfiyat.Text = "0"
        Me.txtbfiyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbstok
        '
        Me.cmbstok.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbstok.FormattingEnabled = True
        Me.cmbstok.Location = New System.Drawing.Point(186, 14)
        Me.cmbstok.Name = "cmbstok"
        Me.cmbstok.Size = New System.Drawing.Size(330, 22)
        Me.cmbstok.TabIndex = 18
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(6, 519)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(74, 30)
        Me.btnvazgec.TabIndex = 24
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(627, 519)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Padding = New System.Windows.Forms.Padding(5, 0, 6, 0)
        Me.btnyeni.Size = New System.Drawing.Size(75, 30)
        Me.btnyeni.TabIndex = 0
        Me.btnyeni.Text = "&Yeni"
        Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(708, 519)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(79, 30)
        Me.btnkaydet.TabIndex = 23
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(794, 519)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 30)
        Me.btnkapat.TabIndex = 25
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'frm_chborcfisi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 573)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupSet2)
        Me.Controls.Add(Me.GroupSet3)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_chborcfisi"
        Me.Text = "C/H Hareket Fişi"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.GroupSet3.ResumeLayout(False)
        Me.GroupSet3.PerformLayout()
        Me.GroupSet2.ResumeLayout(False)
        Me.GroupSet2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cmkaismenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_yeni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_kaydet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmm_vazgec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbdepo As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbkarsikart As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtbelgeno As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtsaat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents dttarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtmasraf As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
    Friend WithEvents txtiskonto As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbch As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbfistur As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbmasraf As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbplaka As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtvade As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbfiyatsec As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblchbakiye As System.Windows.Forms.Label
    Friend WithEvents GroupSet3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbkarsitur As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupSet2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtstokkod As System.Windows.Forms.TextBox
    Friend WithEvents txtmiktar As System.Windows.Forms.TextBox
    Friend WithEvents lbliskonto As System.Windows.Forms.Label
    Friend WithEvents lblaratoplam As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xstkkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgncelal As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgnclsat As System.Windows.Forms.ColumnHeader
    Friend WithEvents xisktutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgrpintx As System.Windows.Forms.ColumnHeader
    Friend WithEvents txttutar As System.Windows.Forms.TextBox
    Friend WithEvents txtbfiyat As System.Windows.Forms.TextBox
    Friend WithEvents cmbstok As System.Windows.Forms.ComboBox
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents cmbsttur As System.Windows.Forms.ComboBox
    Friend WithEvents xstturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblchkod As System.Windows.Forms.Label
    Friend WithEvents lblchgrpint1 As System.Windows.Forms.Label
    Friend WithEvents lblchvade As System.Windows.Forms.Label
    Friend WithEvents lblvadegunu As System.Windows.Forms.Label
    Friend WithEvents lblvadeturu As System.Windows.Forms.Label
    Friend WithEvents lblsttip As System.Windows.Forms.Label
    Friend WithEvents lblstgrpint As System.Windows.Forms.Label
    Friend WithEvents lblstguncelal As System.Windows.Forms.Label
    Friend WithEvents lblstguncelsat As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsecsatsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblkarsikartkod As System.Windows.Forms.Label
    Friend WithEvents lblfisid As System.Windows.Forms.Label
    Friend WithEvents cmmsill As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnxc1 As System.Windows.Forms.Button
    Friend WithEvents btnxc2 As System.Windows.Forms.Button
End Class
