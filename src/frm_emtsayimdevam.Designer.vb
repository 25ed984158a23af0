<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_emtsayimdevam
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_emtsayimdevam))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.pbsayim = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lv2 = New System.Windows.Forms.ListView()
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbarkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsayilanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmikfarkx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfarktutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkayitlimix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtbarkod = New System.Windows.Forms.TextBox()
        Me.lblstokad = New System.Windows.Forms.Label()
        Me.lblilkmiktar = New System.Windows.Forms.Label()
        Me.txtsayilan = New System.Windows.Forms.TextBox()
        Me.lblmikfark = New System.Windows.Forms.Label()
        Me.lblbfiyat = New System.Windows.Forms.Label()
        Me.lblfarktutar = New System.Windows.Forms.Label()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.btndosya = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.lblstokkod = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.lblsayimno = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.lbldepo = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.lbltarih = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblgrup = New System.Windows.Forms.ToolStripLabel()
        Me.lblsecilikayit = New System.Windows.Forms.Label()
        Me.lblkayit = New System.Windows.Forms.Label()
        Me.lbltopmikfark = New System.Windows.Forms.Label()
        Me.lbltoptutfark = New System.Windows.Forms.Label()
        Me.lblsdurum = New System.Windows.Forms.Label()
        Me.btnbarkoku = New System.Windows.Forms.Button()
        Me.Panelbark = New System.Windows.Forms.Panel()
        Me.lblbulunanx = New System.Windows.Forms.Label()
        Me.lblbastgrup = New System.Windows.Forms.Label()
        Me.lblbastokkod = New System.Windows.Forms.Label()
        Me.lbl_bafiyat = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnba_gizle = New System.Windows.Forms.Button()
        Me.btn_bakaydet = New System.Windows.Forms.Button()
        Me.txtbasimdi = New System.Windows.Forms.TextBox()
        Me.lbl_bafarktutar = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbl_bamikfark = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_bakamiktar = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblba_stokad = New System.Windows.Forms.Label()
        Me.txtbabul = New System.Windows.Forms.Button()
        Me.txtbabarkod = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panelbark.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pbsayim, Me.ToolStripStatusLabel1, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 505)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(856, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'pbsayim
        '
        Me.pbsayim.Name = "pbsayim"
        Me.pbsayim.Size = New System.Drawing.Size(100, 16)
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
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "ui-toolbar.png")
        '
        'lv2
        '
        Me.lv2.CheckBoxes = True
        Me.lv2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkodx, Me.xbarkodx, Me.xadx, Me.xmiktarx, Me.xsayilanx, Me.xmikfarkx, Me.xbfiyatx, Me.xfarktutarx, Me.xkayitlimix})
        Me.lv2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lv2.FullRowSelect = True
        Me.lv2.GridLines = True
        Me.lv2.HideSelection = False
        Me.lv2.Location = New System.Drawing.Point(5, 66)
        Me.lv2.MultiSelect = False
        Me.lv2.Name = "lv2"
        Me.lv2.Size = New System.Drawing.Size(846, 402)
        Me.lv2.SmallImageList = Me.img24
        Me.lv2.TabIndex = 9
        Me.lv2.UseCompatibleStateImageBehavior = False
        Me.lv2.View = System.Windows.Forms.View.Details
        '
        'xkodx
        '
        Me.xkodx.Text = "Kısa Kod"
        Me.xkodx.Width = 0
        '
        'xbarkodx
        '
        Me.xbarkodx.Text = "Barkod"
        Me.xbarkodx.Width = 124
        '
        'xadx
        '
        Me.xadx.Text = "Stok Adı"
        Me.xadx.Width = 279
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Kayıtlı Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarx.Width = 80
        '
        'xsayilanx
        '
        Me.xsayilanx.Text = "Sayılan Miktar"
        Me.xsayilanx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsayilanx.Width = 86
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
        'xkayitlimix
        '
        Me.xkayitlimix.Text = "KYT"
        Me.xkayitlimix.Width = 0
        '
        'txtbarkod
        '
        Me.txtbarkod.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.txtbarkod.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbarkod.Location = New System.Drawing.Point(5, 38)
        Me.txtbarkod.Name = "txtbarkod"
        Me.txtbarkod.Size = New System.Drawing.Size(124, 23)
        Me.txtbarkod.TabIndex = 11
        Me.txtbarkod.Text = "1234567890123"
        '
        'lblstokad
        '
        Me.lblstokad.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblstokad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblstokad.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblstokad.Location = New System.Drawing.Point(131, 38)
        Me.lblstokad.Name = "lblstokad"
        Me.lblstokad.Size = New System.Drawing.Size(278, 23)
        Me.lblstokad.TabIndex = 12
        Me.lblstokad.Text = "-"
        Me.lblstokad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblilkmiktar
        '
        Me.lblilkmiktar.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblilkmiktar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblilkmiktar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblilkmiktar.Location = New System.Drawing.Point(411, 38)
        Me.lblilkmiktar.Name = "lblilkmiktar"
        Me.lblilkmiktar.Size = New System.Drawing.Size(79, 23)
        Me.lblilkmiktar.TabIndex = 13
        Me.lblilkmiktar.Text = "0"
        Me.lblilkmiktar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsayilan
        '
        Me.txtsayilan.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.txtsayilan.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsayilan.Location = New System.Drawing.Point(492, 38)
        Me.txtsayilan.Name = "txtsayilan"
        Me.txtsayilan.Size = New System.Drawing.Size(83, 23)
        Me.txtsayilan.TabIndex = 14
        Me.txtsayilan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblmikfark
        '
        Me.lblmikfark.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblmikfark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmikfark.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblmikfark.Location = New System.Drawing.Point(577, 38)
        Me.lblmikfark.Name = "lblmikfark"
        Me.lblmikfark.Size = New System.Drawing.Size(76, 23)
        Me.lblmikfark.TabIndex = 15
        Me.lblmikfark.Text = "0"
        Me.lblmikfark.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblbfiyat
        '
        Me.lblbfiyat.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblbfiyat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblbfiyat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblbfiyat.Location = New System.Drawing.Point(655, 38)
        Me.lblbfiyat.Name = "lblbfiyat"
        Me.lblbfiyat.Size = New System.Drawing.Size(67, 23)
        Me.lblbfiyat.TabIndex = 16
        Me.lblbfiyat.Text = "0"
        Me.lblbfiyat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblfarktutar
        '
        Me.lblfarktutar.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.lblfarktutar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblfarktutar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblfarktutar.Location = New System.Drawing.Point(724, 38)
        Me.lblfarktutar.Name = "lblfarktutar"
        Me.lblfarktutar.Size = New System.Drawing.Size(81, 23)
        Me.lblfarktutar.TabIndex = 17
        Me.lblfarktutar.Text = "0"
        Me.lblfarktutar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnekle
        '
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.Location = New System.Drawing.Point(808, 37)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(43, 25)
        Me.btnekle.TabIndex = 18
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'btndosya
        '
        Me.btndosya.Image = CType(resources.GetObject("btndosya.Image"), System.Drawing.Image)
        Me.btndosya.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btndosya.Location = New System.Drawing.Point(5, 471)
        Me.btndosya.Name = "btndosya"
        Me.btndosya.Padding = New System.Windows.Forms.Padding(5, 0, 6, 0)
        Me.btndosya.Size = New System.Drawing.Size(113, 30)
        Me.btndosya.TabIndex = 27
        Me.btndosya.Text = "&Dosyadan Oku"
        Me.btndosya.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btndosya.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(688, 471)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(83, 30)
        Me.btnkaydet.TabIndex = 28
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(775, 471)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 30)
        Me.btnkapat.TabIndex = 29
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'lblstokkod
        '
        Me.lblstokkod.AutoSize = True
        Me.lblstokkod.Location = New System.Drawing.Point(543, 476)
        Me.lblstokkod.Name = "lblstokkod"
        Me.lblstokkod.Size = New System.Drawing.Size(13, 13)
        Me.lblstokkod.TabIndex = 30
        Me.lblstokkod.Text = "0"
        Me.lblstokkod.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.lblsayimno, Me.ToolStripSeparator1, Me.ToolStripLabel2, Me.lbldepo, Me.ToolStripSeparator2, Me.ToolStripLabel3, Me.lbltarih, Me.ToolStripSeparator3, Me.ToolStripSeparator4, Me.lblgrup})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(856, 27)
        Me.ToolStrip1.TabIndex = 31
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(69, 24)
        Me.ToolStripLabel1.Text = "Sayım No:"
        '
        'lblsayimno
        '
        Me.lblsayimno.Name = "lblsayimno"
        Me.lblsayimno.Size = New System.Drawing.Size(36, 24)
        Me.lblsayimno.Text = "0000"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(47, 24)
        Me.ToolStripLabel2.Text = "Depo :"
        '
        'lbldepo
        '
        Me.lbldepo.Name = "lbldepo"
        Me.lbldepo.Size = New System.Drawing.Size(15, 24)
        Me.lbldepo.Text = "0"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(87, 24)
        Me.ToolStripLabel3.Text = "Sayım Tarihi :"
        '
        'lbltarih
        '
        Me.lbltarih.Name = "lbltarih"
        Me.lbltarih.Size = New System.Drawing.Size(66, 24)
        Me.lbltarih.Text = "01.10.2000"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'lblgrup
        '
        Me.lblgrup.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.lblgrup.Image = CType(resources.GetObject("lblgrup.Image"), System.Drawing.Image)
        Me.lblgrup.Name = "lblgrup"
        Me.lblgrup.Size = New System.Drawing.Size(62, 24)
        Me.lblgrup.Text = "Grup"
        '
        'lblsecilikayit
        '
        Me.lblsecilikayit.AutoSize = True
        Me.lblsecilikayit.Location = New System.Drawing.Point(562, 476)
        Me.lblsecilikayit.Name = "lblsecilikayit"
        Me.lblsecilikayit.Size = New System.Drawing.Size(13, 13)
        Me.lblsecilikayit.TabIndex = 32
        Me.lblsecilikayit.Text = "0"
        Me.lblsecilikayit.Visible = False
        '
        'lblkayit
        '
        Me.lblkayit.AutoSize = True
        Me.lblkayit.Location = New System.Drawing.Point(581, 476)
        Me.lblkayit.Name = "lblkayit"
        Me.lblkayit.Size = New System.Drawing.Size(13, 13)
        Me.lblkayit.TabIndex = 33
        Me.lblkayit.Text = "0"
        Me.lblkayit.Visible = False
        '
        'lbltopmikfark
        '
        Me.lbltopmikfark.AutoSize = True
        Me.lbltopmikfark.Location = New System.Drawing.Point(600, 476)
        Me.lbltopmikfark.Name = "lbltopmikfark"
        Me.lbltopmikfark.Size = New System.Drawing.Size(13, 13)
        Me.lbltopmikfark.TabIndex = 34
        Me.lbltopmikfark.Text = "0"
        Me.lbltopmikfark.Visible = False
        '
        'lbltoptutfark
        '
        Me.lbltoptutfark.AutoSize = True
        Me.lbltoptutfark.Location = New System.Drawing.Point(505, 476)
        Me.lbltoptutfark.Name = "lbltoptutfark"
        Me.lbltoptutfark.Size = New System.Drawing.Size(13, 13)
        Me.lbltoptutfark.TabIndex = 35
        Me.lbltoptutfark.Text = "0"
        Me.lbltoptutfark.Visible = False
        '
        'lblsdurum
        '
        Me.lblsdurum.AutoSize = True
        Me.lblsdurum.Location = New System.Drawing.Point(524, 476)
        Me.lblsdurum.Name = "lblsdurum"
        Me.lblsdurum.Size = New System.Drawing.Size(13, 13)
        Me.lblsdurum.TabIndex = 36
        Me.lblsdurum.Text = "0"
        Me.lblsdurum.Visible = False
        '
        'btnbarkoku
        '
        Me.btnbarkoku.Image = CType(resources.GetObject("btnbarkoku.Image"), System.Drawing.Image)
        Me.btnbarkoku.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnbarkoku.Location = New System.Drawing.Point(124, 471)
        Me.btnbarkoku.Name = "btnbarkoku"
        Me.btnbarkoku.Padding = New System.Windows.Forms.Padding(5, 0, 6, 0)
        Me.btnbarkoku.Size = New System.Drawing.Size(117, 30)
        Me.btnbarkoku.TabIndex = 37
        Me.btnbarkoku.Text = "&Barkod Oku"
        Me.btnbarkoku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnbarkoku.UseVisualStyleBackColor = True
        '
        'Panelbark
        '
        Me.Panelbark.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panelbark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panelbark.Controls.Add(Me.lblbulunanx)
        Me.Panelbark.Controls.Add(Me.lblbastgrup)
        Me.Panelbark.Controls.Add(Me.lblbastokkod)
        Me.Panelbark.Controls.Add(Me.lbl_bafiyat)
        Me.Panelbark.Controls.Add(Me.Panel2)
        Me.Panelbark.Controls.Add(Me.btnba_gizle)
        Me.Panelbark.Controls.Add(Me.btn_bakaydet)
        Me.Panelbark.Controls.Add(Me.txtbasimdi)
        Me.Panelbark.Controls.Add(Me.lbl_bafarktutar)
        Me.Panelbark.Controls.Add(Me.Label10)
        Me.Panelbark.Controls.Add(Me.lbl_bamikfark)
        Me.Panelbark.Controls.Add(Me.Label8)
        Me.Panelbark.Controls.Add(Me.Label6)
        Me.Panelbark.Controls.Add(Me.lbl_bakamiktar)
        Me.Panelbark.Controls.Add(Me.Label3)
        Me.Panelbark.Controls.Add(Me.lblba_stokad)
        Me.Panelbark.Controls.Add(Me.txtbabul)
        Me.Panelbark.Controls.Add(Me.txtbabarkod)
        Me.Panelbark.Controls.Add(Me.Label1)
        Me.Panelbark.Location = New System.Drawing.Point(259, 129)
        Me.Panelbark.Name = "Panelbark"
        Me.Panelbark.Size = New System.Drawing.Size(354, 260)
        Me.Panelbark.TabIndex = 38
        '
        'lblbulunanx
        '
        Me.lblbulunanx.AutoSize = True
        Me.lblbulunanx.Location = New System.Drawing.Point(299, 185)
        Me.lblbulunanx.Name = "lblbulunanx"
        Me.lblbulunanx.Size = New System.Drawing.Size(13, 13)
        Me.lblbulunanx.TabIndex = 19
        Me.lblbulunanx.Text = "0"
        Me.lblbulunanx.Visible = False
        '
        'lblbastgrup
        '
        Me.lblbastgrup.AutoSize = True
        Me.lblbastgrup.Location = New System.Drawing.Point(269, 183)
        Me.lblbastgrup.Name = "lblbastgrup"
        Me.lblbastgrup.Size = New System.Drawing.Size(13, 13)
        Me.lblbastgrup.TabIndex = 18
        Me.lblbastgrup.Text = "0"
        Me.lblbastgrup.Visible = False
        '
        'lblbastokkod
        '
        Me.lblbastokkod.AutoSize = True
        Me.lblbastokkod.Location = New System.Drawing.Point(242, 184)
        Me.lblbastokkod.Name = "lblbastokkod"
        Me.lblbastokkod.Size = New System.Drawing.Size(13, 13)
        Me.lblbastokkod.TabIndex = 17
        Me.lblbastokkod.Text = "0"
        Me.lblbastokkod.Visible = False
        '
        'lbl_bafiyat
        '
        Me.lbl_bafiyat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_bafiyat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbl_bafiyat.Location = New System.Drawing.Point(101, 226)
        Me.lbl_bafiyat.Name = "lbl_bafiyat"
        Me.lbl_bafiyat.Size = New System.Drawing.Size(42, 21)
        Me.lbl_bafiyat.TabIndex = 16
        Me.lbl_bafiyat.Text = "0"
        Me.lbl_bafiyat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_bafiyat.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(0, 213)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(400, 1)
        Me.Panel2.TabIndex = 15
        '
        'btnba_gizle
        '
        Me.btnba_gizle.Image = CType(resources.GetObject("btnba_gizle.Image"), System.Drawing.Image)
        Me.btnba_gizle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnba_gizle.Location = New System.Drawing.Point(8, 220)
        Me.btnba_gizle.Name = "btnba_gizle"
        Me.btnba_gizle.Size = New System.Drawing.Size(67, 32)
        Me.btnba_gizle.TabIndex = 14
        Me.btnba_gizle.Text = "Gizle"
        Me.btnba_gizle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnba_gizle.UseVisualStyleBackColor = True
        '
        'btn_bakaydet
        '
        Me.btn_bakaydet.Image = CType(resources.GetObject("btn_bakaydet.Image"), System.Drawing.Image)
        Me.btn_bakaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_bakaydet.Location = New System.Drawing.Point(196, 220)
        Me.btn_bakaydet.Name = "btn_bakaydet"
        Me.btn_bakaydet.Size = New System.Drawing.Size(149, 32)
        Me.btn_bakaydet.TabIndex = 13
        Me.btn_bakaydet.Text = "Kaydet ve Yeni Okuma"
        Me.btn_bakaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_bakaydet.UseVisualStyleBackColor = True
        '
        'txtbasimdi
        '
        Me.txtbasimdi.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbasimdi.Location = New System.Drawing.Point(221, 142)
        Me.txtbasimdi.Name = "txtbasimdi"
        Me.txtbasimdi.Size = New System.Drawing.Size(124, 33)
        Me.txtbasimdi.TabIndex = 12
        Me.txtbasimdi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_bafarktutar
        '
        Me.lbl_bafarktutar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_bafarktutar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbl_bafarktutar.Location = New System.Drawing.Point(101, 177)
        Me.lbl_bafarktutar.Name = "lbl_bafarktutar"
        Me.lbl_bafarktutar.Size = New System.Drawing.Size(88, 21)
        Me.lbl_bafarktutar.TabIndex = 11
        Me.lbl_bafarktutar.Text = "0"
        Me.lbl_bafarktutar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 178)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 20)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Fark Tutarı :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_bamikfark
        '
        Me.lbl_bamikfark.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_bamikfark.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbl_bamikfark.Location = New System.Drawing.Point(101, 145)
        Me.lbl_bamikfark.Name = "lbl_bamikfark"
        Me.lbl_bamikfark.Size = New System.Drawing.Size(88, 21)
        Me.lbl_bamikfark.TabIndex = 9
        Me.lbl_bamikfark.Text = "0"
        Me.lbl_bamikfark.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 146)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 20)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Miktar Farkı :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(221, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(124, 20)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Şimdi Sayılan "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_bakamiktar
        '
        Me.lbl_bakamiktar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_bakamiktar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbl_bakamiktar.Location = New System.Drawing.Point(101, 117)
        Me.lbl_bakamiktar.Name = "lbl_bakamiktar"
        Me.lbl_bakamiktar.Size = New System.Drawing.Size(88, 21)
        Me.lbl_bakamiktar.TabIndex = 5
        Me.lbl_bakamiktar.Text = "0"
        Me.lbl_bakamiktar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Kayıtlı Miktar :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblba_stokad
        '
        Me.lblba_stokad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblba_stokad.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblba_stokad.Location = New System.Drawing.Point(8, 65)
        Me.lblba_stokad.Name = "lblba_stokad"
        Me.lblba_stokad.Size = New System.Drawing.Size(337, 35)
        Me.lblba_stokad.TabIndex = 3
        Me.lblba_stokad.Text = "..."
        Me.lblba_stokad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtbabul
        '
        Me.txtbabul.Location = New System.Drawing.Point(262, 24)
        Me.txtbabul.Name = "txtbabul"
        Me.txtbabul.Size = New System.Drawing.Size(83, 32)
        Me.txtbabul.TabIndex = 2
        Me.txtbabul.Text = "Şimdi Bul >"
        Me.txtbabul.UseVisualStyleBackColor = True
        '
        'txtbabarkod
        '
        Me.txtbabarkod.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbabarkod.Location = New System.Drawing.Point(8, 25)
        Me.txtbabarkod.MaxLength = 20
        Me.txtbabarkod.Name = "txtbabarkod"
        Me.txtbabarkod.Size = New System.Drawing.Size(248, 30)
        Me.txtbabarkod.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ürün Barkodu Okutunuz.."
        '
        'frm_emtsayimdevam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(856, 527)
        Me.Controls.Add(Me.Panelbark)
        Me.Controls.Add(Me.btnbarkoku)
        Me.Controls.Add(Me.lblsdurum)
        Me.Controls.Add(Me.lbltoptutfark)
        Me.Controls.Add(Me.lbltopmikfark)
        Me.Controls.Add(Me.lblkayit)
        Me.Controls.Add(Me.lblsecilikayit)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.lblstokkod)
        Me.Controls.Add(Me.btndosya)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.btnekle)
        Me.Controls.Add(Me.lblfarktutar)
        Me.Controls.Add(Me.lblbfiyat)
        Me.Controls.Add(Me.lblmikfark)
        Me.Controls.Add(Me.txtsayilan)
        Me.Controls.Add(Me.lblilkmiktar)
        Me.Controls.Add(Me.lblstokad)
        Me.Controls.Add(Me.txtbarkod)
        Me.Controls.Add(Me.lv2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_emtsayimdevam"
        Me.Text = "Emtia Grup Sayımı"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panelbark.ResumeLayout(False)
        Me.Panelbark.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lv2 As System.Windows.Forms.ListView
    Friend WithEvents xkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbarkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsayilanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmikfarkx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfarktutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtbarkod As System.Windows.Forms.TextBox
    Friend WithEvents lblstokad As System.Windows.Forms.Label
    Friend WithEvents lblilkmiktar As System.Windows.Forms.Label
    Friend WithEvents txtsayilan As System.Windows.Forms.TextBox
    Friend WithEvents lblmikfark As System.Windows.Forms.Label
    Friend WithEvents lblbfiyat As System.Windows.Forms.Label
    Friend WithEvents lblfarktutar As System.Windows.Forms.Label
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents btndosya As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents xkayitlimix As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblstokkod As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblsayimno As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lbldepo As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lbltarih As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblgrup As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblsecilikayit As System.Windows.Forms.Label
    Friend WithEvents lblkayit As System.Windows.Forms.Label
    Friend WithEvents lbltopmikfark As System.Windows.Forms.Label
    Friend WithEvents lbltoptutfark As System.Windows.Forms.Label
    Friend WithEvents pbsayim As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents lblsdurum As System.Windows.Forms.Label
    Friend WithEvents btnbarkoku As System.Windows.Forms.Button
    Friend WithEvents Panelbark As System.Windows.Forms.Panel
    Friend WithEvents lbl_bamikfark As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_bakamiktar As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblba_stokad As System.Windows.Forms.Label
    Friend WithEvents txtbabul As System.Windows.Forms.Button
    Friend WithEvents txtbabarkod As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnba_gizle As System.Windows.Forms.Button
    Friend WithEvents btn_bakaydet As System.Windows.Forms.Button
    Friend WithEvents txtbasimdi As System.Windows.Forms.TextBox
    Friend WithEvents lbl_bafarktutar As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_bafiyat As System.Windows.Forms.Label
    Friend WithEvents lblbastokkod As System.Windows.Forms.Label
    Friend WithEvents lblbastgrup As System.Windows.Forms.Label
    Friend WithEvents lblbulunanx As System.Windows.Forms.Label
End Class
