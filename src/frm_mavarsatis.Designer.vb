<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_mavarsatis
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_mavarsatis))
        Me.tstrip = New System.Windows.Forms.ToolStrip()
        Me.btnkapat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnsatisbitir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlli_mesaj = New System.Windows.Forms.ToolStripLabel()
        Me.btnbul = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblilk = New System.Windows.Forms.ToolStripLabel()
        Me.btnipiptal = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblmarmsg = New System.Windows.Forms.ToolStripLabel()
        Me.PanelUST = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lvbil = New System.Windows.Forms.ListView()
        Me.kodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lbltutar = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Paneluui_sol = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblstgrpint = New System.Windows.Forms.Label()
        Me.lblstguncelal = New System.Windows.Forms.Label()
        Me.lblstgrup = New System.Windows.Forms.Label()
        Me.lblst_kdvyuzde = New System.Windows.Forms.Label()
        Me.lblprskod = New System.Windows.Forms.Label()
        Me.lblstokkod = New System.Windows.Forms.Label()
        Me.lblvrdid = New System.Windows.Forms.Label()
        Me.lblvpersonel = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblvkasa = New System.Windows.Forms.Label()
        Me.cmbtur = New System.Windows.Forms.ComboBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblsatirtutar = New System.Windows.Forms.Label()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.txtbfiyat = New System.Windows.Forms.TextBox()
        Me.lblbirim = New System.Windows.Forms.Label()
        Me.lblmiktar = New System.Windows.Forms.Label()
        Me.lblstokad = New System.Windows.Forms.Label()
        Me.txtbarkod = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.img32 = New System.Windows.Forms.ImageList(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panelbekle = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xstkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbarkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbirimx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkdvyuzdex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsatirkdvx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstgrupx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xpuanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xguncelalisx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xcarpanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsaiax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lv2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lv3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.tstrip.SuspendLayout()
        Me.PanelUST.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Paneluui_sol.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panelbekle.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstrip
        '
        Me.tstrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tstrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tstrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnkapat, Me.ToolStripSeparator1, Me.btnsatisbitir, Me.ToolStripSeparator6, Me.tlli_mesaj, Me.btnbul, Me.ToolStripSeparator4, Me.ToolStripSeparator5, Me.ToolStripButton1, Me.ToolStripSeparator7, Me.lblilk, Me.btnipiptal, Me.ToolStripSeparator3, Me.ToolStripSeparator2, Me.lblmarmsg})
        Me.tstrip.Location = New System.Drawing.Point(0, 610)
        Me.tstrip.Name = "tstrip"
        Me.tstrip.Size = New System.Drawing.Size(1161, 31)
        Me.tstrip.TabIndex = 2
        Me.tstrip.Text = "ToolStrip1"
        '
        'btnkapat
        '
        Me.btnkapat.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(66, 28)
        Me.btnkapat.Text = "Kapa&t"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'btnsatisbitir
        '
        Me.btnsatisbitir.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnsatisbitir.Image = CType(resources.GetObject("btnsatisbitir.Image"), System.Drawing.Image)
        Me.btnsatisbitir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnsatisbitir.Name = "btnsatisbitir"
        Me.btnsatisbitir.Size = New System.Drawing.Size(88, 28)
        Me.btnsatisbitir.Text = "&Satış Bitir "
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 31)
        '
        'tlli_mesaj
        '
        Me.tlli_mesaj.Name = "tlli_mesaj"
        Me.tlli_mesaj.Size = New System.Drawing.Size(102, 28)
        Me.tlli_mesaj.Text = "0 Kayıt Listelendi."
        '
        'btnbul
        '
        Me.btnbul.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnbul.Image = CType(resources.GetObject("btnbul.Image"), System.Drawing.Image)
        Me.btnbul.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnbul.Name = "btnbul"
        Me.btnbul.Size = New System.Drawing.Size(81, 28)
        Me.btnbul.Text = "Ürün &Bul"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(83, 28)
        Me.ToolStripButton1.Text = "Fiyat Gör"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 31)
        '
        'lblilk
        '
        Me.lblilk.Name = "lblilk"
        Me.lblilk.Size = New System.Drawing.Size(14, 28)
        Me.lblilk.Text = "0"
        Me.lblilk.Visible = False
        '
        'btnipiptal
        '
        Me.btnipiptal.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnipiptal.Image = CType(resources.GetObject("btnipiptal.Image"), System.Drawing.Image)
        Me.btnipiptal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnipiptal.Name = "btnipiptal"
        Me.btnipiptal.Size = New System.Drawing.Size(127, 28)
        Me.btnipiptal.Text = "INPOS Satış İptal"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'lblmarmsg
        '
        Me.lblmarmsg.Name = "lblmarmsg"
        Me.lblmarmsg.Size = New System.Drawing.Size(14, 28)
        Me.lblmarmsg.Text = "*"
        '
        'PanelUST
        '
        Me.PanelUST.Controls.Add(Me.Panel3)
        Me.PanelUST.Controls.Add(Me.Panel2)
        Me.PanelUST.Controls.Add(Me.Panel1)
        Me.PanelUST.Controls.Add(Me.Paneluui_sol)
        Me.PanelUST.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelUST.Location = New System.Drawing.Point(0, 0)
        Me.PanelUST.Name = "PanelUST"
        Me.PanelUST.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.PanelUST.Size = New System.Drawing.Size(1161, 106)
        Me.PanelUST.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(506, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(640, 106)
        Me.Panel3.TabIndex = 3
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.lvbil)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(165, 106)
        Me.Panel7.TabIndex = 19
        '
        'lvbil
        '
        Me.lvbil.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lvbil.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvbil.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.kodx, Me.xadx, Me.xsatx})
        Me.lvbil.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvbil.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lvbil.FullRowSelect = True
        Me.lvbil.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvbil.HideSelection = False
        Me.lvbil.Location = New System.Drawing.Point(-1, 6)
        Me.lvbil.Name = "lvbil"
        Me.lvbil.Size = New System.Drawing.Size(167, 92)
        Me.lvbil.TabIndex = 18
        Me.lvbil.UseCompatibleStateImageBehavior = False
        Me.lvbil.View = System.Windows.Forms.View.Details
        '
        'kodx
        '
        Me.kodx.Text = "Kod"
        Me.kodx.Width = 0
        '
        'xadx
        '
        Me.xadx.Text = "Ürün"
        Me.xadx.Width = 100
        '
        'xsatx
        '
        Me.xsatx.Text = "Satılan"
        Me.xsatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsatx.Width = 42
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.lbltutar)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 10, 0, 10)
        Me.Panel4.Size = New System.Drawing.Size(640, 106)
        Me.Panel4.TabIndex = 2
        '
        'lbltutar
        '
        Me.lbltutar.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lbltutar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbltutar.Font = New System.Drawing.Font("Times New Roman", 60.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltutar.ForeColor = System.Drawing.Color.White
        Me.lbltutar.Location = New System.Drawing.Point(0, 10)
        Me.lbltutar.Name = "lbltutar"
        Me.lbltutar.Size = New System.Drawing.Size(603, 86)
        Me.lbltutar.TabIndex = 3
        Me.lbltutar.Text = "0,00"
        Me.lbltutar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(603, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 86)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "TL"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(1146, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(13, 106)
        Me.Panel2.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(497, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(9, 106)
        Me.Panel1.TabIndex = 1
        '
        'Paneluui_sol
        '
        Me.Paneluui_sol.BackgroundImage = CType(resources.GetObject("Paneluui_sol.BackgroundImage"), System.Drawing.Image)
        Me.Paneluui_sol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Paneluui_sol.Controls.Add(Me.GroupBox1)
        Me.Paneluui_sol.Controls.Add(Me.lblvpersonel)
        Me.Paneluui_sol.Controls.Add(Me.PictureBox1)
        Me.Paneluui_sol.Controls.Add(Me.lblvkasa)
        Me.Paneluui_sol.Controls.Add(Me.cmbtur)
        Me.Paneluui_sol.Dock = System.Windows.Forms.DockStyle.Left
        Me.Paneluui_sol.Location = New System.Drawing.Point(0, 0)
        Me.Paneluui_sol.Name = "Paneluui_sol"
        Me.Paneluui_sol.Size = New System.Drawing.Size(497, 106)
        Me.Paneluui_sol.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.lblstgrpint)
        Me.GroupBox1.Controls.Add(Me.lblstguncelal)
        Me.GroupBox1.Controls.Add(Me.lblstgrup)
        Me.GroupBox1.Controls.Add(Me.lblst_kdvyuzde)
        Me.GroupBox1.Controls.Add(Me.lblprskod)
        Me.GroupBox1.Controls.Add(Me.lblstokkod)
        Me.GroupBox1.Controls.Add(Me.lblvrdid)
        Me.GroupBox1.Location = New System.Drawing.Point(342, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(138, 33)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'lblstgrpint
        '
        Me.lblstgrpint.AutoSize = True
        Me.lblstgrpint.Location = New System.Drawing.Point(75, 27)
        Me.lblstgrpint.Name = "lblstgrpint"
        Me.lblstgrpint.Size = New System.Drawing.Size(13, 13)
        Me.lblstgrpint.TabIndex = 10
        Me.lblstgrpint.Text = "0"
        Me.lblstgrpint.Visible = False
        '
        'lblstguncelal
        '
        Me.lblstguncelal.AutoSize = True
        Me.lblstguncelal.Location = New System.Drawing.Point(56, 51)
        Me.lblstguncelal.Name = "lblstguncelal"
        Me.lblstguncelal.Size = New System.Drawing.Size(13, 13)
        Me.lblstguncelal.TabIndex = 9
        Me.lblstguncelal.Text = "0"
        Me.lblstguncelal.Visible = False
        '
        'lblstgrup
        '
        Me.lblstgrup.AutoSize = True
        Me.lblstgrup.Location = New System.Drawing.Point(37, 51)
        Me.lblstgrup.Name = "lblstgrup"
        Me.lblstgrup.Size = New System.Drawing.Size(13, 13)
        Me.lblstgrup.TabIndex = 8
        Me.lblstgrup.Text = "0"
        '
        'lblst_kdvyuzde
        '
        Me.lblst_kdvyuzde.AutoSize = True
        Me.lblst_kdvyuzde.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblst_kdvyuzde.Location = New System.Drawing.Point(18, 51)
        Me.lblst_kdvyuzde.Name = "lblst_kdvyuzde"
        Me.lblst_kdvyuzde.Size = New System.Drawing.Size(13, 13)
        Me.lblst_kdvyuzde.TabIndex = 7
        Me.lblst_kdvyuzde.Text = "0"
        '
        'lblprskod
        '
        Me.lblprskod.AutoSize = True
        Me.lblprskod.Location = New System.Drawing.Point(56, 27)
        Me.lblprskod.Name = "lblprskod"
        Me.lblprskod.Size = New System.Drawing.Size(13, 13)
        Me.lblprskod.TabIndex = 5
        Me.lblprskod.Text = "0"
        Me.lblprskod.Visible = False
        '
        'lblstokkod
        '
        Me.lblstokkod.AutoSize = True
        Me.lblstokkod.Location = New System.Drawing.Point(37, 27)
        Me.lblstokkod.Name = "lblstokkod"
        Me.lblstokkod.Size = New System.Drawing.Size(13, 13)
        Me.lblstokkod.TabIndex = 6
        Me.lblstokkod.Text = "0"
        Me.lblstokkod.Visible = False
        '
        'lblvrdid
        '
        Me.lblvrdid.AutoSize = True
        Me.lblvrdid.BackColor = System.Drawing.SystemColors.Control
        Me.lblvrdid.Location = New System.Drawing.Point(18, 27)
        Me.lblvrdid.Name = "lblvrdid"
        Me.lblvrdid.Size = New System.Drawing.Size(13, 13)
        Me.lblvrdid.TabIndex = 4
        Me.lblvrdid.Text = "0"
        Me.lblvrdid.Visible = False
        '
        'lblvpersonel
        '
        Me.lblvpersonel.BackColor = System.Drawing.Color.Transparent
        Me.lblvpersonel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblvpersonel.ForeColor = System.Drawing.Color.White
        Me.lblvpersonel.Location = New System.Drawing.Point(283, 71)
        Me.lblvpersonel.Name = "lblvpersonel"
        Me.lblvpersonel.Size = New System.Drawing.Size(197, 21)
        Me.lblvpersonel.TabIndex = 3
        Me.lblvpersonel.Text = "PERSONEL"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(244, 64)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(33, 33)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'lblvkasa
        '
        Me.lblvkasa.BackColor = System.Drawing.Color.Transparent
        Me.lblvkasa.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblvkasa.ForeColor = System.Drawing.Color.White
        Me.lblvkasa.Location = New System.Drawing.Point(230, 26)
        Me.lblvkasa.Name = "lblvkasa"
        Me.lblvkasa.Size = New System.Drawing.Size(105, 21)
        Me.lblvkasa.TabIndex = 1
        Me.lblvkasa.Text = "KASA - 1"
        '
        'cmbtur
        '
        Me.cmbtur.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.cmbtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtur.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbtur.FormattingEnabled = True
        Me.cmbtur.Location = New System.Drawing.Point(7, 68)
        Me.cmbtur.Name = "cmbtur"
        Me.cmbtur.Size = New System.Drawing.Size(222, 27)
        Me.cmbtur.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Panel5.Controls.Add(Me.lblsatirtutar)
        Me.Panel5.Controls.Add(Me.btnekle)
        Me.Panel5.Controls.Add(Me.txtbfiyat)
        Me.Panel5.Controls.Add(Me.lblbirim)
        Me.Panel5.Controls.Add(Me.lblmiktar)
        Me.Panel5.Controls.Add(Me.lblstokad)
        Me.Panel5.Controls.Add(Me.txtbarkod)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1155, 26)
        Me.Panel5.TabIndex = 4
        '
        'lblsatirtutar
        '
        Me.lblsatirtutar.BackColor = System.Drawing.Color.Transparent
        Me.lblsatirtutar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblsatirtutar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblsatirtutar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblsatirtutar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblsatirtutar.Location = New System.Drawing.Point(954, 0)
        Me.lblsatirtutar.Name = "lblsatirtutar"
        Me.lblsatirtutar.Size = New System.Drawing.Size(169, 26)
        Me.lblsatirtutar.TabIndex = 8
        Me.lblsatirtutar.Text = "0,00"
        Me.lblsatirtutar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnekle
        '
        Me.btnekle.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.Location = New System.Drawing.Point(1123, 0)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(32, 26)
        Me.btnekle.TabIndex = 3
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'txtbfiyat
        '
        Me.txtbfiyat.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtbfiyat.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbfiyat.Location = New System.Drawing.Point(850, 0)
        Me.txtbfiyat.Name = "txtbfiyat"
        Me.txtbfiyat.Size = New System.Drawing.Size(104, 27)
        Me.txtbfiyat.TabIndex = 2
        '
        'lblbirim
        '
        Me.lblbirim.BackColor = System.Drawing.Color.Transparent
        Me.lblbirim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblbirim.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblbirim.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblbirim.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblbirim.Location = New System.Drawing.Point(789, 0)
        Me.lblbirim.Name = "lblbirim"
        Me.lblbirim.Size = New System.Drawing.Size(61, 26)
        Me.lblbirim.TabIndex = 6
        Me.lblbirim.Text = "ADET"
        Me.lblbirim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblmiktar
        '
        Me.lblmiktar.BackColor = System.Drawing.Color.Transparent
        Me.lblmiktar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmiktar.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblmiktar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblmiktar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblmiktar.Location = New System.Drawing.Point(729, 0)
        Me.lblmiktar.Name = "lblmiktar"
        Me.lblmiktar.Size = New System.Drawing.Size(60, 26)
        Me.lblmiktar.TabIndex = 5
        Me.lblmiktar.Text = "1"
        Me.lblmiktar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblstokad
        '
        Me.lblstokad.BackColor = System.Drawing.Color.Transparent
        Me.lblstokad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblstokad.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblstokad.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblstokad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblstokad.Location = New System.Drawing.Point(230, 0)
        Me.lblstokad.Name = "lblstokad"
        Me.lblstokad.Size = New System.Drawing.Size(499, 26)
        Me.lblstokad.TabIndex = 4
        Me.lblstokad.Text = "ÜRÜN SEÇİMİ"
        Me.lblstokad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtbarkod
        '
        Me.txtbarkod.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtbarkod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbarkod.Location = New System.Drawing.Point(0, 0)
        Me.txtbarkod.Name = "txtbarkod"
        Me.txtbarkod.Size = New System.Drawing.Size(230, 27)
        Me.txtbarkod.TabIndex = 1
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel5)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 106)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel6.Size = New System.Drawing.Size(1161, 32)
        Me.Panel6.TabIndex = 5
        '
        'img32
        '
        Me.img32.ImageStream = CType(resources.GetObject("img32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img32.TransparentColor = System.Drawing.Color.Transparent
        Me.img32.Images.SetKeyName(0, "p6_tahsilat.png")
        Me.img32.Images.SetKeyName(1, "p6_vost.png")
        Me.img32.Images.SetKeyName(2, "1310507379_old-edit-undo.png")
        Me.img32.Images.SetKeyName(3, "1352537537_list-remove.png")
        Me.img32.Images.SetKeyName(4, "1352537541_insert-object.png")
        Me.img32.Images.SetKeyName(5, "111_green01.png")
        Me.img32.Images.SetKeyName(6, "222_green01.png")
        Me.img32.Images.SetKeyName(7, "333_green01.png")
        Me.img32.Images.SetKeyName(8, "111_red01.png")
        Me.img32.Images.SetKeyName(9, "222_red01.png")
        Me.img32.Images.SetKeyName(10, "333_red01.png")
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 606)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1161, 4)
        Me.Panel8.TabIndex = 24
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TabControl1.ImageList = Me.img24
        Me.TabControl1.ItemSize = New System.Drawing.Size(62, 26)
        Me.TabControl1.Location = New System.Drawing.Point(0, 138)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1161, 468)
        Me.TabControl1.TabIndex = 25
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panelbekle)
        Me.TabPage1.Controls.Add(Me.lv1)
        Me.TabPage1.ImageIndex = 3
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1153, 434)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Satış-1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panelbekle
        '
        Me.Panelbekle.BackColor = System.Drawing.Color.Red
        Me.Panelbekle.Controls.Add(Me.Label2)
        Me.Panelbekle.Location = New System.Drawing.Point(164, 56)
        Me.Panelbekle.Name = "Panelbekle"
        Me.Panelbekle.Padding = New System.Windows.Forms.Padding(2)
        Me.Panelbekle.Size = New System.Drawing.Size(391, 29)
        Me.Panelbekle.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(2, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(387, 25)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "YAZARKASAYA BAĞLANILIYOR.. LÜTFEN BEKLEYİNİZ.."
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xstkodx, Me.xbarkodx, Me.xstkadx, Me.xmiktarx, Me.xbirimx, Me.xbfiyatx, Me.xtutarx, Me.xkdvyuzdex, Me.xsatirkdvx, Me.xstgrupx, Me.xpuanx, Me.xguncelalisx, Me.xcarpanx, Me.xsaiax})
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(3, 3)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(1147, 428)
        Me.lv1.SmallImageList = Me.img32
        Me.lv1.TabIndex = 23
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xstkodx
        '
        Me.xstkodx.Text = "..."
        Me.xstkodx.Width = 34
        '
        'xbarkodx
        '
        Me.xbarkodx.Text = "Barkod"
        Me.xbarkodx.Width = 190
        '
        'xstkadx
        '
        Me.xstkadx.Text = "Stok Adı"
        Me.xstkadx.Width = 499
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarx.Width = 62
        '
        'xbirimx
        '
        Me.xbirimx.Text = "Birim"
        '
        'xbfiyatx
        '
        Me.xbfiyatx.Text = "B.Fiyat"
        Me.xbfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbfiyatx.Width = 104
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 170
        '
        'xkdvyuzdex
        '
        Me.xkdvyuzdex.Text = "KDV %"
        Me.xkdvyuzdex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xkdvyuzdex.Width = 0
        '
        'xsatirkdvx
        '
        Me.xsatirkdvx.Text = "Satır KDVsi"
        Me.xsatirkdvx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsatirkdvx.Width = 0
        '
        'xstgrupx
        '
        Me.xstgrupx.Text = "Grup"
        Me.xstgrupx.Width = 0
        '
        'xpuanx
        '
        Me.xpuanx.Text = "Puan"
        Me.xpuanx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xpuanx.Width = 0
        '
        'xguncelalisx
        '
        Me.xguncelalisx.Text = "Güncel Alış"
        Me.xguncelalisx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xguncelalisx.Width = 0
        '
        'xcarpanx
        '
        Me.xcarpanx.Text = "Çarpan"
        Me.xcarpanx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xcarpanx.Width = 0
        '
        'xsaiax
        '
        Me.xsaiax.Text = "SI"
        Me.xsaiax.Width = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lv2)
        Me.TabPage2.ImageIndex = 4
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1153, 434)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Satış-2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lv2
        '
        Me.lv2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14})
        Me.lv2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lv2.FullRowSelect = True
        Me.lv2.GridLines = True
        Me.lv2.HideSelection = False
        Me.lv2.Location = New System.Drawing.Point(3, 3)
        Me.lv2.Name = "lv2"
        Me.lv2.Size = New System.Drawing.Size(1147, 428)
        Me.lv2.SmallImageList = Me.img32
        Me.lv2.TabIndex = 24
        Me.lv2.UseCompatibleStateImageBehavior = False
        Me.lv2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "..."
        Me.ColumnHeader1.Width = 34
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Barkod"
        Me.ColumnHeader2.Width = 190
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Stok Adı"
        Me.ColumnHeader3.Width = 499
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Miktar"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 62
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Birim"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "B.Fiyat"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 104
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Tutar"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 170
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "KDV %"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Satır KDVsi"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 0
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Grup"
        Me.ColumnHeader10.Width = 0
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Puan"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 0
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Güncel Alış"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader12.Width = 0
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Çarpan"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 0
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "SI"
        Me.ColumnHeader14.Width = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lv3)
        Me.TabPage3.ImageIndex = 5
        Me.TabPage3.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1153, 434)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Satış-3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lv3
        '
        Me.lv3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28})
        Me.lv3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lv3.FullRowSelect = True
        Me.lv3.GridLines = True
        Me.lv3.HideSelection = False
        Me.lv3.Location = New System.Drawing.Point(3, 3)
        Me.lv3.Name = "lv3"
        Me.lv3.Size = New System.Drawing.Size(1147, 428)
        Me.lv3.SmallImageList = Me.img32
        Me.lv3.TabIndex = 25
        Me.lv3.UseCompatibleStateImageBehavior = False
        Me.lv3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "..."
        Me.ColumnHeader15.Width = 34
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Barkod"
        Me.ColumnHeader16.Width = 190
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Stok Adı"
        Me.ColumnHeader17.Width = 499
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Miktar"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader18.Width = 62
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Birim"
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "B.Fiyat"
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader20.Width = 104
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Tutar"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader21.Width = 170
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "KDV %"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader22.Width = 0
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Satır KDVsi"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader23.Width = 0
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Grup"
        Me.ColumnHeader24.Width = 0
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Puan"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader25.Width = 0
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Güncel Alış"
        Me.ColumnHeader26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader26.Width = 0
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Çarpan"
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader27.Width = 0
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "SI"
        Me.ColumnHeader28.Width = 0
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "111_red01.png")
        Me.img24.Images.SetKeyName(1, "222_red01.png")
        Me.img24.Images.SetKeyName(2, "333_red01.png")
        Me.img24.Images.SetKeyName(3, "111_green01.png")
        Me.img24.Images.SetKeyName(4, "222_green01.png")
        Me.img24.Images.SetKeyName(5, "333_green01.png")
        '
        'frm_mavarsatis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1161, 641)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.PanelUST)
        Me.Controls.Add(Me.tstrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_mavarsatis"
        Me.Text = "Perakende Satış"
        Me.tstrip.ResumeLayout(False)
        Me.tstrip.PerformLayout()
        Me.PanelUST.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Paneluui_sol.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panelbekle.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tstrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnkapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnsatisbitir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlli_mesaj As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnbul As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblilk As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PanelUST As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Paneluui_sol As System.Windows.Forms.Panel
    Friend WithEvents cmbtur As System.Windows.Forms.ComboBox
    Friend WithEvents lblvpersonel As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblvkasa As System.Windows.Forms.Label
    Friend WithEvents lblvrdid As System.Windows.Forms.Label
    Friend WithEvents lblprskod As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lbltutar As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents img32 As System.Windows.Forms.ImageList
    Friend WithEvents txtbarkod As System.Windows.Forms.TextBox
    Friend WithEvents lblstokkod As System.Windows.Forms.Label
    Friend WithEvents txtbfiyat As System.Windows.Forms.TextBox
    Friend WithEvents lblbirim As System.Windows.Forms.Label
    Friend WithEvents lblmiktar As System.Windows.Forms.Label
    Friend WithEvents lblstokad As System.Windows.Forms.Label
    Friend WithEvents lblsatirtutar As System.Windows.Forms.Label
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblstgrup As System.Windows.Forms.Label
    Friend WithEvents lblst_kdvyuzde As System.Windows.Forms.Label
    Friend WithEvents lblstguncelal As System.Windows.Forms.Label
    Friend WithEvents lblstgrpint As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents lvbil As System.Windows.Forms.ListView
    Friend WithEvents kodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xstkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbarkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbirimx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkdvyuzdex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsatirkdvx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstgrupx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xpuanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xguncelalisx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xcarpanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsaiax As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lv2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lv3 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblmarmsg As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnipiptal As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panelbekle As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
