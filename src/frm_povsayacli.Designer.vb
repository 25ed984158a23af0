<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_povsayacli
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_povsayacli))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tbar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Labelotip = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblvrddurum = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupIS = New System.Windows.Forms.GroupBox()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.lbltutar = New System.Windows.Forms.Label()
        Me.lblendeks1 = New System.Windows.Forms.Label()
        Me.lblstkkod = New System.Windows.Forms.Label()
        Me.lblsycad = New System.Windows.Forms.Label()
        Me.lblsyckod = New System.Windows.Forms.Label()
        Me.txtsatmiktar = New System.Windows.Forms.TextBox()
        Me.txtaktarma = New System.Windows.Forms.TextBox()
        Me.txtendeks2 = New System.Windows.Forms.TextBox()
        Me.txtbfiyat = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_kaykapat = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmpersatdaggir = New System.Windows.Forms.ToolStripMenuItem()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xsyckodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsycadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xpompax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtbncax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xiskyuzdex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyat1x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xendeks1x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xendeks2x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xiisaatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xiskontox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xisklitutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblvrdid = New System.Windows.Forms.Label()
        Me.lblada = New System.Windows.Forms.Label()
        Me.lblvrdtarih = New System.Windows.Forms.Label()
        Me.lblseindex = New System.Windows.Forms.Label()
        Me.lblsyctur = New System.Windows.Forms.Label()
        Me.lblsyciskyuzde = New System.Windows.Forms.Label()
        Me.lblsatisktutar = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbltoplamsat = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbltoplamisk = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbltoplamiskontolu = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lbltopmiktar = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lbltopototutar = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Labelobasarili = New System.Windows.Forms.Label()
        Me.Labelcrplitre = New System.Windows.Forms.Label()
        Me.Labelcrptutar = New System.Windows.Forms.Label()
        Me.Labelcrpbfiyat = New System.Windows.Forms.Label()
        Me.Labelakfiyat = New System.Windows.Forms.Label()
        Me.Labelotoyol = New System.Windows.Forms.Label()
        Me.btnotomas = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.OpenF = New System.Windows.Forms.OpenFileDialog()
        Me.GroupOto = New System.Windows.Forms.GroupBox()
        Me.chktts = New System.Windows.Forms.CheckBox()
        Me.chk_ak = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Labelosatlitre = New System.Windows.Forms.Label()
        Me.lvilk = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ytarih = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ychad = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ychkod = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yplaka = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yyyakit = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yylitre = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yyfiyat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yytutar = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ytabanca = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ycpu = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yfisno = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yvrdnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btndosec = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblakdosya = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblttskod = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlm2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lvprs = New System.Windows.Forms.ListView()
        Me.xxkodxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xpersonelx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsatisx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxstkkodxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.x_p6chkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusStrip1.SuspendLayout()
        Me.GroupIS.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupOto.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbar1, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel2, Me.Labelotip, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel4, Me.lblvrddurum, Me.ToolStripStatusLabel6, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 634)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1010, 22)
        Me.StatusStrip1.TabIndex = 16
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
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(77, 17)
        Me.ToolStripStatusLabel2.Text = "Otomasyon :"
        '
        'Labelotip
        '
        Me.Labelotip.Name = "Labelotip"
        Me.Labelotip.Size = New System.Drawing.Size(13, 17)
        Me.Labelotip.Text = "?"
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
        'GroupIS
        '
        Me.GroupIS.Controls.Add(Me.btnekle)
        Me.GroupIS.Controls.Add(Me.lbltutar)
        Me.GroupIS.Controls.Add(Me.lblendeks1)
        Me.GroupIS.Controls.Add(Me.lblstkkod)
        Me.GroupIS.Controls.Add(Me.lblsycad)
        Me.GroupIS.Controls.Add(Me.lblsyckod)
        Me.GroupIS.Controls.Add(Me.txtsatmiktar)
        Me.GroupIS.Controls.Add(Me.txtaktarma)
        Me.GroupIS.Controls.Add(Me.txtendeks2)
        Me.GroupIS.Controls.Add(Me.txtbfiyat)
        Me.GroupIS.Location = New System.Drawing.Point(7, 24)
        Me.GroupIS.Name = "GroupIS"
        Me.GroupIS.Size = New System.Drawing.Size(996, 33)
        Me.GroupIS.TabIndex = 17
        Me.GroupIS.TabStop = False
        '
        'btnekle
        '
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.Location = New System.Drawing.Point(963, 8)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(29, 23)
        Me.btnekle.TabIndex = 10
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'lbltutar
        '
        Me.lbltutar.BackColor = System.Drawing.Color.White
        Me.lbltutar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbltutar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltutar.Location = New System.Drawing.Point(851, 9)
        Me.lbltutar.Name = "lbltutar"
        Me.lbltutar.Size = New System.Drawing.Size(110, 22)
        Me.lbltutar.TabIndex = 9
        Me.lbltutar.Text = "00"
        Me.lbltutar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblendeks1
        '
        Me.lblendeks1.BackColor = System.Drawing.Color.White
        Me.lblendeks1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblendeks1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblendeks1.Location = New System.Drawing.Point(454, 9)
        Me.lblendeks1.Name = "lblendeks1"
        Me.lblendeks1.Size = New System.Drawing.Size(107, 22)
        Me.lblendeks1.TabIndex = 5
        Me.lblendeks1.Text = "00"
        Me.lblendeks1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblstkkod
        '
        Me.lblstkkod.BackColor = System.Drawing.Color.White
        Me.lblstkkod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblstkkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblstkkod.Location = New System.Drawing.Point(294, 9)
        Me.lblstkkod.Name = "lblstkkod"
        Me.lblstkkod.Size = New System.Drawing.Size(69, 22)
        Me.lblstkkod.TabIndex = 3
        Me.lblstkkod.Text = "00"
        Me.lblstkkod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblsycad
        '
        Me.lblsycad.BackColor = System.Drawing.Color.White
        Me.lblsycad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblsycad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblsycad.Location = New System.Drawing.Point(83, 9)
        Me.lblsycad.Name = "lblsycad"
        Me.lblsycad.Size = New System.Drawing.Size(210, 22)
        Me.lblsycad.TabIndex = 2
        Me.lblsycad.Text = "00"
        Me.lblsycad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblsyckod
        '
        Me.lblsyckod.BackColor = System.Drawing.Color.White
        Me.lblsyckod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblsyckod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblsyckod.Location = New System.Drawing.Point(2, 9)
        Me.lblsyckod.Name = "lblsyckod"
        Me.lblsyckod.Size = New System.Drawing.Size(79, 22)
        Me.lblsyckod.TabIndex = 1
        Me.lblsyckod.Text = "00"
        Me.lblsyckod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtsatmiktar
        '
        Me.txtsatmiktar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsatmiktar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtsatmiktar.Location = New System.Drawing.Point(741, 9)
        Me.txtsatmiktar.MaxLength = 28
        Me.txtsatmiktar.Name = "txtsatmiktar"
        Me.txtsatmiktar.Size = New System.Drawing.Size(109, 22)
        Me.txtsatmiktar.TabIndex = 8
        Me.txtsatmiktar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtaktarma
        '
        Me.txtaktarma.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtaktarma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtaktarma.Location = New System.Drawing.Point(673, 9)
        Me.txtaktarma.MaxLength = 28
        Me.txtaktarma.Name = "txtaktarma"
        Me.txtaktarma.Size = New System.Drawing.Size(67, 22)
        Me.txtaktarma.TabIndex = 7
        Me.txtaktarma.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtendeks2
        '
        Me.txtendeks2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtendeks2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtendeks2.Location = New System.Drawing.Point(562, 9)
        Me.txtendeks2.MaxLength = 28
        Me.txtendeks2.Name = "txtendeks2"
        Me.txtendeks2.Size = New System.Drawing.Size(110, 22)
        Me.txtendeks2.TabIndex = 6
        Me.txtendeks2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtbfiyat
        '
        Me.txtbfiyat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbfiyat.ForeColor = System.Drawing.Color.Maroon
        Me.txtbfiyat.Location = New System.Drawing.Point(364, 9)
        Me.txtbfiyat.MaxLength = 14
        Me.txtbfiyat.Name = "txtbfiyat"
        Me.txtbfiyat.Size = New System.Drawing.Size(89, 22)
        Me.txtbfiyat.TabIndex = 4
        Me.txtbfiyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1010, 24)
        Me.MenuStrip1.TabIndex = 18
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'cmkaismenu
        '
        Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_kaykapat, Me.ToolStripMenuItem1, Me.cmmpersatdaggir})
        Me.cmkaismenu.Name = "cmkaismenu"
        Me.cmkaismenu.Size = New System.Drawing.Size(60, 20)
        Me.cmkaismenu.Text = "İşlemler"
        '
        'cmm_kaykapat
        '
        Me.cmm_kaykapat.Name = "cmm_kaykapat"
        Me.cmm_kaykapat.Size = New System.Drawing.Size(222, 22)
        Me.cmm_kaykapat.Text = "Kaydet ve Kapat"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(219, 6)
        '
        'cmmpersatdaggir
        '
        Me.cmmpersatdaggir.Image = CType(resources.GetObject("cmmpersatdaggir.Image"), System.Drawing.Image)
        Me.cmmpersatdaggir.Name = "cmmpersatdaggir"
        Me.cmmpersatdaggir.Size = New System.Drawing.Size(222, 22)
        Me.cmmpersatdaggir.Text = "Personel Satış Dağılımı Girişi"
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
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xsyckodx, Me.xsycadx, Me.xpompax, Me.xtbncax, Me.xturx, Me.xiskyuzdex, Me.xstkkodx, Me.xstkadx, Me.xbfiyat1x, Me.xendeks1x, Me.xendeks2x, Me.xaktarx, Me.xmiktarx, Me.xtutarx, Me.xiisaatx, Me.xiskontox, Me.xisklitutarx})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 59)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(996, 524)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 20
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xsyckodx
        '
        Me.xsyckodx.Text = "Sy.Kod"
        Me.xsyckodx.Width = 80
        '
        'xsycadx
        '
        Me.xsycadx.Text = "Sayaç Adı"
        Me.xsycadx.Width = 210
        '
        'xpompax
        '
        Me.xpompax.Text = "Pompa"
        Me.xpompax.Width = 0
        '
        'xtbncax
        '
        Me.xtbncax.Text = "Tabanca"
        Me.xtbncax.Width = 0
        '
        'xturx
        '
        Me.xturx.Text = "Tür"
        Me.xturx.Width = 0
        '
        'xiskyuzdex
        '
        Me.xiskyuzdex.Text = "İsk.%"
        Me.xiskyuzdex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xiskyuzdex.Width = 0
        '
        'xstkkodx
        '
        Me.xstkkodx.Text = "Stk.Kod"
        Me.xstkkodx.Width = 70
        '
        'xstkadx
        '
        Me.xstkadx.Text = "Stok Adı"
        Me.xstkadx.Width = 0
        '
        'xbfiyat1x
        '
        Me.xbfiyat1x.Text = "B.Fiyat"
        Me.xbfiyat1x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbfiyat1x.Width = 90
        '
        'xendeks1x
        '
        Me.xendeks1x.Text = "Endeks-1"
        Me.xendeks1x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xendeks1x.Width = 110
        '
        'xendeks2x
        '
        Me.xendeks2x.Text = "Endeks-2"
        Me.xendeks2x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xendeks2x.Width = 110
        '
        'xaktarx
        '
        Me.xaktarx.Text = "Aktarma"
        Me.xaktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xaktarx.Width = 70
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Sat.Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarx.Width = 110
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 110
        '
        'xiisaatx
        '
        Me.xiisaatx.Text = "İ.Saat"
        Me.xiisaatx.Width = 0
        '
        'xiskontox
        '
        Me.xiskontox.Text = "İskonto"
        Me.xiskontox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xiskontox.Width = 0
        '
        'xisklitutarx
        '
        Me.xisklitutarx.Text = "İskli.Tutar"
        Me.xisklitutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xisklitutarx.Width = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 630)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1010, 4)
        Me.Panel4.TabIndex = 25
        '
        'lblvrdid
        '
        Me.lblvrdid.AutoSize = True
        Me.lblvrdid.Location = New System.Drawing.Point(130, 32)
        Me.lblvrdid.Name = "lblvrdid"
        Me.lblvrdid.Size = New System.Drawing.Size(13, 13)
        Me.lblvrdid.TabIndex = 26
        Me.lblvrdid.Text = "0"
        Me.lblvrdid.Visible = False
        '
        'lblada
        '
        Me.lblada.AutoSize = True
        Me.lblada.Location = New System.Drawing.Point(111, 32)
        Me.lblada.Name = "lblada"
        Me.lblada.Size = New System.Drawing.Size(13, 13)
        Me.lblada.TabIndex = 27
        Me.lblada.Text = "0"
        Me.lblada.Visible = False
        '
        'lblvrdtarih
        '
        Me.lblvrdtarih.AutoSize = True
        Me.lblvrdtarih.Location = New System.Drawing.Point(147, 35)
        Me.lblvrdtarih.Name = "lblvrdtarih"
        Me.lblvrdtarih.Size = New System.Drawing.Size(13, 13)
        Me.lblvrdtarih.TabIndex = 28
        Me.lblvrdtarih.Text = "0"
        Me.lblvrdtarih.Visible = False
        '
        'lblseindex
        '
        Me.lblseindex.AutoSize = True
        Me.lblseindex.Location = New System.Drawing.Point(34, 35)
        Me.lblseindex.Name = "lblseindex"
        Me.lblseindex.Size = New System.Drawing.Size(13, 13)
        Me.lblseindex.TabIndex = 29
        Me.lblseindex.Text = "0"
        '
        'lblsyctur
        '
        Me.lblsyctur.AutoSize = True
        Me.lblsyctur.Location = New System.Drawing.Point(63, 35)
        Me.lblsyctur.Name = "lblsyctur"
        Me.lblsyctur.Size = New System.Drawing.Size(13, 13)
        Me.lblsyctur.TabIndex = 30
        Me.lblsyctur.Text = "0"
        Me.lblsyctur.Visible = False
        '
        'lblsyciskyuzde
        '
        Me.lblsyciskyuzde.AutoSize = True
        Me.lblsyciskyuzde.Location = New System.Drawing.Point(88, 32)
        Me.lblsyciskyuzde.Name = "lblsyciskyuzde"
        Me.lblsyciskyuzde.Size = New System.Drawing.Size(13, 13)
        Me.lblsyciskyuzde.TabIndex = 31
        Me.lblsyciskyuzde.Text = "0"
        Me.lblsyciskyuzde.Visible = False
        '
        'lblsatisktutar
        '
        Me.lblsatisktutar.AutoSize = True
        Me.lblsatisktutar.Location = New System.Drawing.Point(15, 35)
        Me.lblsatisktutar.Name = "lblsatisktutar"
        Me.lblsatisktutar.Size = New System.Drawing.Size(13, 13)
        Me.lblsatisktutar.TabIndex = 32
        Me.lblsatisktutar.Text = "0"
        Me.lblsatisktutar.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbltoplamsat)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 589)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Satış Toplamı"
        '
        'lbltoplamsat
        '
        Me.lbltoplamsat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltoplamsat.Location = New System.Drawing.Point(7, 15)
        Me.lbltoplamsat.Name = "lbltoplamsat"
        Me.lbltoplamsat.Size = New System.Drawing.Size(119, 15)
        Me.lbltoplamsat.TabIndex = 0
        Me.lbltoplamsat.Text = "0,00"
        Me.lbltoplamsat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbltoplamisk)
        Me.GroupBox2.Location = New System.Drawing.Point(146, 589)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox2.TabIndex = 34
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "İskonto"
        '
        'lbltoplamisk
        '
        Me.lbltoplamisk.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltoplamisk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbltoplamisk.Location = New System.Drawing.Point(7, 15)
        Me.lbltoplamisk.Name = "lbltoplamisk"
        Me.lbltoplamisk.Size = New System.Drawing.Size(119, 15)
        Me.lbltoplamisk.TabIndex = 0
        Me.lbltoplamisk.Text = "0,00"
        Me.lbltoplamisk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbltoplamiskontolu)
        Me.GroupBox3.Location = New System.Drawing.Point(285, 589)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox3.TabIndex = 35
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "İskontolu Toplam"
        '
        'lbltoplamiskontolu
        '
        Me.lbltoplamiskontolu.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltoplamiskontolu.Location = New System.Drawing.Point(7, 15)
        Me.lbltoplamiskontolu.Name = "lbltoplamiskontolu"
        Me.lbltoplamiskontolu.Size = New System.Drawing.Size(119, 15)
        Me.lbltoplamiskontolu.TabIndex = 0
        Me.lbltoplamiskontolu.Text = "0,00"
        Me.lbltoplamiskontolu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbltopmiktar)
        Me.GroupBox4.Location = New System.Drawing.Point(424, 589)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(111, 35)
        Me.GroupBox4.TabIndex = 36
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Satılan Miktar"
        '
        'lbltopmiktar
        '
        Me.lbltopmiktar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltopmiktar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbltopmiktar.Location = New System.Drawing.Point(7, 15)
        Me.lbltopmiktar.Name = "lbltopmiktar"
        Me.lbltopmiktar.Size = New System.Drawing.Size(102, 15)
        Me.lbltopmiktar.TabIndex = 0
        Me.lbltopmiktar.Text = "0,00"
        Me.lbltopmiktar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lbltopototutar)
        Me.GroupBox5.Location = New System.Drawing.Point(542, 589)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(132, 35)
        Me.GroupBox5.TabIndex = 37
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Otomasyon Tutarı"
        '
        'lbltopototutar
        '
        Me.lbltopototutar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltopototutar.Location = New System.Drawing.Point(7, 15)
        Me.lbltopototutar.Name = "lbltopototutar"
        Me.lbltopototutar.Size = New System.Drawing.Size(119, 15)
        Me.lbltopototutar.TabIndex = 0
        Me.lbltopototutar.Text = "0,00"
        Me.lbltopototutar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Labelobasarili)
        Me.GroupBox6.Controls.Add(Me.Labelcrplitre)
        Me.GroupBox6.Controls.Add(Me.Labelcrptutar)
        Me.GroupBox6.Controls.Add(Me.Labelcrpbfiyat)
        Me.GroupBox6.Controls.Add(Me.Labelakfiyat)
        Me.GroupBox6.Controls.Add(Me.Labelotoyol)
        Me.GroupBox6.Controls.Add(Me.lblsyctur)
        Me.GroupBox6.Controls.Add(Me.lblvrdid)
        Me.GroupBox6.Controls.Add(Me.lblada)
        Me.GroupBox6.Controls.Add(Me.lblvrdtarih)
        Me.GroupBox6.Controls.Add(Me.lblseindex)
        Me.GroupBox6.Controls.Add(Me.lblsyciskyuzde)
        Me.GroupBox6.Controls.Add(Me.lblsatisktutar)
        Me.GroupBox6.Location = New System.Drawing.Point(17, 495)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(401, 71)
        Me.GroupBox6.TabIndex = 38
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "GroupBox6"
        Me.GroupBox6.Visible = False
        '
        'Labelobasarili
        '
        Me.Labelobasarili.AutoSize = True
        Me.Labelobasarili.Location = New System.Drawing.Point(357, 35)
        Me.Labelobasarili.Name = "Labelobasarili"
        Me.Labelobasarili.Size = New System.Drawing.Size(13, 13)
        Me.Labelobasarili.TabIndex = 38
        Me.Labelobasarili.Text = "0"
        '
        'Labelcrplitre
        '
        Me.Labelcrplitre.AutoSize = True
        Me.Labelcrplitre.Location = New System.Drawing.Point(171, 34)
        Me.Labelcrplitre.Name = "Labelcrplitre"
        Me.Labelcrplitre.Size = New System.Drawing.Size(13, 13)
        Me.Labelcrplitre.TabIndex = 37
        Me.Labelcrplitre.Text = "0"
        Me.Labelcrplitre.Visible = False
        '
        'Labelcrptutar
        '
        Me.Labelcrptutar.AutoSize = True
        Me.Labelcrptutar.Location = New System.Drawing.Point(331, 36)
        Me.Labelcrptutar.Name = "Labelcrptutar"
        Me.Labelcrptutar.Size = New System.Drawing.Size(13, 13)
        Me.Labelcrptutar.TabIndex = 36
        Me.Labelcrptutar.Text = "0"
        '
        'Labelcrpbfiyat
        '
        Me.Labelcrpbfiyat.AutoSize = True
        Me.Labelcrpbfiyat.Location = New System.Drawing.Point(305, 36)
        Me.Labelcrpbfiyat.Name = "Labelcrpbfiyat"
        Me.Labelcrpbfiyat.Size = New System.Drawing.Size(13, 13)
        Me.Labelcrpbfiyat.TabIndex = 35
        Me.Labelcrpbfiyat.Text = "0"
        Me.Labelcrpbfiyat.Visible = False
        '
        'Labelakfiyat
        '
        Me.Labelakfiyat.AutoSize = True
        Me.Labelakfiyat.Location = New System.Drawing.Point(243, 36)
        Me.Labelakfiyat.Name = "Labelakfiyat"
        Me.Labelakfiyat.Size = New System.Drawing.Size(32, 13)
        Me.Labelakfiyat.TabIndex = 34
        Me.Labelakfiyat.Text = "False"
        '
        'Labelotoyol
        '
        Me.Labelotoyol.AutoSize = True
        Me.Labelotoyol.Location = New System.Drawing.Point(195, 34)
        Me.Labelotoyol.Name = "Labelotoyol"
        Me.Labelotoyol.Size = New System.Drawing.Size(22, 13)
        Me.Labelotoyol.TabIndex = 33
        Me.Labelotoyol.Text = "C:\"
        Me.Labelotoyol.Visible = False
        '
        'btnotomas
        '
        Me.btnotomas.Image = CType(resources.GetObject("btnotomas.Image"), System.Drawing.Image)
        Me.btnotomas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnotomas.Location = New System.Drawing.Point(822, 589)
        Me.btnotomas.Name = "btnotomas"
        Me.btnotomas.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnotomas.Size = New System.Drawing.Size(101, 31)
        Me.btnotomas.TabIndex = 39
        Me.btnotomas.Text = "&Otomasyon"
        Me.btnotomas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnotomas.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(929, 589)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 31)
        Me.btnkapat.TabIndex = 0
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'OpenF
        '
        Me.OpenF.FileName = "OpenFileDialog1"
        '
        'GroupOto
        '
        Me.GroupOto.Controls.Add(Me.chktts)
        Me.GroupOto.Controls.Add(Me.chk_ak)
        Me.GroupOto.Controls.Add(Me.GroupBox7)
        Me.GroupOto.Controls.Add(Me.lvilk)
        Me.GroupOto.Controls.Add(Me.Button2)
        Me.GroupOto.Controls.Add(Me.btndosec)
        Me.GroupOto.Controls.Add(Me.Button1)
        Me.GroupOto.Controls.Add(Me.StatusStrip2)
        Me.GroupOto.Location = New System.Drawing.Point(7, 138)
        Me.GroupOto.Name = "GroupOto"
        Me.GroupOto.Size = New System.Drawing.Size(720, 289)
        Me.GroupOto.TabIndex = 40
        Me.GroupOto.TabStop = False
        Me.GroupOto.Text = "Otomasyon Veri Aktarımı"
        '
        'chktts
        '
        Me.chktts.AutoSize = True
        Me.chktts.Checked = True
        Me.chktts.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chktts.Location = New System.Drawing.Point(266, 235)
        Me.chktts.Name = "chktts"
        Me.chktts.Size = New System.Drawing.Size(88, 17)
        Me.chktts.TabIndex = 205
        Me.chktts.Text = "TTSleri Aktar"
        Me.chktts.UseVisualStyleBackColor = True
        '
        'chk_ak
        '
        Me.chk_ak.AutoSize = True
        Me.chk_ak.Location = New System.Drawing.Point(144, 234)
        Me.chk_ak.Name = "chk_ak"
        Me.chk_ak.Size = New System.Drawing.Size(117, 17)
        Me.chk_ak.TabIndex = 204
        Me.chk_ak.Text = "Otomasyon Fiyatları"
        Me.chk_ak.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Labelosatlitre)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 218)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(131, 35)
        Me.GroupBox7.TabIndex = 203
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Otomasyon Satışı (Litre)"
        '
        'Labelosatlitre
        '
        Me.Labelosatlitre.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelosatlitre.Location = New System.Drawing.Point(7, 15)
        Me.Labelosatlitre.Name = "Labelosatlitre"
        Me.Labelosatlitre.Size = New System.Drawing.Size(111, 15)
        Me.Labelosatlitre.TabIndex = 0
        Me.Labelosatlitre.Text = "0,00"
        Me.Labelosatlitre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lvilk
        '
        Me.lvilk.BackColor = System.Drawing.Color.White
        Me.lvilk.CheckBoxes = True
        Me.lvilk.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ytarih, Me.ychad, Me.ychkod, Me.yplaka, Me.yyyakit, Me.yylitre, Me.yyfiyat, Me.yytutar, Me.ytabanca, Me.ycpu, Me.yfisno, Me.yvrdnox, Me.xxstkkodxx, Me.x_p6chkodx})
        Me.lvilk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvilk.FullRowSelect = True
        Me.lvilk.GridLines = True
        Me.lvilk.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvilk.HideSelection = False
        Me.lvilk.Location = New System.Drawing.Point(7, 17)
        Me.lvilk.Name = "lvilk"
        Me.lvilk.Size = New System.Drawing.Size(707, 198)
        Me.lvilk.TabIndex = 202
        Me.lvilk.UseCompatibleStateImageBehavior = False
        Me.lvilk.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "..."
        Me.ColumnHeader1.Width = 22
        '
        'ytarih
        '
        Me.ytarih.Text = "Tarih"
        Me.ytarih.Width = 74
        '
        'ychad
        '
        Me.ychad.Text = "Cari Ad"
        Me.ychad.Width = 126
        '
        'ychkod
        '
        Me.ychkod.Text = "CH Kod"
        '
        'yplaka
        '
        Me.yplaka.Text = "Plaka"
        Me.yplaka.Width = 64
        '
        'yyyakit
        '
        Me.yyyakit.Text = "Yakıt"
        Me.yyyakit.Width = 70
        '
        'yylitre
        '
        Me.yylitre.Text = "Litre"
        Me.yylitre.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.yylitre.Width = 62
        '
        'yyfiyat
        '
        Me.yyfiyat.Text = "B.Fiyat"
        Me.yyfiyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.yyfiyat.Width = 62
        '
        'yytutar
        '
        Me.yytutar.Text = "Tutar"
        Me.yytutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.yytutar.Width = 72
        '
        'ytabanca
        '
        Me.ytabanca.Text = "TBC"
        Me.ytabanca.Width = 42
        '
        'ycpu
        '
        Me.ycpu.Text = "CPU"
        Me.ycpu.Width = 42
        '
        'yfisno
        '
        Me.yfisno.Text = "Fiş No"
        Me.yfisno.Width = 0
        '
        'yvrdnox
        '
        Me.yvrdnox.Text = "Vrd.No"
        Me.yvrdnox.Width = 1
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(389, 221)
        Me.Button2.Name = "Button2"
        Me.Button2.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Button2.Size = New System.Drawing.Size(112, 31)
        Me.Button2.TabIndex = 201
        Me.Button2.Text = "Vazgeç - Gizle"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btndosec
        '
        Me.btndosec.Image = CType(resources.GetObject("btndosec.Image"), System.Drawing.Image)
        Me.btndosec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btndosec.Location = New System.Drawing.Point(507, 222)
        Me.btndosec.Name = "btndosec"
        Me.btndosec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btndosec.Size = New System.Drawing.Size(101, 31)
        Me.btndosec.TabIndex = 200
        Me.btndosec.Text = "Dosya Seç"
        Me.btndosec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btndosec.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(614, 222)
        Me.Button1.Name = "Button1"
        Me.Button1.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Button1.Size = New System.Drawing.Size(101, 31)
        Me.Button1.TabIndex = 199
        Me.Button1.Text = "Şimdi Aktar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel5, Me.lblakdosya, Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel8, Me.lblttskod, Me.ToolStripStatusLabel10, Me.tlm2})
        Me.StatusStrip2.Location = New System.Drawing.Point(3, 264)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(714, 22)
        Me.StatusStrip2.TabIndex = 198
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(158, 17)
        Me.ToolStripStatusLabel5.Text = "Seçilen Otomasyon Dosyası :"
        '
        'lblakdosya
        '
        Me.lblakdosya.Name = "lblakdosya"
        Me.lblakdosya.Size = New System.Drawing.Size(23, 17)
        Me.lblakdosya.Text = "C:\"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel7.Text = "|"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel8.Text = "TTS CH :"
        '
        'lblttskod
        '
        Me.lblttskod.Name = "lblttskod"
        Me.lblttskod.Size = New System.Drawing.Size(12, 17)
        Me.lblttskod.Text = "?"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel10.Text = "|"
        '
        'tlm2
        '
        Me.tlm2.Name = "tlm2"
        Me.tlm2.Size = New System.Drawing.Size(99, 17)
        Me.tlm2.Text = "İşlem Bekleniyor.."
        '
        'lvprs
        '
        Me.lvprs.BackColor = System.Drawing.Color.White
        Me.lvprs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxkodxx, Me.xpersonelx, Me.xsatisx})
        Me.lvprs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvprs.FullRowSelect = True
        Me.lvprs.GridLines = True
        Me.lvprs.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvprs.HideSelection = False
        Me.lvprs.Location = New System.Drawing.Point(733, 193)
        Me.lvprs.Name = "lvprs"
        Me.lvprs.Size = New System.Drawing.Size(265, 198)
        Me.lvprs.TabIndex = 203
        Me.lvprs.UseCompatibleStateImageBehavior = False
        Me.lvprs.View = System.Windows.Forms.View.Details
        Me.lvprs.Visible = False
        '
        'xxkodxx
        '
        Me.xxkodxx.Text = "Kod"
        '
        'xpersonelx
        '
        Me.xpersonelx.Text = "Personel Otokod"
        Me.xpersonelx.Width = 120
        '
        'xsatisx
        '
        Me.xsatisx.Text = "Satış"
        Me.xsatisx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsatisx.Width = 70
        '
        'xxstkkodxx
        '
        Me.xxstkkodxx.Text = "Stok Kodu"
        '
        'x_p6chkodx
        '
        Me.x_p6chkodx.Text = "P6 C/H Kod"
        '
        'frm_povsayacli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 656)
        Me.ControlBox = False
        Me.Controls.Add(Me.lvprs)
        Me.Controls.Add(Me.GroupOto)
        Me.Controls.Add(Me.btnotomas)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupIS)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_povsayacli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sayaçlı Satışlar"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupIS.ResumeLayout(False)
        Me.GroupIS.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupOto.ResumeLayout(False)
        Me.GroupOto.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Labelotip As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tbar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupIS As System.Windows.Forms.GroupBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cmkaismenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_kaykapat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblvrddurum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents xsyckodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsycadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xpompax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtbncax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xiskyuzdex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyat1x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xendeks1x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xendeks2x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xiisaatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xiskontox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xisklitutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lbltutar As System.Windows.Forms.Label
    Friend WithEvents lblendeks1 As System.Windows.Forms.Label
    Friend WithEvents lblstkkod As System.Windows.Forms.Label
    Friend WithEvents lblsycad As System.Windows.Forms.Label
    Friend WithEvents lblsyckod As System.Windows.Forms.Label
    Friend WithEvents txtsatmiktar As System.Windows.Forms.TextBox
    Friend WithEvents txtaktarma As System.Windows.Forms.TextBox
    Friend WithEvents txtendeks2 As System.Windows.Forms.TextBox
    Friend WithEvents txtbfiyat As System.Windows.Forms.TextBox
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents lblvrdid As System.Windows.Forms.Label
    Friend WithEvents lblada As System.Windows.Forms.Label
    Friend WithEvents lblvrdtarih As System.Windows.Forms.Label
    Friend WithEvents lblseindex As System.Windows.Forms.Label
    Friend WithEvents lblsyctur As System.Windows.Forms.Label
    Friend WithEvents lblsyciskyuzde As System.Windows.Forms.Label
    Friend WithEvents lblsatisktutar As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbltoplamsat As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbltoplamisk As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbltoplamiskontolu As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbltopmiktar As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lbltopototutar As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnotomas As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmpersatdaggir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Labelotoyol As System.Windows.Forms.Label
    Friend WithEvents Labelakfiyat As System.Windows.Forms.Label
    Friend WithEvents Labelcrpbfiyat As System.Windows.Forms.Label
    Friend WithEvents Labelcrptutar As System.Windows.Forms.Label
    Friend WithEvents Labelcrplitre As System.Windows.Forms.Label
    Friend WithEvents OpenF As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Labelobasarili As System.Windows.Forms.Label
    Friend WithEvents GroupOto As System.Windows.Forms.GroupBox
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblakdosya As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btndosec As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lvilk As System.Windows.Forms.ListView
    Friend WithEvents ytarih As System.Windows.Forms.ColumnHeader
    Friend WithEvents ychad As System.Windows.Forms.ColumnHeader
    Friend WithEvents ychkod As System.Windows.Forms.ColumnHeader
    Friend WithEvents yplaka As System.Windows.Forms.ColumnHeader
    Friend WithEvents yyyakit As System.Windows.Forms.ColumnHeader
    Friend WithEvents yylitre As System.Windows.Forms.ColumnHeader
    Friend WithEvents yyfiyat As System.Windows.Forms.ColumnHeader
    Friend WithEvents yytutar As System.Windows.Forms.ColumnHeader
    Friend WithEvents ytabanca As System.Windows.Forms.ColumnHeader
    Friend WithEvents ycpu As System.Windows.Forms.ColumnHeader
    Friend WithEvents yfisno As System.Windows.Forms.ColumnHeader
    Friend WithEvents yvrdnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Labelosatlitre As System.Windows.Forms.Label
    Friend WithEvents chk_ak As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlm2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lvprs As System.Windows.Forms.ListView
    Friend WithEvents xxkodxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xpersonelx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsatisx As System.Windows.Forms.ColumnHeader
    Friend WithEvents chktts As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblttskod As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents xxstkkodxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents x_p6chkodx As System.Windows.Forms.ColumnHeader
End Class
