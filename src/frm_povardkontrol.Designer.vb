<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_povardkontrol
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_povardkontrol))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbladabilgi = New System.Windows.Forms.Label()
        Me.lblvrdid = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btntara = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.prbar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlmesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xbelgenox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xplakax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xy_tutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaciklamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsaatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvoskartnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfistarihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvadex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xiskontox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfisidx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chvar = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.dtvar = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xyenibelgeid = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkkod1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstmik1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsBfiyat1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkkod2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstmik2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsBfiyat2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkkod3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstmik3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsBfiyat3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.lvtah = New System.Windows.Forms.ListView()
        Me.xxchkodxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxchadxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxaciklamaxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxbelgenoxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxturxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxtarihxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchyanstok = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xyanbrfx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xyanmikx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xcVY = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxvadexx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.lv4 = New System.Windows.Forms.ListView()
        Me.yy_belgenox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yy_chkodyy = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yy_adunvanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yy_plakaxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yy_tutarxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yy_aciklamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yy_tarihxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yy_belgeidxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yy_otmkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.yy_OK = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Context4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmtumsec = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmtumkaldir = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Context4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbladabilgi)
        Me.GroupBox1.Controls.Add(Me.lblvrdid)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 325)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(479, 39)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lbladabilgi
        '
        Me.lbladabilgi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbladabilgi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbladabilgi.Location = New System.Drawing.Point(237, 14)
        Me.lbladabilgi.Name = "lbladabilgi"
        Me.lbladabilgi.Size = New System.Drawing.Size(233, 18)
        Me.lbladabilgi.TabIndex = 3
        Me.lbladabilgi.Text = "00"
        Me.lbladabilgi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblvrdid
        '
        Me.lblvrdid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblvrdid.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblvrdid.Location = New System.Drawing.Point(104, 14)
        Me.lblvrdid.Name = "lblvrdid"
        Me.lblvrdid.Size = New System.Drawing.Size(129, 18)
        Me.lblvrdid.TabIndex = 1
        Me.lblvrdid.Text = "00"
        Me.lblvrdid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(7, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Vardiya Kimliği :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(71, 263)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(112, 28)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Düzeltmeyi Uygula"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btntara
        '
        Me.btntara.Location = New System.Drawing.Point(5, 263)
        Me.btntara.Name = "btntara"
        Me.btntara.Size = New System.Drawing.Size(65, 28)
        Me.btntara.TabIndex = 6
        Me.btntara.Text = "İncele"
        Me.btntara.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.prbar1, Me.ToolStripStatusLabel1, Me.tlmesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 368)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(880, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'prbar1
        '
        Me.prbar1.Name = "prbar1"
        Me.prbar1.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel1.Text = "|"
        '
        'tlmesaj
        '
        Me.tlmesaj.Name = "tlmesaj"
        Me.tlmesaj.Size = New System.Drawing.Size(99, 17)
        Me.tlmesaj.Text = "İşlem Bekleniyor.."
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(800, 329)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 30)
        Me.btnkapat.TabIndex = 24
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xbelgenox, Me.xchkodx, Me.xchadx, Me.xplakax, Me.xy_tutarx, Me.xaciklamax, Me.xsaatx, Me.xvoskartnox, Me.xfistarihx, Me.xvadex, Me.xiskontox, Me.xfisidx, Me.chvar, Me.dtvar, Me.xyenibelgeid, Me.xstkkod1, Me.xstmik1, Me.xsBfiyat1, Me.xstkkod2, Me.xstmik2, Me.xsBfiyat2, Me.xstkkod3, Me.xstmik3, Me.xsBfiyat3})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(6, 6)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(853, 252)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 25
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xbelgenox
        '
        Me.xbelgenox.Tag = "String"
        Me.xbelgenox.Text = "Belge No"
        Me.xbelgenox.Width = 92
        '
        'xchkodx
        '
        Me.xchkodx.Tag = "String"
        Me.xchkodx.Text = "C/H Kod"
        Me.xchkodx.Width = 0
        '
        'xchadx
        '
        Me.xchadx.Tag = "String"
        Me.xchadx.Text = "Ad-Ünvan"
        Me.xchadx.Width = 220
        '
        'xplakax
        '
        Me.xplakax.Tag = "String"
        Me.xplakax.Text = "Plaka"
        Me.xplakax.Width = 100
        '
        'xy_tutarx
        '
        Me.xy_tutarx.Tag = "numeric"
        Me.xy_tutarx.Text = "Tutar"
        Me.xy_tutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xy_tutarx.Width = 87
        '
        'xaciklamax
        '
        Me.xaciklamax.Text = "Açıklama"
        Me.xaciklamax.Width = 0
        '
        'xsaatx
        '
        Me.xsaatx.Tag = "String"
        Me.xsaatx.Text = "Güncel Saat"
        Me.xsaatx.Width = 0
        '
        'xvoskartnox
        '
        Me.xvoskartnox.Tag = "String"
        Me.xvoskartnox.Text = "Vos Kart No"
        Me.xvoskartnox.Width = 0
        '
        'xfistarihx
        '
        Me.xfistarihx.Tag = "date"
        Me.xfistarihx.Text = "Fiş Tarihi"
        Me.xfistarihx.Width = 116
        '
        'xvadex
        '
        Me.xvadex.Tag = "date"
        Me.xvadex.Text = "Vade"
        Me.xvadex.Width = 90
        '
        'xiskontox
        '
        Me.xiskontox.Tag = "numeric"
        Me.xiskontox.Text = "İskonto"
        Me.xiskontox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xiskontox.Width = 0
        '
        'xfisidx
        '
        Me.xfisidx.Tag = "String"
        Me.xfisidx.Text = "Fiş Kimliği"
        Me.xfisidx.Width = 120
        '
        'chvar
        '
        Me.chvar.Text = "FVY"
        Me.chvar.Width = 0
        '
        'dtvar
        '
        Me.dtvar.Text = "DVY"
        Me.dtvar.Width = 0
        '
        'xyenibelgeid
        '
        Me.xyenibelgeid.Text = "Yeni Kimlik"
        Me.xyenibelgeid.Width = 0
        '
        'xstkkod1
        '
        Me.xstkkod1.Text = "S.Kod1"
        Me.xstkkod1.Width = 0
        '
        'xstmik1
        '
        Me.xstmik1.Text = "S.Mik1"
        Me.xstmik1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xstmik1.Width = 0
        '
        'xsBfiyat1
        '
        Me.xsBfiyat1.Text = "S.Fiyat1"
        Me.xsBfiyat1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsBfiyat1.Width = 0
        '
        'xstkkod2
        '
        Me.xstkkod2.Text = "S.Kod-2"
        Me.xstkkod2.Width = 0
        '
        'xstmik2
        '
        Me.xstmik2.Text = "S.Mik.-2"
        Me.xstmik2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xstmik2.Width = 0
        '
        'xsBfiyat2
        '
        Me.xsBfiyat2.Text = "B.Fiyat-2"
        Me.xsBfiyat2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsBfiyat2.Width = 0
        '
        'xstkkod3
        '
        Me.xstkkod3.Text = "S.Kod3"
        Me.xstkkod3.Width = 0
        '
        'xstmik3
        '
        Me.xstmik3.Text = "S.Mik-3"
        Me.xstmik3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xstmik3.Width = 0
        '
        'xsBfiyat3
        '
        Me.xsBfiyat3.Text = "B.Fiyat-3"
        Me.xsBfiyat3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsBfiyat3.Width = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(6, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(872, 322)
        Me.TabControl1.TabIndex = 26
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.btntara)
        Me.TabPage1.Controls.Add(Me.lv1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(864, 296)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Veresiye Fişleri"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.lvtah)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(864, 296)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Nakit Ödemeler & Tahsilatlar "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(71, 263)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 28)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "Düzeltmeyi Uygula"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(5, 263)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(65, 28)
        Me.Button3.TabIndex = 27
        Me.Button3.Text = "İncele"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'lvtah
        '
        Me.lvtah.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxchkodxx, Me.xxchadxx, Me.xxaciklamaxx, Me.xxbelgenoxx, Me.xtutarx, Me.xxturxx, Me.xxtarihxx, Me.xchyanstok, Me.xyanbrfx, Me.xyanmikx, Me.xcVY, Me.xxvadexx})
        Me.lvtah.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvtah.FullRowSelect = True
        Me.lvtah.GridLines = True
        Me.lvtah.HideSelection = False
        Me.lvtah.Location = New System.Drawing.Point(6, 6)
        Me.lvtah.MultiSelect = False
        Me.lvtah.Name = "lvtah"
        Me.lvtah.Size = New System.Drawing.Size(853, 252)
        Me.lvtah.SmallImageList = Me.img24
        Me.lvtah.TabIndex = 26
        Me.lvtah.UseCompatibleStateImageBehavior = False
        Me.lvtah.View = System.Windows.Forms.View.Details
        '
        'xxchkodxx
        '
        Me.xxchkodxx.Text = "C/H Kod"
        Me.xxchkodxx.Width = 0
        '
        'xxchadxx
        '
        Me.xxchadxx.Text = "Ad-Ünvan"
        Me.xxchadxx.Width = 220
        '
        'xxaciklamaxx
        '
        Me.xxaciklamaxx.Text = "Açıklama"
        Me.xxaciklamaxx.Width = 193
        '
        'xxbelgenoxx
        '
        Me.xxbelgenoxx.Text = "Belge No"
        Me.xxbelgenoxx.Width = 99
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
        Me.xxturxx.Width = 120
        '
        'xxtarihxx
        '
        Me.xxtarihxx.Text = "Tarih"
        Me.xxtarihxx.Width = 0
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
        'xcVY
        '
        Me.xcVY.Text = "VY"
        Me.xcVY.Width = 0
        '
        'xxvadexx
        '
        Me.xxvadexx.Text = "Vade"
        Me.xxvadexx.Width = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button6)
        Me.TabPage3.Controls.Add(Me.Button4)
        Me.TabPage3.Controls.Add(Me.Button5)
        Me.TabPage3.Controls.Add(Me.lv4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(864, 296)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Genel Otomasyon Kontrolü "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(71, 262)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(158, 28)
        Me.Button4.TabIndex = 28
        Me.Button4.Text = "Düzeltmeyi Kontrollü Uygula"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(5, 262)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(65, 28)
        Me.Button5.TabIndex = 27
        Me.Button5.Text = "İncele"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'lv4
        '
        Me.lv4.CheckBoxes = True
        Me.lv4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.yy_belgenox, Me.yy_chkodyy, Me.yy_adunvanx, Me.yy_plakaxx, Me.yy_tutarxx, Me.yy_aciklamax, Me.yy_tarihxx, Me.yy_belgeidxx, Me.yy_otmkodx, Me.yy_OK})
        Me.lv4.ContextMenuStrip = Me.Context4
        Me.lv4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv4.FullRowSelect = True
        Me.lv4.GridLines = True
        Me.lv4.HideSelection = False
        Me.lv4.Location = New System.Drawing.Point(6, 7)
        Me.lv4.MultiSelect = False
        Me.lv4.Name = "lv4"
        Me.lv4.Size = New System.Drawing.Size(853, 252)
        Me.lv4.SmallImageList = Me.img24
        Me.lv4.TabIndex = 26
        Me.lv4.UseCompatibleStateImageBehavior = False
        Me.lv4.View = System.Windows.Forms.View.Details
        '
        'yy_belgenox
        '
        Me.yy_belgenox.Tag = "String"
        Me.yy_belgenox.Text = "Belge No"
        Me.yy_belgenox.Width = 100
        '
        'yy_chkodyy
        '
        Me.yy_chkodyy.Tag = "String"
        Me.yy_chkodyy.Text = "C/H Kod"
        Me.yy_chkodyy.Width = 88
        '
        'yy_adunvanx
        '
        Me.yy_adunvanx.Tag = "String"
        Me.yy_adunvanx.Text = "Ad-Ünvan"
        Me.yy_adunvanx.Width = 218
        '
        'yy_plakaxx
        '
        Me.yy_plakaxx.Tag = "String"
        Me.yy_plakaxx.Text = "Plaka"
        Me.yy_plakaxx.Width = 98
        '
        'yy_tutarxx
        '
        Me.yy_tutarxx.Tag = "numeric"
        Me.yy_tutarxx.Text = "Tutar"
        Me.yy_tutarxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.yy_tutarxx.Width = 86
        '
        'yy_aciklamax
        '
        Me.yy_aciklamax.Text = "Açıklama"
        Me.yy_aciklamax.Width = 0
        '
        'yy_tarihxx
        '
        Me.yy_tarihxx.Tag = "date"
        Me.yy_tarihxx.Text = "Fiş Tarihi"
        Me.yy_tarihxx.Width = 114
        '
        'yy_belgeidxx
        '
        Me.yy_belgeidxx.Tag = "String"
        Me.yy_belgeidxx.Text = "Fiş Kimliği"
        Me.yy_belgeidxx.Width = 0
        '
        'yy_otmkodx
        '
        Me.yy_otmkodx.Text = "Otm.Kodu"
        Me.yy_otmkodx.Width = 80
        '
        'yy_OK
        '
        Me.yy_OK.Text = "V/Y"
        Me.yy_OK.Width = 40
        '
        'Context4
        '
        Me.Context4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmtumsec, Me.cmmtumkaldir})
        Me.Context4.Name = "Context4"
        Me.Context4.Size = New System.Drawing.Size(156, 48)
        '
        'cmmtumsec
        '
        Me.cmmtumsec.Name = "cmmtumsec"
        Me.cmmtumsec.Size = New System.Drawing.Size(155, 22)
        Me.cmmtumsec.Text = "Tümünü Seç"
        '
        'cmmtumkaldir
        '
        Me.cmmtumkaldir.Name = "cmmtumkaldir"
        Me.cmmtumkaldir.Size = New System.Drawing.Size(155, 22)
        Me.cmmtumkaldir.Text = "Seçimleri Kaldır"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(689, 262)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(170, 28)
        Me.Button6.TabIndex = 29
        Me.Button6.Text = "Düzeltmeyi Doğrudan Uygula"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'frm_povardkontrol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(880, 390)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_povardkontrol"
        Me.Text = "Vardiya Kontrolü"
        Me.GroupBox1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.Context4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbladabilgi As System.Windows.Forms.Label
    Friend WithEvents lblvrdid As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btntara As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tlmesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xbelgenox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xplakax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xy_tutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsaatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvoskartnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfistarihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvadex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xiskontox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfisidx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaciklamax As System.Windows.Forms.ColumnHeader
    Friend WithEvents chvar As System.Windows.Forms.ColumnHeader
    Friend WithEvents prbar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dtvar As System.Windows.Forms.ColumnHeader
    Friend WithEvents xyenibelgeid As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkkod1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstmik1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsBfiyat1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkkod2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstmik2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsBfiyat2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkkod3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstmik3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsBfiyat3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents lvtah As System.Windows.Forms.ListView
    Friend WithEvents xxchkodxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxchadxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxaciklamaxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxbelgenoxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxturxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxtarihxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchyanstok As System.Windows.Forms.ColumnHeader
    Friend WithEvents xyanbrfx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xyanmikx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xcVY As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxvadexx As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents lv4 As System.Windows.Forms.ListView
    Friend WithEvents yy_belgenox As System.Windows.Forms.ColumnHeader
    Friend WithEvents yy_chkodyy As System.Windows.Forms.ColumnHeader
    Friend WithEvents yy_adunvanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents yy_plakaxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents yy_tutarxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents yy_aciklamax As System.Windows.Forms.ColumnHeader
    Friend WithEvents yy_tarihxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents yy_belgeidxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents yy_otmkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents yy_OK As System.Windows.Forms.ColumnHeader
    Friend WithEvents Context4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmtumsec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmtumkaldir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button6 As System.Windows.Forms.Button

End Class
