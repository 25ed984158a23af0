<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_chvadefarki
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_chvadefarki))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbuygturu = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtgunlukyuzde = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtaylikyuzde = New System.Windows.Forms.TextBox()
        Me.btnlistele = New System.Windows.Forms.Button()
        Me.chk_ekack = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtyenivade = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dtvade = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbfistur = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbvf = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbsnf = New System.Windows.Forms.ComboBox()
        Me.cmbgrp = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.pbbar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xadunvanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvadetarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgecikgunx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgecikayx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbelgenox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xborcxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbelgeidx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvadefarktutx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xyeniborcc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblfissayi = New System.Windows.Forms.Label()
        Me.Labelfark = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Labeleborc = New System.Windows.Forms.Label()
        Me.Labelyborc = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupAA = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lvc = New System.Windows.Forms.ListView()
        Me.xxkodxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxaciklamaxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxtutarxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblggkod = New System.Windows.Forms.Label()
        Me.dtorg = New System.Windows.Forms.DateTimePicker()
        Me.xgrintxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsnfintxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupAA.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbuygturu)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtgunlukyuzde)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtaylikyuzde)
        Me.GroupBox1.Controls.Add(Me.btnlistele)
        Me.GroupBox1.Controls.Add(Me.chk_ekack)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.dtyenivade)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.dtvade)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmbfistur)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmbvf)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbsnf)
        Me.GroupBox1.Controls.Add(Me.cmbgrp)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1091, 114)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'cmbuygturu
        '
        Me.cmbuygturu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbuygturu.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbuygturu.FormattingEnabled = True
        Me.cmbuygturu.Location = New System.Drawing.Point(542, 81)
        Me.cmbuygturu.Name = "cmbuygturu"
        Me.cmbuygturu.Size = New System.Drawing.Size(143, 22)
        Me.cmbuygturu.TabIndex = 200
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(421, 83)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 17)
        Me.Label7.TabIndex = 201
        Me.Label7.Text = "Uygulama Türü :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtgunlukyuzde
        '
        Me.txtgunlukyuzde.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtgunlukyuzde.ForeColor = System.Drawing.Color.Maroon
        Me.txtgunlukyuzde.Location = New System.Drawing.Point(763, 19)
        Me.txtgunlukyuzde.MaxLength = 5
        Me.txtgunlukyuzde.Name = "txtgunlukyuzde"
        Me.txtgunlukyuzde.Size = New System.Drawing.Size(86, 22)
        Me.txtgunlukyuzde.TabIndex = 199
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(641, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(118, 17)
        Me.Label6.TabIndex = 198
        Me.Label6.Text = "Günlük Vade F.% :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtaylikyuzde
        '
        Me.txtaylikyuzde.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtaylikyuzde.ForeColor = System.Drawing.Color.Maroon
        Me.txtaylikyuzde.Location = New System.Drawing.Point(542, 18)
        Me.txtaylikyuzde.MaxLength = 5
        Me.txtaylikyuzde.Name = "txtaylikyuzde"
        Me.txtaylikyuzde.Size = New System.Drawing.Size(86, 22)
        Me.txtaylikyuzde.TabIndex = 5
        '
        'btnlistele
        '
        Me.btnlistele.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnlistele.Image = CType(resources.GetObject("btnlistele.Image"), System.Drawing.Image)
        Me.btnlistele.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnlistele.Location = New System.Drawing.Point(953, 19)
        Me.btnlistele.Name = "btnlistele"
        Me.btnlistele.Padding = New System.Windows.Forms.Padding(0, 5, 0, 10)
        Me.btnlistele.Size = New System.Drawing.Size(128, 84)
        Me.btnlistele.TabIndex = 12
        Me.btnlistele.Text = "İncele"
        Me.btnlistele.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnlistele.UseVisualStyleBackColor = True
        '
        'chk_ekack
        '
        Me.chk_ekack.AutoSize = True
        Me.chk_ekack.Location = New System.Drawing.Point(763, 79)
        Me.chk_ekack.Name = "chk_ekack"
        Me.chk_ekack.Size = New System.Drawing.Size(175, 17)
        Me.chk_ekack.TabIndex = 9
        Me.chk_ekack.Text = "Vade Farkı Günlük Hesaplansın"
        Me.chk_ekack.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(658, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 17)
        Me.Label5.TabIndex = 196
        Me.Label5.Text = "Yeni Vadesi :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtyenivade
        '
        Me.dtyenivade.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtyenivade.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtyenivade.Location = New System.Drawing.Point(763, 50)
        Me.dtyenivade.Name = "dtyenivade"
        Me.dtyenivade.Size = New System.Drawing.Size(86, 23)
        Me.dtyenivade.TabIndex = 7
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(451, 52)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 17)
        Me.Label22.TabIndex = 193
        Me.Label22.Text = "Vade Tarihi :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtvade
        '
        Me.dtvade.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtvade.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtvade.Location = New System.Drawing.Point(542, 50)
        Me.dtvade.Name = "dtvade"
        Me.dtvade.Size = New System.Drawing.Size(86, 23)
        Me.dtvade.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(437, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 17)
        Me.Label3.TabIndex = 191
        Me.Label3.Text = "Aylık Vade F.%:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbfistur
        '
        Me.cmbfistur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbfistur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbfistur.FormattingEnabled = True
        Me.cmbfistur.Location = New System.Drawing.Point(96, 81)
        Me.cmbfistur.Name = "cmbfistur"
        Me.cmbfistur.Size = New System.Drawing.Size(143, 22)
        Me.cmbfistur.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(8, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 17)
        Me.Label2.TabIndex = 189
        Me.Label2.Text = "İşlem Türü :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbvf
        '
        Me.cmbvf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbvf.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbvf.FormattingEnabled = True
        Me.cmbvf.Location = New System.Drawing.Point(96, 50)
        Me.cmbvf.Name = "cmbvf"
        Me.cmbvf.Size = New System.Drawing.Size(292, 22)
        Me.cmbvf.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(8, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 17)
        Me.Label1.TabIndex = 187
        Me.Label1.Text = "Vade F.Kartı :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbsnf
        '
        Me.cmbsnf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsnf.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbsnf.FormattingEnabled = True
        Me.cmbsnf.Location = New System.Drawing.Point(245, 19)
        Me.cmbsnf.Name = "cmbsnf"
        Me.cmbsnf.Size = New System.Drawing.Size(143, 22)
        Me.cmbsnf.TabIndex = 2
        '
        'cmbgrp
        '
        Me.cmbgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgrp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbgrp.FormattingEnabled = True
        Me.cmbgrp.Location = New System.Drawing.Point(96, 19)
        Me.cmbgrp.Name = "cmbgrp"
        Me.cmbgrp.Size = New System.Drawing.Size(143, 22)
        Me.cmbgrp.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(8, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 17)
        Me.Label4.TabIndex = 184
        Me.Label4.Text = "Grup / Sınıf :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pbbar, Me.ToolStripStatusLabel1, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 573)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1104, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'pbbar
        '
        Me.pbbar.Name = "pbbar"
        Me.pbbar.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel1
        '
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
        'lv1
        '
        Me.lv1.CheckBoxes = True
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkodx, Me.xadunvanx, Me.xvadetarx, Me.xgecikgunx, Me.xgecikayx, Me.xbelgenox, Me.xborcxx, Me.xturx, Me.xbelgeidx, Me.xvadefarktutx, Me.xyeniborcc})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(6, 121)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(1091, 402)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 24
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xkodx
        '
        Me.xkodx.Text = "..."
        Me.xkodx.Width = 26
        '
        'xadunvanx
        '
        Me.xadunvanx.Text = "C/H Ad-Ünvan"
        Me.xadunvanx.Width = 240
        '
        'xvadetarx
        '
        Me.xvadetarx.Text = "Vade Tarihi"
        Me.xvadetarx.Width = 110
        '
        'xgecikgunx
        '
        Me.xgecikgunx.Text = "Gecikme (Gün)"
        Me.xgecikgunx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xgecikgunx.Width = 100
        '
        'xgecikayx
        '
        Me.xgecikayx.Text = "Gecikme (Ay)"
        Me.xgecikayx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xgecikayx.Width = 90
        '
        'xbelgenox
        '
        Me.xbelgenox.Text = "Belge No"
        Me.xbelgenox.Width = 90
        '
        'xborcxx
        '
        Me.xborcxx.Text = "Borç"
        Me.xborcxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xborcxx.Width = 80
        '
        'xturx
        '
        Me.xturx.Text = "Tür"
        Me.xturx.Width = 120
        '
        'xbelgeidx
        '
        Me.xbelgeidx.Text = "Belge ID"
        Me.xbelgeidx.Width = 0
        '
        'xvadefarktutx
        '
        Me.xvadefarktutx.Text = "V.Fark Tutarı"
        Me.xvadefarktutx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xvadefarktutx.Width = 90
        '
        'xyeniborcc
        '
        Me.xyeniborcc.Text = "Yeni Borç"
        Me.xyeniborcc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xyeniborcc.Width = 100
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 529)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 17)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "İşlem Sayısı"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblfissayi
        '
        Me.lblfissayi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblfissayi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblfissayi.Location = New System.Drawing.Point(6, 549)
        Me.lblfissayi.Name = "lblfissayi"
        Me.lblfissayi.Size = New System.Drawing.Size(69, 17)
        Me.lblfissayi.TabIndex = 26
        Me.lblfissayi.Text = "0"
        Me.lblfissayi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Labelfark
        '
        Me.Labelfark.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelfark.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelfark.ForeColor = System.Drawing.Color.Red
        Me.Labelfark.Location = New System.Drawing.Point(321, 549)
        Me.Labelfark.Name = "Labelfark"
        Me.Labelfark.Size = New System.Drawing.Size(117, 17)
        Me.Labelfark.TabIndex = 32
        Me.Labelfark.Text = "0"
        Me.Labelfark.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(80, 529)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 17)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Borç Toplam"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(321, 529)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(117, 17)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "Fark (Gelir)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labeleborc
        '
        Me.Labeleborc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labeleborc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labeleborc.ForeColor = System.Drawing.Color.Blue
        Me.Labeleborc.Location = New System.Drawing.Point(80, 549)
        Me.Labeleborc.Name = "Labeleborc"
        Me.Labeleborc.Size = New System.Drawing.Size(116, 17)
        Me.Labeleborc.TabIndex = 28
        Me.Labeleborc.Text = "0"
        Me.Labeleborc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelyborc
        '
        Me.Labelyborc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelyborc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelyborc.ForeColor = System.Drawing.Color.Red
        Me.Labelyborc.Location = New System.Drawing.Point(201, 549)
        Me.Labelyborc.Name = "Labelyborc"
        Me.Labelyborc.Size = New System.Drawing.Size(115, 17)
        Me.Labelyborc.TabIndex = 30
        Me.Labelyborc.Text = "0"
        Me.Labelyborc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(201, 529)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(115, 17)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Yeni Borç Toplam"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(938, 530)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(79, 30)
        Me.btnkaydet.TabIndex = 33
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(1023, 530)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 30)
        Me.btnkapat.TabIndex = 34
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(703, 530)
        Me.Button1.Name = "Button1"
        Me.Button1.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Button1.Size = New System.Drawing.Size(229, 30)
        Me.Button1.TabIndex = 35
        Me.Button1.Text = "İşlem Sonu Cari Hareketleri Ön İzleme"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupAA
        '
        Me.GroupAA.Controls.Add(Me.Button2)
        Me.GroupAA.Controls.Add(Me.lvc)
        Me.GroupAA.Location = New System.Drawing.Point(352, 301)
        Me.GroupAA.Name = "GroupAA"
        Me.GroupAA.Size = New System.Drawing.Size(665, 212)
        Me.GroupAA.TabIndex = 36
        Me.GroupAA.TabStop = False
        Me.GroupAA.Text = "İşlem Sonu Cari Hareketleri"
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(585, 177)
        Me.Button2.Name = "Button2"
        Me.Button2.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Button2.Size = New System.Drawing.Size(74, 30)
        Me.Button2.TabIndex = 35
        Me.Button2.Text = "Kapa&t"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lvc
        '
        Me.lvc.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxkodxx, Me.xchadx, Me.xxaciklamaxx, Me.xxtutarxx, Me.xgrintxx, Me.xsnfintxx})
        Me.lvc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvc.FullRowSelect = True
        Me.lvc.GridLines = True
        Me.lvc.HideSelection = False
        Me.lvc.Location = New System.Drawing.Point(6, 19)
        Me.lvc.MultiSelect = False
        Me.lvc.Name = "lvc"
        Me.lvc.Size = New System.Drawing.Size(653, 152)
        Me.lvc.SmallImageList = Me.img24
        Me.lvc.TabIndex = 14
        Me.lvc.UseCompatibleStateImageBehavior = False
        Me.lvc.View = System.Windows.Forms.View.Details
        '
        'xxkodxx
        '
        Me.xxkodxx.Text = "Kısa Kod"
        '
        'xchadx
        '
        Me.xchadx.Text = "C/H Ünvan"
        Me.xchadx.Width = 240
        '
        'xxaciklamaxx
        '
        Me.xxaciklamaxx.Text = "Açıklama"
        Me.xxaciklamaxx.Width = 240
        '
        'xxtutarxx
        '
        Me.xxtutarxx.Text = "Tutar"
        Me.xxtutarxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xxtutarxx.Width = 70
        '
        'lblggkod
        '
        Me.lblggkod.AutoSize = True
        Me.lblggkod.Location = New System.Drawing.Point(475, 541)
        Me.lblggkod.Name = "lblggkod"
        Me.lblggkod.Size = New System.Drawing.Size(13, 13)
        Me.lblggkod.TabIndex = 37
        Me.lblggkod.Text = "0"
        Me.lblggkod.Visible = False
        '
        'dtorg
        '
        Me.dtorg.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtorg.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtorg.Location = New System.Drawing.Point(512, 537)
        Me.dtorg.Name = "dtorg"
        Me.dtorg.Size = New System.Drawing.Size(86, 23)
        Me.dtorg.TabIndex = 38
        Me.dtorg.Visible = False
        '
        'xgrintxx
        '
        Me.xgrintxx.Text = "GR INT"
        '
        'xsnfintxx
        '
        Me.xsnfintxx.Text = "SN INT"
        '
        'frm_chvadefarki
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1104, 595)
        Me.Controls.Add(Me.dtorg)
        Me.Controls.Add(Me.lblggkod)
        Me.Controls.Add(Me.GroupAA)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblfissayi)
        Me.Controls.Add(Me.Labelfark)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Labeleborc)
        Me.Controls.Add(Me.Labelyborc)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_chvadefarki"
        Me.Text = "C/H Vade Farkı Uygulaması"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupAA.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnlistele As System.Windows.Forms.Button
    Friend WithEvents chk_ekack As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtyenivade As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents dtvade As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbfistur As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbvf As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbsnf As System.Windows.Forms.ComboBox
    Friend WithEvents cmbgrp As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtgunlukyuzde As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtaylikyuzde As System.Windows.Forms.TextBox
    Friend WithEvents cmbuygturu As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents pbbar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblfissayi As System.Windows.Forms.Label
    Friend WithEvents Labelfark As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Labeleborc As System.Windows.Forms.Label
    Friend WithEvents Labelyborc As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupAA As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lvc As System.Windows.Forms.ListView
    Friend WithEvents xxkodxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxaciklamaxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxtutarxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xadunvanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvadetarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgecikgunx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgecikayx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbelgenox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xborcxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbelgeidx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvadefarktutx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xyeniborcc As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblggkod As System.Windows.Forms.Label
    Friend WithEvents dtorg As System.Windows.Forms.DateTimePicker
    Friend WithEvents xgrintxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsnfintxx As System.Windows.Forms.ColumnHeader
End Class
