<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_netisletme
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_netisletme))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tlmesaj1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Labelnegattop = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Labelpozittop = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Labelvercek1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Labelcbtop = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Labelprstop = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Labelalcek1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Labelksalkur = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Labelbnkal = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Labelemalistop = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Labelakalistop = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Labelcatop = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Labelnet = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lvca = New System.Windows.Forms.ListView()
        Me.xgrpx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xalacakx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xborcx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lvstok = New System.Windows.Forms.ListView()
        Me.xgrupx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xalistlx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsatisdegeriTL = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgrpturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lvcek = New System.Windows.Forms.ListView()
        Me.xalceklex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxxturxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.lvkasa = New System.Windows.Forms.ListView()
        Me.xturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxxgrpx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbakiyex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvadelibakx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.lvpers = New System.Windows.Forms.ListView()
        Me.xxgrpxxb = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxxbakx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnyazdir = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlmesaj1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 395)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(577, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tlmesaj1
        '
        Me.tlmesaj1.Name = "tlmesaj1"
        Me.tlmesaj1.Size = New System.Drawing.Size(103, 17)
        Me.tlmesaj1.Text = "Analiz Bekleniyor.."
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(5, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(571, 357)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(563, 330)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "İşletme Sermayesi"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Labelnegattop)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Labelpozittop)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 280)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(547, 42)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'Labelnegattop
        '
        Me.Labelnegattop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelnegattop.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelnegattop.Location = New System.Drawing.Point(408, 13)
        Me.Labelnegattop.Name = "Labelnegattop"
        Me.Labelnegattop.Size = New System.Drawing.Size(126, 20)
        Me.Labelnegattop.TabIndex = 18
        Me.Labelnegattop.Text = "0,00"
        Me.Labelnegattop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(293, 13)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(113, 19)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "Negatif Toplam :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelpozittop
        '
        Me.Labelpozittop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelpozittop.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelpozittop.Location = New System.Drawing.Point(125, 14)
        Me.Labelpozittop.Name = "Labelpozittop"
        Me.Labelpozittop.Size = New System.Drawing.Size(126, 20)
        Me.Labelpozittop.TabIndex = 16
        Me.Labelpozittop.Text = "0,00"
        Me.Labelpozittop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(10, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(113, 19)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Pozitif Toplam :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Labelvercek1)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Labelcbtop)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Labelprstop)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Labelalcek1)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Labelksalkur)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Labelbnkal)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Labelemalistop)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Labelakalistop)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Labelcatop)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 42)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(547, 239)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Labelvercek1
        '
        Me.Labelvercek1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelvercek1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelvercek1.Location = New System.Drawing.Point(408, 50)
        Me.Labelvercek1.Name = "Labelvercek1"
        Me.Labelvercek1.Size = New System.Drawing.Size(126, 20)
        Me.Labelvercek1.TabIndex = 18
        Me.Labelvercek1.Text = "0,00"
        Me.Labelvercek1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(293, 50)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(113, 19)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "Çek Borçları :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelcbtop
        '
        Me.Labelcbtop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelcbtop.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelcbtop.Location = New System.Drawing.Point(408, 19)
        Me.Labelcbtop.Name = "Labelcbtop"
        Me.Labelcbtop.Size = New System.Drawing.Size(126, 20)
        Me.Labelcbtop.TabIndex = 16
        Me.Labelcbtop.Text = "0,00"
        Me.Labelcbtop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(293, 19)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(113, 19)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "C/H Borçlar :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelprstop
        '
        Me.Labelprstop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelprstop.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelprstop.Location = New System.Drawing.Point(125, 205)
        Me.Labelprstop.Name = "Labelprstop"
        Me.Labelprstop.Size = New System.Drawing.Size(126, 20)
        Me.Labelprstop.TabIndex = 14
        Me.Labelprstop.Text = "0,00"
        Me.Labelprstop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(10, 205)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(113, 19)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "Personeller :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelalcek1
        '
        Me.Labelalcek1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelalcek1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelalcek1.Location = New System.Drawing.Point(125, 174)
        Me.Labelalcek1.Name = "Labelalcek1"
        Me.Labelalcek1.Size = New System.Drawing.Size(126, 20)
        Me.Labelalcek1.TabIndex = 12
        Me.Labelalcek1.Text = "0,00"
        Me.Labelalcek1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(10, 174)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 19)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "Çek Portföyü :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelksalkur
        '
        Me.Labelksalkur.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelksalkur.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelksalkur.Location = New System.Drawing.Point(125, 143)
        Me.Labelksalkur.Name = "Labelksalkur"
        Me.Labelksalkur.Size = New System.Drawing.Size(126, 20)
        Me.Labelksalkur.TabIndex = 10
        Me.Labelksalkur.Text = "0,00"
        Me.Labelksalkur.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(10, 143)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(113, 19)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Kasalar :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelbnkal
        '
        Me.Labelbnkal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelbnkal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelbnkal.Location = New System.Drawing.Point(125, 112)
        Me.Labelbnkal.Name = "Labelbnkal"
        Me.Labelbnkal.Size = New System.Drawing.Size(126, 20)
        Me.Labelbnkal.TabIndex = 8
        Me.Labelbnkal.Text = "0,00"
        Me.Labelbnkal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(10, 112)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(113, 19)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Bankalar :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelemalistop
        '
        Me.Labelemalistop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelemalistop.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelemalistop.Location = New System.Drawing.Point(125, 81)
        Me.Labelemalistop.Name = "Labelemalistop"
        Me.Labelemalistop.Size = New System.Drawing.Size(126, 20)
        Me.Labelemalistop.TabIndex = 6
        Me.Labelemalistop.Text = "0,00"
        Me.Labelemalistop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(10, 81)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 19)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Emt.Stok Değeri :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelakalistop
        '
        Me.Labelakalistop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelakalistop.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelakalistop.Location = New System.Drawing.Point(125, 50)
        Me.Labelakalistop.Name = "Labelakalistop"
        Me.Labelakalistop.Size = New System.Drawing.Size(126, 20)
        Me.Labelakalistop.TabIndex = 4
        Me.Labelakalistop.Text = "0,00"
        Me.Labelakalistop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(10, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(113, 19)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Akr.Stok Değeri :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelcatop
        '
        Me.Labelcatop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelcatop.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelcatop.Location = New System.Drawing.Point(125, 19)
        Me.Labelcatop.Name = "Labelcatop"
        Me.Labelcatop.Size = New System.Drawing.Size(126, 20)
        Me.Labelcatop.TabIndex = 2
        Me.Labelcatop.Text = "0,00"
        Me.Labelcatop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(10, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 19)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "C/H Alacaklar :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Labelnet)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(547, 40)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Labelnet
        '
        Me.Labelnet.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelnet.ForeColor = System.Drawing.Color.Red
        Me.Labelnet.Location = New System.Drawing.Point(272, 12)
        Me.Labelnet.Name = "Labelnet"
        Me.Labelnet.Size = New System.Drawing.Size(262, 22)
        Me.Labelnet.TabIndex = 1
        Me.Labelnet.Text = "0,00"
        Me.Labelnet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(284, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Net İşletme Sermayesi "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lvca)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(563, 330)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "C/H Alacak ve Borçlar "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lvca
        '
        Me.lvca.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xgrpx, Me.xalacakx, Me.xborcx})
        Me.lvca.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvca.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvca.FullRowSelect = True
        Me.lvca.GridLines = True
        Me.lvca.HideSelection = False
        Me.lvca.Location = New System.Drawing.Point(3, 3)
        Me.lvca.MultiSelect = False
        Me.lvca.Name = "lvca"
        Me.lvca.Size = New System.Drawing.Size(557, 324)
        Me.lvca.SmallImageList = Me.img24
        Me.lvca.TabIndex = 5
        Me.lvca.UseCompatibleStateImageBehavior = False
        Me.lvca.View = System.Windows.Forms.View.Details
        '
        'xgrpx
        '
        Me.xgrpx.Text = "Grup"
        Me.xgrpx.Width = 200
        '
        'xalacakx
        '
        Me.xalacakx.Text = "Alacak"
        Me.xalacakx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xalacakx.Width = 120
        '
        'xborcx
        '
        Me.xborcx.Text = "Borç"
        Me.xborcx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xborcx.Width = 120
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "p7_script_text.png")
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lvstok)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(563, 330)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Stoklar"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lvstok
        '
        Me.lvstok.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xgrupx, Me.xmiktarx, Me.xalistlx, Me.xsatisdegeriTL, Me.xgrpturx})
        Me.lvstok.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvstok.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvstok.FullRowSelect = True
        Me.lvstok.GridLines = True
        Me.lvstok.HideSelection = False
        Me.lvstok.Location = New System.Drawing.Point(3, 3)
        Me.lvstok.MultiSelect = False
        Me.lvstok.Name = "lvstok"
        Me.lvstok.Size = New System.Drawing.Size(557, 324)
        Me.lvstok.SmallImageList = Me.img24
        Me.lvstok.TabIndex = 6
        Me.lvstok.UseCompatibleStateImageBehavior = False
        Me.lvstok.View = System.Windows.Forms.View.Details
        '
        'xgrupx
        '
        Me.xgrupx.Text = "Grup"
        Me.xgrupx.Width = 200
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarx.Width = 110
        '
        'xalistlx
        '
        Me.xalistlx.Text = "Alış Değeri (TL)"
        Me.xalistlx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xalistlx.Width = 110
        '
        'xsatisdegeriTL
        '
        Me.xsatisdegeriTL.Text = "Satış Değeri (TL)"
        Me.xsatisdegeriTL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsatisdegeriTL.Width = 110
        '
        'xgrpturx
        '
        Me.xgrpturx.Text = "GrpTur"
        Me.xgrpturx.Width = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lvcek)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(563, 330)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Çek ve Senet"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lvcek
        '
        Me.lvcek.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xalceklex, Me.xtutarx, Me.xxxturxx})
        Me.lvcek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvcek.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvcek.FullRowSelect = True
        Me.lvcek.GridLines = True
        Me.lvcek.HideSelection = False
        Me.lvcek.Location = New System.Drawing.Point(3, 3)
        Me.lvcek.MultiSelect = False
        Me.lvcek.Name = "lvcek"
        Me.lvcek.Size = New System.Drawing.Size(557, 324)
        Me.lvcek.SmallImageList = Me.img24
        Me.lvcek.TabIndex = 7
        Me.lvcek.UseCompatibleStateImageBehavior = False
        Me.lvcek.View = System.Windows.Forms.View.Details
        '
        'xalceklex
        '
        Me.xalceklex.Text = "Çek Türü"
        Me.xalceklex.Width = 200
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar (TL)"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 110
        '
        'xxxturxx
        '
        Me.xxxturxx.Text = "Tür"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.lvkasa)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(563, 330)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Kasa ve Banka"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lvkasa
        '
        Me.lvkasa.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xturx, Me.xxxgrpx, Me.xbakiyex, Me.xvadelibakx})
        Me.lvkasa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvkasa.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvkasa.FullRowSelect = True
        Me.lvkasa.GridLines = True
        Me.lvkasa.HideSelection = False
        Me.lvkasa.Location = New System.Drawing.Point(3, 3)
        Me.lvkasa.MultiSelect = False
        Me.lvkasa.Name = "lvkasa"
        Me.lvkasa.Size = New System.Drawing.Size(557, 324)
        Me.lvkasa.SmallImageList = Me.img24
        Me.lvkasa.TabIndex = 7
        Me.lvkasa.UseCompatibleStateImageBehavior = False
        Me.lvkasa.View = System.Windows.Forms.View.Details
        '
        'xturx
        '
        Me.xturx.Text = "Tür"
        Me.xturx.Width = 80
        '
        'xxxgrpx
        '
        Me.xxxgrpx.Text = "Grup"
        Me.xxxgrpx.Width = 200
        '
        'xbakiyex
        '
        Me.xbakiyex.Text = "Güncel Bakiye"
        Me.xbakiyex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbakiyex.Width = 110
        '
        'xvadelibakx
        '
        Me.xvadelibakx.Text = "Vadeli Bakiye"
        Me.xvadelibakx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xvadelibakx.Width = 110
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.lvpers)
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(563, 330)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Personel Hesapları"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'lvpers
        '
        Me.lvpers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxgrpxxb, Me.xxxbakx})
        Me.lvpers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvpers.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvpers.FullRowSelect = True
        Me.lvpers.GridLines = True
        Me.lvpers.HideSelection = False
        Me.lvpers.Location = New System.Drawing.Point(3, 3)
        Me.lvpers.MultiSelect = False
        Me.lvpers.Name = "lvpers"
        Me.lvpers.Size = New System.Drawing.Size(557, 324)
        Me.lvpers.SmallImageList = Me.img24
        Me.lvpers.TabIndex = 7
        Me.lvpers.UseCompatibleStateImageBehavior = False
        Me.lvpers.View = System.Windows.Forms.View.Details
        '
        'xxgrpxxb
        '
        Me.xxgrpxxb.Text = "Grup"
        Me.xxgrpxxb.Width = 210
        '
        'xxxbakx
        '
        Me.xxxbakx.Text = "Bakiye"
        Me.xxxbakx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xxxbakx.Width = 110
        '
        'btnyazdir
        '
        Me.btnyazdir.Image = CType(resources.GetObject("btnyazdir.Image"), System.Drawing.Image)
        Me.btnyazdir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyazdir.Location = New System.Drawing.Point(410, 364)
        Me.btnyazdir.Name = "btnyazdir"
        Me.btnyazdir.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnyazdir.Size = New System.Drawing.Size(84, 28)
        Me.btnyazdir.TabIndex = 209
        Me.btnyazdir.Text = "&Yazdır"
        Me.btnyazdir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyazdir.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(497, 364)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 28)
        Me.btnkapat.TabIndex = 208
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'frm_netisletme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(577, 417)
        Me.Controls.Add(Me.btnyazdir)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_netisletme"
        Me.Text = "Net İşletme Sermayesi"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tlmesaj1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Labelnet As System.Windows.Forms.Label
    Friend WithEvents btnyazdir As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Labelprstop As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Labelalcek1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Labelksalkur As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Labelbnkal As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Labelemalistop As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Labelakalistop As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Labelcatop As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Labelpozittop As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Labelvercek1 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Labelcbtop As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Labelnegattop As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lvca As System.Windows.Forms.ListView
    Friend WithEvents lvstok As System.Windows.Forms.ListView
    Friend WithEvents lvcek As System.Windows.Forms.ListView
    Friend WithEvents lvkasa As System.Windows.Forms.ListView
    Friend WithEvents lvpers As System.Windows.Forms.ListView
    Friend WithEvents xgrpx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xalacakx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xborcx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgrupx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xalistlx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsatisdegeriTL As System.Windows.Forms.ColumnHeader
    Friend WithEvents xalceklex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxxgrpx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbakiyex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvadelibakx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxgrpxxb As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxxbakx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgrpturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxxturxx As System.Windows.Forms.ColumnHeader
End Class
