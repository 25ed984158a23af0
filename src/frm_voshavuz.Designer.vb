<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_voshavuz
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_voshavuz))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.prbar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_vardaktar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_sil = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmsecfisvozhavuz = New System.Windows.Forms.ToolStripMenuItem()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkartnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xplakax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkullanicix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtarihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfisnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xprsnl = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xodemetipzx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstokkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstokadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtrmnalx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdurumx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtahsilatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsubenox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvadex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbtur = New System.Windows.Forms.ComboBox()
        Me.dt2 = New System.Windows.Forms.DateTimePicker()
        Me.dt1 = New System.Windows.Forms.DateTimePicker()
        Me.lblnerden = New System.Windows.Forms.Label()
        Me.GroupTran = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmbfirma = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label1_vt = New System.Windows.Forms.Label()
        Me.Label1_serv = New System.Windows.Forms.Label()
        Me.Label1_kul = New System.Windows.Forms.Label()
        Me.Label1_sif = New System.Windows.Forms.Label()
        Me.lblvrdid = New System.Windows.Forms.Label()
        Me.lblada = New System.Windows.Forms.Label()
        Me.chktum = New System.Windows.Forms.CheckBox()
        Me.btnyenile2 = New System.Windows.Forms.Button()
        Me.btnsecfisvrd = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.xaciklmax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupTran.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.prbar, Me.ToolStripStatusLabel2, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 544)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1008, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'prbar
        '
        Me.prbar.Name = "prbar"
        Me.prbar.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(85, 17)
        Me.tl_mesaj.Text = "0 Fiş Listelendi"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip1.TabIndex = 33
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'cmkaismenu
        '
        Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_vardaktar, Me.ToolStripMenuItem1, Me.cmm_sil, Me.ToolStripMenuItem2, Me.cmmsecfisvozhavuz})
        Me.cmkaismenu.Name = "cmkaismenu"
        Me.cmkaismenu.Size = New System.Drawing.Size(60, 20)
        Me.cmkaismenu.Text = "İşlemler"
        '
        'cmm_vardaktar
        '
        Me.cmm_vardaktar.Name = "cmm_vardaktar"
        Me.cmm_vardaktar.Size = New System.Drawing.Size(256, 22)
        Me.cmm_vardaktar.Text = "Seçili Fişleri Vardiyaya Aktar"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(253, 6)
        '
        'cmm_sil
        '
        Me.cmm_sil.Image = CType(resources.GetObject("cmm_sil.Image"), System.Drawing.Image)
        Me.cmm_sil.Name = "cmm_sil"
        Me.cmm_sil.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.cmm_sil.Size = New System.Drawing.Size(256, 22)
        Me.cmm_sil.Text = "Seçili Fişi Sil"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(253, 6)
        '
        'cmmsecfisvozhavuz
        '
        Me.cmmsecfisvozhavuz.Name = "cmmsecfisvozhavuz"
        Me.cmmsecfisvozhavuz.Size = New System.Drawing.Size(256, 22)
        Me.cmmsecfisvozhavuz.Text = "Seçili Fişleri Başka Bir Şubeye Aktar"
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        '
        'lv1
        '
        Me.lv1.CheckBoxes = True
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xchkodx, Me.xchadx, Me.xkartnox, Me.xplakax, Me.xkullanicix, Me.xtarihx, Me.xfisnox, Me.xprsnl, Me.xodemetipzx, Me.xstokkodx, Me.xstokadx, Me.xmiktarx, Me.xbfiyatx, Me.xtutarx, Me.xtrmnalx, Me.xdurumx, Me.xtahsilatx, Me.xsubenox, Me.xvadex, Me.xaciklmax})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 24)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(995, 478)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 34
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xchkodx
        '
        Me.xchkodx.Text = "C/H Kod"
        Me.xchkodx.Width = 100
        '
        'xchadx
        '
        Me.xchadx.Text = "C/H Ad - Ünvan"
        Me.xchadx.Width = 220
        '
        'xkartnox
        '
        Me.xkartnox.Text = "Kart No"
        Me.xkartnox.Width = 100
        '
        'xplakax
        '
        Me.xplakax.Text = "Plaka"
        Me.xplakax.Width = 100
        '
        'xkullanicix
        '
        Me.xkullanicix.Text = "Kullanıcı"
        Me.xkullanicix.Width = 180
        '
        'xtarihx
        '
        Me.xtarihx.Text = "Tarih"
        Me.xtarihx.Width = 120
        '
        'xfisnox
        '
        Me.xfisnox.Text = "Fiş No"
        Me.xfisnox.Width = 80
        '
        'xprsnl
        '
        Me.xprsnl.Text = "Personel"
        Me.xprsnl.Width = 90
        '
        'xodemetipzx
        '
        Me.xodemetipzx.Text = "Ödeme"
        '
        'xstokkodx
        '
        Me.xstokkodx.Text = "Stk.Kod"
        '
        'xstokadx
        '
        Me.xstokadx.Text = "Stok Adı"
        Me.xstokadx.Width = 120
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xbfiyatx
        '
        Me.xbfiyatx.Text = "B.Fiyat"
        Me.xbfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xtrmnalx
        '
        Me.xtrmnalx.Text = "Terminal"
        '
        'xdurumx
        '
        Me.xdurumx.Text = "Durum"
        '
        'xtahsilatx
        '
        Me.xtahsilatx.Text = "Tahsilat"
        Me.xtahsilatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtahsilatx.Width = 80
        '
        'xsubenox
        '
        Me.xsubenox.Text = "Şube No"
        '
        'xvadex
        '
        Me.xvadex.Text = "Vade"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbtur)
        Me.GroupBox1.Controls.Add(Me.dt2)
        Me.GroupBox1.Controls.Add(Me.dt1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 502)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(396, 38)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        '
        'cmbtur
        '
        Me.cmbtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbtur.FormattingEnabled = True
        Me.cmbtur.Location = New System.Drawing.Point(188, 11)
        Me.cmbtur.Name = "cmbtur"
        Me.cmbtur.Size = New System.Drawing.Size(198, 22)
        Me.cmbtur.TabIndex = 10
        '
        'dt2
        '
        Me.dt2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt2.Location = New System.Drawing.Point(96, 11)
        Me.dt2.Name = "dt2"
        Me.dt2.Size = New System.Drawing.Size(86, 23)
        Me.dt2.TabIndex = 9
        '
        'dt1
        '
        Me.dt1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt1.Location = New System.Drawing.Point(6, 11)
        Me.dt1.Name = "dt1"
        Me.dt1.Size = New System.Drawing.Size(86, 23)
        Me.dt1.TabIndex = 8
        '
        'lblnerden
        '
        Me.lblnerden.AutoSize = True
        Me.lblnerden.Location = New System.Drawing.Point(31, 446)
        Me.lblnerden.Name = "lblnerden"
        Me.lblnerden.Size = New System.Drawing.Size(13, 13)
        Me.lblnerden.TabIndex = 38
        Me.lblnerden.Text = "0"
        Me.lblnerden.Visible = False
        '
        'GroupTran
        '
        Me.GroupTran.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupTran.Controls.Add(Me.Button2)
        Me.GroupTran.Controls.Add(Me.Button1)
        Me.GroupTran.Controls.Add(Me.cmbfirma)
        Me.GroupTran.Controls.Add(Me.Label1)
        Me.GroupTran.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupTran.Location = New System.Drawing.Point(110, 72)
        Me.GroupTran.Name = "GroupTran"
        Me.GroupTran.Size = New System.Drawing.Size(349, 101)
        Me.GroupTran.TabIndex = 39
        Me.GroupTran.TabStop = False
        Me.GroupTran.Text = "Şubeye Transfer"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button2.Location = New System.Drawing.Point(64, 59)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(95, 28)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Vazgeç"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.Location = New System.Drawing.Point(227, 59)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(95, 28)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Transfere Başla"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmbfirma
        '
        Me.cmbfirma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbfirma.FormattingEnabled = True
        Me.cmbfirma.Location = New System.Drawing.Point(64, 28)
        Me.cmbfirma.Name = "cmbfirma"
        Me.cmbfirma.Size = New System.Drawing.Size(259, 22)
        Me.cmbfirma.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Firma :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1_vt
        '
        Me.Label1_vt.AutoSize = True
        Me.Label1_vt.Location = New System.Drawing.Point(50, 446)
        Me.Label1_vt.Name = "Label1_vt"
        Me.Label1_vt.Size = New System.Drawing.Size(13, 13)
        Me.Label1_vt.TabIndex = 40
        Me.Label1_vt.Text = "0"
        Me.Label1_vt.Visible = False
        '
        'Label1_serv
        '
        Me.Label1_serv.AutoSize = True
        Me.Label1_serv.Location = New System.Drawing.Point(69, 446)
        Me.Label1_serv.Name = "Label1_serv"
        Me.Label1_serv.Size = New System.Drawing.Size(13, 13)
        Me.Label1_serv.TabIndex = 41
        Me.Label1_serv.Text = "0"
        Me.Label1_serv.Visible = False
        '
        'Label1_kul
        '
        Me.Label1_kul.AutoSize = True
        Me.Label1_kul.Location = New System.Drawing.Point(88, 446)
        Me.Label1_kul.Name = "Label1_kul"
        Me.Label1_kul.Size = New System.Drawing.Size(13, 13)
        Me.Label1_kul.TabIndex = 42
        Me.Label1_kul.Text = "0"
        Me.Label1_kul.Visible = False
        '
        'Label1_sif
        '
        Me.Label1_sif.AutoSize = True
        Me.Label1_sif.Location = New System.Drawing.Point(107, 446)
        Me.Label1_sif.Name = "Label1_sif"
        Me.Label1_sif.Size = New System.Drawing.Size(13, 13)
        Me.Label1_sif.TabIndex = 43
        Me.Label1_sif.Text = "0"
        Me.Label1_sif.Visible = False
        '
        'lblvrdid
        '
        Me.lblvrdid.AutoSize = True
        Me.lblvrdid.Location = New System.Drawing.Point(126, 446)
        Me.lblvrdid.Name = "lblvrdid"
        Me.lblvrdid.Size = New System.Drawing.Size(13, 13)
        Me.lblvrdid.TabIndex = 44
        Me.lblvrdid.Text = "0"
        Me.lblvrdid.Visible = False
        '
        'lblada
        '
        Me.lblada.AutoSize = True
        Me.lblada.Location = New System.Drawing.Point(145, 446)
        Me.lblada.Name = "lblada"
        Me.lblada.Size = New System.Drawing.Size(13, 13)
        Me.lblada.TabIndex = 45
        Me.lblada.Text = "0"
        Me.lblada.Visible = False
        '
        'chktum
        '
        Me.chktum.AutoSize = True
        Me.chktum.Location = New System.Drawing.Point(534, 518)
        Me.chktum.Name = "chktum"
        Me.chktum.Size = New System.Drawing.Size(86, 17)
        Me.chktum.TabIndex = 46
        Me.chktum.Text = "Tüm Şubeler"
        Me.chktum.UseVisualStyleBackColor = True
        '
        'btnyenile2
        '
        Me.btnyenile2.Image = CType(resources.GetObject("btnyenile2.Image"), System.Drawing.Image)
        Me.btnyenile2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyenile2.Location = New System.Drawing.Point(409, 508)
        Me.btnyenile2.Name = "btnyenile2"
        Me.btnyenile2.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnyenile2.Size = New System.Drawing.Size(109, 30)
        Me.btnyenile2.TabIndex = 37
        Me.btnyenile2.Text = "Listeyi Yenile"
        Me.btnyenile2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyenile2.UseVisualStyleBackColor = True
        '
        'btnsecfisvrd
        '
        Me.btnsecfisvrd.Image = CType(resources.GetObject("btnsecfisvrd.Image"), System.Drawing.Image)
        Me.btnsecfisvrd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsecfisvrd.Location = New System.Drawing.Point(735, 508)
        Me.btnsecfisvrd.Name = "btnsecfisvrd"
        Me.btnsecfisvrd.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnsecfisvrd.Size = New System.Drawing.Size(184, 30)
        Me.btnsecfisvrd.TabIndex = 35
        Me.btnsecfisvrd.Text = "Seçili Fişleri Vardiyaya Aktar"
        Me.btnsecfisvrd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnsecfisvrd.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(925, 508)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 30)
        Me.btnkapat.TabIndex = 32
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'xaciklmax
        '
        Me.xaciklmax.Text = "Açıklama"
        '
        'frm_voshavuz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 566)
        Me.Controls.Add(Me.chktum)
        Me.Controls.Add(Me.lblada)
        Me.Controls.Add(Me.lblvrdid)
        Me.Controls.Add(Me.Label1_sif)
        Me.Controls.Add(Me.Label1_kul)
        Me.Controls.Add(Me.Label1_serv)
        Me.Controls.Add(Me.Label1_vt)
        Me.Controls.Add(Me.GroupTran)
        Me.Controls.Add(Me.lblnerden)
        Me.Controls.Add(Me.btnyenile2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnsecfisvrd)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_voshavuz"
        Me.Text = "VOS (Veresiye) Fişleri Havuzu"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupTran.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cmkaismenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmm_sil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents prbar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents cmm_vardaktar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmsecfisvozhavuz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnsecfisvrd As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dt2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbtur As System.Windows.Forms.ComboBox
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkartnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xplakax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkullanicix As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtarihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfisnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprsnl As System.Windows.Forms.ColumnHeader
    Friend WithEvents xodemetipzx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstokkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstokadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtrmnalx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdurumx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtahsilatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsubenox As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnyenile2 As System.Windows.Forms.Button
    Friend WithEvents lblnerden As System.Windows.Forms.Label
    Friend WithEvents GroupTran As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmbfirma As System.Windows.Forms.ComboBox
    Friend WithEvents Label1_vt As System.Windows.Forms.Label
    Friend WithEvents Label1_serv As System.Windows.Forms.Label
    Friend WithEvents Label1_kul As System.Windows.Forms.Label
    Friend WithEvents Label1_sif As System.Windows.Forms.Label
    Friend WithEvents lblvrdid As System.Windows.Forms.Label
    Friend WithEvents lblada As System.Windows.Forms.Label
    Friend WithEvents xvadex As System.Windows.Forms.ColumnHeader
    Friend WithEvents chktum As System.Windows.Forms.CheckBox
    Friend WithEvents xaciklmax As System.Windows.Forms.ColumnHeader
End Class
