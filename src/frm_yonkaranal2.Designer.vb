<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_yonkaranal2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_yonkaranal2))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tlmesaj1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbdonem = New System.Windows.Forms.ComboBox()
        Me.btnexcell = New System.Windows.Forms.Button()
        Me.btnhazirla = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.dt2 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt1 = New System.Windows.Forms.DateTimePicker()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lvak = New System.Windows.Forms.ListView()
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstokadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdnmbaslt = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdnmbastut = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xalislarxlt = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xalislartutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsatislarltx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsatislartutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdonsonlt = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdonsontutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsatmal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xnetkaryuzde = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lvem = New System.Windows.Forms.ListView()
        Me.xturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgrupx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xcikanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xortalisx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xortsatisx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmaliyetx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsattutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbrutkarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xiskontox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lvsonuc = New System.Windows.Forms.ListView()
        Me.xsonucx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxytutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvgider = New System.Windows.Forms.ListView()
        Me.xxxkodcx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xygiderx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarxxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvgelir = New System.Windows.Forms.ListView()
        Me.xxkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgeliradix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxxkarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlmesaj1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 511)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1008, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tlmesaj1
        '
        Me.tlmesaj1.Name = "tlmesaj1"
        Me.tlmesaj1.Size = New System.Drawing.Size(103, 17)
        Me.tlmesaj1.Text = "Analiz Bekleniyor.."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbdonem)
        Me.GroupBox1.Controls.Add(Me.btnexcell)
        Me.GroupBox1.Controls.Add(Me.btnhazirla)
        Me.GroupBox1.Controls.Add(Me.btnkapat)
        Me.GroupBox1.Controls.Add(Me.dt2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dt1)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(994, 45)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'cmbdonem
        '
        Me.cmbdonem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbdonem.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbdonem.FormattingEnabled = True
        Me.cmbdonem.Location = New System.Drawing.Point(67, 13)
        Me.cmbdonem.Name = "cmbdonem"
        Me.cmbdonem.Size = New System.Drawing.Size(153, 24)
        Me.cmbdonem.TabIndex = 208
        '
        'btnexcell
        '
        Me.btnexcell.Image = CType(resources.GetObject("btnexcell.Image"), System.Drawing.Image)
        Me.btnexcell.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnexcell.Location = New System.Drawing.Point(824, 11)
        Me.btnexcell.Name = "btnexcell"
        Me.btnexcell.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnexcell.Size = New System.Drawing.Size(84, 28)
        Me.btnexcell.TabIndex = 207
        Me.btnexcell.Text = "&Excell"
        Me.btnexcell.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnexcell.UseVisualStyleBackColor = True
        '
        'btnhazirla
        '
        Me.btnhazirla.Image = CType(resources.GetObject("btnhazirla.Image"), System.Drawing.Image)
        Me.btnhazirla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnhazirla.Location = New System.Drawing.Point(737, 11)
        Me.btnhazirla.Name = "btnhazirla"
        Me.btnhazirla.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnhazirla.Size = New System.Drawing.Size(84, 28)
        Me.btnhazirla.TabIndex = 205
        Me.btnhazirla.Text = "&Hazırla"
        Me.btnhazirla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnhazirla.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(911, 11)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 28)
        Me.btnkapat.TabIndex = 206
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'dt2
        '
        Me.dt2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt2.Location = New System.Drawing.Point(634, 12)
        Me.dt2.Name = "dt2"
        Me.dt2.Size = New System.Drawing.Size(86, 23)
        Me.dt2.TabIndex = 201
        Me.dt2.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(7, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 17)
        Me.Label4.TabIndex = 200
        Me.Label4.Text = "Dönem :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dt1
        '
        Me.dt1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt1.Location = New System.Drawing.Point(544, 12)
        Me.dt1.Name = "dt1"
        Me.dt1.Size = New System.Drawing.Size(86, 23)
        Me.dt1.TabIndex = 199
        Me.dt1.Visible = False
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        '
        'lvak
        '
        Me.lvak.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkodx, Me.xstokadx, Me.xdnmbaslt, Me.xdnmbastut, Me.xalislarxlt, Me.xalislartutarx, Me.xsatislarltx, Me.xsatislartutarx, Me.xdonsonlt, Me.xdonsontutarx, Me.xkarx, Me.xsatmal, Me.xnetkaryuzde})
        Me.lvak.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvak.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvak.FullRowSelect = True
        Me.lvak.GridLines = True
        Me.lvak.HideSelection = False
        Me.lvak.Location = New System.Drawing.Point(3, 3)
        Me.lvak.MultiSelect = False
        Me.lvak.Name = "lvak"
        Me.lvak.Size = New System.Drawing.Size(980, 227)
        Me.lvak.SmallImageList = Me.img24
        Me.lvak.TabIndex = 5
        Me.lvak.UseCompatibleStateImageBehavior = False
        Me.lvak.View = System.Windows.Forms.View.Details
        '
        'xkodx
        '
        Me.xkodx.Text = "Kod"
        '
        'xstokadx
        '
        Me.xstokadx.Text = "Stok Adı"
        Me.xstokadx.Width = 200
        '
        'xdnmbaslt
        '
        Me.xdnmbaslt.Text = "Dönem Başı Lt."
        Me.xdnmbaslt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xdnmbaslt.Width = 100
        '
        'xdnmbastut
        '
        Me.xdnmbastut.Text = "Dönem Başı Tutar"
        Me.xdnmbastut.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xdnmbastut.Width = 110
        '
        'xalislarxlt
        '
        Me.xalislarxlt.Text = "Alışlar Lt."
        Me.xalislarxlt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xalislarxlt.Width = 90
        '
        'xalislartutarx
        '
        Me.xalislartutarx.Text = "Alışlar Tutar"
        Me.xalislartutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xalislartutarx.Width = 100
        '
        'xsatislarltx
        '
        Me.xsatislarltx.Text = "Satışlar Lt."
        Me.xsatislarltx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsatislarltx.Width = 100
        '
        'xsatislartutarx
        '
        Me.xsatislartutarx.Text = "Satışlar Tutar"
        Me.xsatislartutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsatislartutarx.Width = 110
        '
        'xdonsonlt
        '
        Me.xdonsonlt.Text = "Dönem Sonu Lt."
        Me.xdonsonlt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xdonsonlt.Width = 110
        '
        'xdonsontutarx
        '
        Me.xdonsontutarx.Text = "Dönem Sonu Tutar"
        Me.xdonsontutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xdonsontutarx.Width = 120
        '
        'xkarx
        '
        Me.xkarx.Text = "Kar"
        Me.xkarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xkarx.Width = 90
        '
        'xsatmal
        '
        Me.xsatmal.Text = "S.M.Maliyeti"
        Me.xsatmal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsatmal.Width = 90
        '
        'xnetkaryuzde
        '
        Me.xnetkaryuzde.Text = "Net Kar%"
        Me.xnetkaryuzde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(7, 53)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(994, 259)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lvak)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(986, 233)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Akaryakıt "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lvem)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(986, 233)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Emtia "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lvem
        '
        Me.lvem.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xturx, Me.xgrupx, Me.xcikanx, Me.xortalisx, Me.xortsatisx, Me.xmaliyetx, Me.xsattutarx, Me.xbrutkarx, Me.xiskontox})
        Me.lvem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvem.FullRowSelect = True
        Me.lvem.GridLines = True
        Me.lvem.HideSelection = False
        Me.lvem.Location = New System.Drawing.Point(3, 3)
        Me.lvem.MultiSelect = False
        Me.lvem.Name = "lvem"
        Me.lvem.Size = New System.Drawing.Size(980, 227)
        Me.lvem.SmallImageList = Me.img24
        Me.lvem.TabIndex = 6
        Me.lvem.UseCompatibleStateImageBehavior = False
        Me.lvem.View = System.Windows.Forms.View.Details
        '
        'xturx
        '
        Me.xturx.Text = "Tür"
        Me.xturx.Width = 70
        '
        'xgrupx
        '
        Me.xgrupx.Text = "Grup"
        Me.xgrupx.Width = 210
        '
        'xcikanx
        '
        Me.xcikanx.Text = "Çıkan"
        Me.xcikanx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xcikanx.Width = 105
        '
        'xortalisx
        '
        Me.xortalisx.Text = "Ort.Alış"
        Me.xortalisx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xortalisx.Width = 100
        '
        'xortsatisx
        '
        Me.xortsatisx.Text = "Ort.Satış"
        Me.xortsatisx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xortsatisx.Width = 90
        '
        'xmaliyetx
        '
        Me.xmaliyetx.Text = "Maliyet"
        Me.xmaliyetx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmaliyetx.Width = 90
        '
        'xsattutarx
        '
        Me.xsattutarx.Text = "Satış Tutarı"
        Me.xsattutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsattutarx.Width = 100
        '
        'xbrutkarx
        '
        Me.xbrutkarx.Text = "Brüt Kar"
        Me.xbrutkarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbrutkarx.Width = 90
        '
        'xiskontox
        '
        Me.xiskontox.Text = "İskonto"
        Me.xiskontox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xiskontox.Width = 90
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Location = New System.Drawing.Point(7, 318)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(994, 186)
        Me.TabControl2.TabIndex = 7
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lvsonuc)
        Me.TabPage3.Controls.Add(Me.lvgider)
        Me.TabPage3.Controls.Add(Me.lvgelir)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(986, 160)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Analiz"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lvsonuc
        '
        Me.lvsonuc.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xsonucx, Me.xxytutarx})
        Me.lvsonuc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvsonuc.FullRowSelect = True
        Me.lvsonuc.GridLines = True
        Me.lvsonuc.HideSelection = False
        Me.lvsonuc.Location = New System.Drawing.Point(738, 3)
        Me.lvsonuc.MultiSelect = False
        Me.lvsonuc.Name = "lvsonuc"
        Me.lvsonuc.Size = New System.Drawing.Size(242, 151)
        Me.lvsonuc.SmallImageList = Me.img24
        Me.lvsonuc.TabIndex = 8
        Me.lvsonuc.UseCompatibleStateImageBehavior = False
        Me.lvsonuc.View = System.Windows.Forms.View.Details
        '
        'xsonucx
        '
        Me.xsonucx.Text = "Sonuç"
        Me.xsonucx.Width = 130
        '
        'xxytutarx
        '
        Me.xxytutarx.Text = "Tutar"
        Me.xxytutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xxytutarx.Width = 100
        '
        'lvgider
        '
        Me.lvgider.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxxkodcx, Me.xygiderx, Me.xtutarxxx})
        Me.lvgider.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvgider.FullRowSelect = True
        Me.lvgider.GridLines = True
        Me.lvgider.HideSelection = False
        Me.lvgider.Location = New System.Drawing.Point(371, 3)
        Me.lvgider.MultiSelect = False
        Me.lvgider.Name = "lvgider"
        Me.lvgider.Size = New System.Drawing.Size(361, 151)
        Me.lvgider.SmallImageList = Me.img24
        Me.lvgider.TabIndex = 7
        Me.lvgider.UseCompatibleStateImageBehavior = False
        Me.lvgider.View = System.Windows.Forms.View.Details
        '
        'xxxkodcx
        '
        Me.xxxkodcx.Text = "Kod"
        Me.xxxkodcx.Width = 0
        '
        'xygiderx
        '
        Me.xygiderx.Text = "Giderler"
        Me.xygiderx.Width = 230
        '
        'xtutarxxx
        '
        Me.xtutarxxx.Text = "Tutar"
        Me.xtutarxxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarxxx.Width = 100
        '
        'lvgelir
        '
        Me.lvgelir.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxkodx, Me.xgeliradix, Me.xtutarx, Me.xxxkarx})
        Me.lvgelir.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvgelir.FullRowSelect = True
        Me.lvgelir.GridLines = True
        Me.lvgelir.HideSelection = False
        Me.lvgelir.Location = New System.Drawing.Point(3, 3)
        Me.lvgelir.MultiSelect = False
        Me.lvgelir.Name = "lvgelir"
        Me.lvgelir.Size = New System.Drawing.Size(361, 151)
        Me.lvgelir.SmallImageList = Me.img24
        Me.lvgelir.TabIndex = 6
        Me.lvgelir.UseCompatibleStateImageBehavior = False
        Me.lvgelir.View = System.Windows.Forms.View.Details
        '
        'xxkodx
        '
        Me.xxkodx.Text = "Kod"
        Me.xxkodx.Width = 0
        '
        'xgeliradix
        '
        Me.xgeliradix.Text = "Gelirler"
        Me.xgeliradix.Width = 230
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 100
        '
        'xxxkarx
        '
        Me.xxxkarx.Text = "Kar"
        Me.xxxkarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xxxkarx.Width = 0
        '
        'frm_yonkaranal2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 533)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_yonkaranal2"
        Me.Text = "Detaylı Karlılık Analizi"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tlmesaj1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnexcell As System.Windows.Forms.Button
    Friend WithEvents btnhazirla As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents dt2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbdonem As System.Windows.Forms.ComboBox
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lvak As System.Windows.Forms.ListView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lvem As System.Windows.Forms.ListView
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lvsonuc As System.Windows.Forms.ListView
    Friend WithEvents lvgider As System.Windows.Forms.ListView
    Friend WithEvents lvgelir As System.Windows.Forms.ListView
    Friend WithEvents xkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstokadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdnmbaslt As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdnmbastut As System.Windows.Forms.ColumnHeader
    Friend WithEvents xalislarxlt As System.Windows.Forms.ColumnHeader
    Friend WithEvents xalislartutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsatislarltx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsatislartutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdonsonlt As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdonsontutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsatmal As System.Windows.Forms.ColumnHeader
    Friend WithEvents xnetkaryuzde As System.Windows.Forms.ColumnHeader
    Friend WithEvents xturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgrupx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xcikanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xortalisx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xortsatisx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmaliyetx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsattutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbrutkarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xiskontox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgeliradix As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxxkarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxxkodcx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xygiderx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarxxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsonucx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxytutarx As System.Windows.Forms.ColumnHeader
End Class
