<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_chyenifiyat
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_chyenifiyat))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.pbbar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnxc1 = New System.Windows.Forms.Button()
        Me.chkodeme = New System.Windows.Forms.CheckBox()
        Me.btnlistele = New System.Windows.Forms.Button()
        Me.chkvade = New System.Windows.Forms.CheckBox()
        Me.chk_artan = New System.Windows.Forms.CheckBox()
        Me.chk_ekack = New System.Windows.Forms.CheckBox()
        Me.cmbstoktur = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dttarih2 = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dttarih1 = New System.Windows.Forms.DateTimePicker()
        Me.cmbfiyat = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbfistur = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbch = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbsnf = New System.Windows.Forms.ComboBox()
        Me.cmbgrp = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtarih = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbelgenoxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaciklamaxxxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxborcc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxalacakx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xislturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xpalakaxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xblgidxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvadetarihxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xyeniborcx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xyenalacakx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdetayx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkkod1x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkbrf1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkkod2x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkbrf2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkkod3x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkbrf3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblfissayi = New System.Windows.Forms.Label()
        Me.Labeleborc = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Labelealacak = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Labelyalacak = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Labelyborc = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Labelaltfark = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Labelaltfark2 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lvdetay = New System.Windows.Forms.ListView()
        Me.c_belgeidx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.c_stkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.c_stokadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmiktarc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cbfiyat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.c_tutar = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.c_yenifiyat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.c_yenitutar = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.c_chkod = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvc = New System.Windows.Forms.ListView()
        Me.y_kodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.y_add = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.y_grpp = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.y_siniff = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.y_bakx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvs = New System.Windows.Forms.ListView()
        Me.xxxxkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxadxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsat1x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsat2x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblffkart = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pbbar, Me.ToolStripStatusLabel1, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 549)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1103, 22)
        Me.StatusStrip1.TabIndex = 4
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnxc1)
        Me.GroupBox1.Controls.Add(Me.chkodeme)
        Me.GroupBox1.Controls.Add(Me.btnlistele)
        Me.GroupBox1.Controls.Add(Me.chkvade)
        Me.GroupBox1.Controls.Add(Me.chk_artan)
        Me.GroupBox1.Controls.Add(Me.chk_ekack)
        Me.GroupBox1.Controls.Add(Me.cmbstoktur)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.dttarih2)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.dttarih1)
        Me.GroupBox1.Controls.Add(Me.cmbfiyat)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmbfistur)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmbch)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbsnf)
        Me.GroupBox1.Controls.Add(Me.cmbgrp)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1091, 114)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'btnxc1
        '
        Me.btnxc1.Image = CType(resources.GetObject("btnxc1.Image"), System.Drawing.Image)
        Me.btnxc1.Location = New System.Drawing.Point(392, 49)
        Me.btnxc1.Name = "btnxc1"
        Me.btnxc1.Size = New System.Drawing.Size(24, 24)
        Me.btnxc1.TabIndex = 200
        Me.btnxc1.UseVisualStyleBackColor = True
        '
        'chkodeme
        '
        Me.chkodeme.AutoSize = True
        Me.chkodeme.Location = New System.Drawing.Point(772, 83)
        Me.chkodeme.Name = "chkodeme"
        Me.chkodeme.Size = New System.Drawing.Size(94, 17)
        Me.chkodeme.TabIndex = 197
        Me.chkodeme.Text = "Ödenmeyenler"
        Me.chkodeme.UseVisualStyleBackColor = True
        '
        'btnlistele
        '
        Me.btnlistele.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnlistele.Image = CType(resources.GetObject("btnlistele.Image"), System.Drawing.Image)
        Me.btnlistele.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnlistele.Location = New System.Drawing.Point(937, 19)
        Me.btnlistele.Name = "btnlistele"
        Me.btnlistele.Padding = New System.Windows.Forms.Padding(0, 5, 0, 6)
        Me.btnlistele.Size = New System.Drawing.Size(144, 84)
        Me.btnlistele.TabIndex = 12
        Me.btnlistele.Text = "Kriterlere Uygun Fişleri Göster"
        Me.btnlistele.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnlistele.UseVisualStyleBackColor = True
        '
        'chkvade
        '
        Me.chkvade.AutoSize = True
        Me.chkvade.Location = New System.Drawing.Point(772, 63)
        Me.chkvade.Name = "chkvade"
        Me.chkvade.Size = New System.Drawing.Size(144, 17)
        Me.chkvade.TabIndex = 11
        Me.chkvade.Text = "Sadece Vadesi Geçenler"
        Me.chkvade.UseVisualStyleBackColor = True
        '
        'chk_artan
        '
        Me.chk_artan.AutoSize = True
        Me.chk_artan.Location = New System.Drawing.Point(772, 41)
        Me.chk_artan.Name = "chk_artan"
        Me.chk_artan.Size = New System.Drawing.Size(127, 17)
        Me.chk_artan.TabIndex = 10
        Me.chk_artan.Text = "Sadece Artan Fiyatlar"
        Me.chk_artan.UseVisualStyleBackColor = True
        '
        'chk_ekack
        '
        Me.chk_ekack.AutoSize = True
        Me.chk_ekack.Location = New System.Drawing.Point(772, 21)
        Me.chk_ekack.Name = "chk_ekack"
        Me.chk_ekack.Size = New System.Drawing.Size(118, 17)
        Me.chk_ekack.TabIndex = 9
        Me.chk_ekack.Text = "Fişlere Ek Açıklama"
        Me.chk_ekack.UseVisualStyleBackColor = True
        '
        'cmbstoktur
        '
        Me.cmbstoktur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbstoktur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbstoktur.FormattingEnabled = True
        Me.cmbstoktur.Location = New System.Drawing.Point(542, 81)
        Me.cmbstoktur.Name = "cmbstoktur"
        Me.cmbstoktur.Size = New System.Drawing.Size(178, 22)
        Me.cmbstoktur.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(454, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 17)
        Me.Label5.TabIndex = 196
        Me.Label5.Text = "Stok Türü :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dttarih2
        '
        Me.dttarih2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttarih2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttarih2.Location = New System.Drawing.Point(634, 50)
        Me.dttarih2.Name = "dttarih2"
        Me.dttarih2.Size = New System.Drawing.Size(86, 23)
        Me.dttarih2.TabIndex = 7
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
        Me.Label22.Text = "Tarih Aralığı :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dttarih1
        '
        Me.dttarih1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttarih1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttarih1.Location = New System.Drawing.Point(542, 50)
        Me.dttarih1.Name = "dttarih1"
        Me.dttarih1.Size = New System.Drawing.Size(86, 23)
        Me.dttarih1.TabIndex = 6
        '
        'cmbfiyat
        '
        Me.cmbfiyat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbfiyat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbfiyat.FormattingEnabled = True
        Me.cmbfiyat.Location = New System.Drawing.Point(542, 19)
        Me.cmbfiyat.Name = "cmbfiyat"
        Me.cmbfiyat.Size = New System.Drawing.Size(178, 22)
        Me.cmbfiyat.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(454, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 17)
        Me.Label3.TabIndex = 191
        Me.Label3.Text = "Fiyat Tercihi :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbfistur
        '
        Me.cmbfistur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbfistur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbfistur.FormattingEnabled = True
        Me.cmbfistur.Location = New System.Drawing.Point(94, 81)
        Me.cmbfistur.Name = "cmbfistur"
        Me.cmbfistur.Size = New System.Drawing.Size(159, 22)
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
        Me.Label2.Text = "Fiş Türü :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbch
        '
        Me.cmbch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbch.FormattingEnabled = True
        Me.cmbch.Location = New System.Drawing.Point(94, 50)
        Me.cmbch.Name = "cmbch"
        Me.cmbch.Size = New System.Drawing.Size(296, 22)
        Me.cmbch.TabIndex = 3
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
        Me.Label1.Text = "Müşteri :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbsnf
        '
        Me.cmbsnf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsnf.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbsnf.FormattingEnabled = True
        Me.cmbsnf.Location = New System.Drawing.Point(257, 19)
        Me.cmbsnf.Name = "cmbsnf"
        Me.cmbsnf.Size = New System.Drawing.Size(158, 22)
        Me.cmbsnf.TabIndex = 2
        '
        'cmbgrp
        '
        Me.cmbgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgrp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbgrp.FormattingEnabled = True
        Me.cmbgrp.Location = New System.Drawing.Point(94, 19)
        Me.cmbgrp.Name = "cmbgrp"
        Me.cmbgrp.Size = New System.Drawing.Size(159, 22)
        Me.cmbgrp.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(8, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 17)
        Me.Label4.TabIndex = 184
        Me.Label4.Text = "Grup / Sınıf :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkodx, Me.txtarih, Me.xbelgenoxx, Me.xaciklamaxxxx, Me.xxborcc, Me.xxalacakx, Me.xislturx, Me.xpalakaxx, Me.xblgidxx, Me.xvadetarihxx, Me.xyeniborcx, Me.xyenalacakx, Me.xdetayx, Me.xstkkod1x, Me.xstkbrf1, Me.xstkkod2x, Me.xstkbrf2, Me.xstkkod3x, Me.xstkbrf3})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 121)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(1092, 377)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 23
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xkodx
        '
        Me.xkodx.Text = "..."
        Me.xkodx.Width = 0
        '
        'txtarih
        '
        Me.txtarih.Text = "Tarih"
        Me.txtarih.Width = 120
        '
        'xbelgenoxx
        '
        Me.xbelgenoxx.Text = "Belge No"
        Me.xbelgenoxx.Width = 110
        '
        'xaciklamaxxxx
        '
        Me.xaciklamaxxxx.Text = "Açıklama"
        Me.xaciklamaxxxx.Width = 200
        '
        'xxborcc
        '
        Me.xxborcc.Text = "Borç"
        Me.xxborcc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xxborcc.Width = 84
        '
        'xxalacakx
        '
        Me.xxalacakx.Text = "Alacak"
        Me.xxalacakx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xxalacakx.Width = 84
        '
        'xislturx
        '
        Me.xislturx.Text = "İşlem Türü"
        Me.xislturx.Width = 80
        '
        'xpalakaxx
        '
        Me.xpalakaxx.Text = "Plaka"
        Me.xpalakaxx.Width = 100
        '
        'xblgidxx
        '
        Me.xblgidxx.Text = "BLGID"
        Me.xblgidxx.Width = 0
        '
        'xvadetarihxx
        '
        Me.xvadetarihxx.Text = "Vade"
        Me.xvadetarihxx.Width = 100
        '
        'xyeniborcx
        '
        Me.xyeniborcx.Text = "Yeni Borç"
        Me.xyeniborcx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xyeniborcx.Width = 84
        '
        'xyenalacakx
        '
        Me.xyenalacakx.Text = "Yeni Alacak"
        Me.xyenalacakx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xyenalacakx.Width = 80
        '
        'xdetayx
        '
        Me.xdetayx.Text = "Detay"
        Me.xdetayx.Width = 44
        '
        'xstkkod1x
        '
        Me.xstkkod1x.Text = "St.Kod-1"
        '
        'xstkbrf1
        '
        Me.xstkbrf1.Text = "S.B.Fiyat-1"
        Me.xstkbrf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xstkkod2x
        '
        Me.xstkkod2x.Text = "St.Kod-2"
        '
        'xstkbrf2
        '
        Me.xstkbrf2.Text = "S.B.Fiyat-2"
        Me.xstkbrf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xstkkod3x
        '
        Me.xstkkod3x.Text = "St.Kod-3"
        '
        'xstkbrf3
        '
        Me.xstkbrf3.Text = "S.B.Fiyat-3"
        Me.xstkbrf3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 505)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 17)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Fiş Sayısı"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblfissayi
        '
        Me.lblfissayi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblfissayi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblfissayi.Location = New System.Drawing.Point(7, 525)
        Me.lblfissayi.Name = "lblfissayi"
        Me.lblfissayi.Size = New System.Drawing.Size(69, 17)
        Me.lblfissayi.TabIndex = 1
        Me.lblfissayi.Text = "0"
        Me.lblfissayi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Labeleborc
        '
        Me.Labeleborc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labeleborc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labeleborc.ForeColor = System.Drawing.Color.Red
        Me.Labeleborc.Location = New System.Drawing.Point(81, 525)
        Me.Labeleborc.Name = "Labeleborc"
        Me.Labeleborc.Size = New System.Drawing.Size(116, 17)
        Me.Labeleborc.TabIndex = 3
        Me.Labeleborc.Text = "0"
        Me.Labeleborc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(81, 505)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(116, 17)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Borç Toplam"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelealacak
        '
        Me.Labelealacak.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelealacak.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelealacak.Location = New System.Drawing.Point(202, 525)
        Me.Labelealacak.Name = "Labelealacak"
        Me.Labelealacak.Size = New System.Drawing.Size(115, 17)
        Me.Labelealacak.TabIndex = 5
        Me.Labelealacak.Text = "0"
        Me.Labelealacak.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(202, 505)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(115, 17)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Alacak Toplam"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelyalacak
        '
        Me.Labelyalacak.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelyalacak.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelyalacak.Location = New System.Drawing.Point(444, 525)
        Me.Labelyalacak.Name = "Labelyalacak"
        Me.Labelyalacak.Size = New System.Drawing.Size(121, 17)
        Me.Labelyalacak.TabIndex = 9
        Me.Labelyalacak.Text = "0"
        Me.Labelyalacak.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.Location = New System.Drawing.Point(444, 505)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(121, 17)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Yeni Alacak Toplam"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelyborc
        '
        Me.Labelyborc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelyborc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelyborc.ForeColor = System.Drawing.Color.Red
        Me.Labelyborc.Location = New System.Drawing.Point(322, 525)
        Me.Labelyborc.Name = "Labelyborc"
        Me.Labelyborc.Size = New System.Drawing.Size(117, 17)
        Me.Labelyborc.TabIndex = 7
        Me.Labelyborc.Text = "0"
        Me.Labelyborc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(322, 505)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(117, 17)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Yeni Borç Toplam"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelaltfark
        '
        Me.Labelaltfark.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelaltfark.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelaltfark.ForeColor = System.Drawing.Color.Blue
        Me.Labelaltfark.Location = New System.Drawing.Point(570, 525)
        Me.Labelaltfark.Name = "Labelaltfark"
        Me.Labelaltfark.Size = New System.Drawing.Size(110, 17)
        Me.Labelaltfark.TabIndex = 11
        Me.Labelaltfark.Text = "0"
        Me.Labelaltfark.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(570, 505)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 17)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "Borç Farkı"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelaltfark2
        '
        Me.Labelaltfark2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelaltfark2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelaltfark2.Location = New System.Drawing.Point(685, 525)
        Me.Labelaltfark2.Name = "Labelaltfark2"
        Me.Labelaltfark2.Size = New System.Drawing.Size(110, 17)
        Me.Labelaltfark2.TabIndex = 13
        Me.Labelaltfark2.Text = "0"
        Me.Labelaltfark2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label18.Location = New System.Drawing.Point(685, 505)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(110, 17)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "Alacak Farkı"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(940, 504)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(79, 30)
        Me.btnkaydet.TabIndex = 13
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(1025, 504)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 30)
        Me.btnkapat.TabIndex = 14
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lvdetay)
        Me.GroupBox2.Controls.Add(Me.lvc)
        Me.GroupBox2.Controls.Add(Me.lvs)
        Me.GroupBox2.Location = New System.Drawing.Point(103, 307)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(864, 179)
        Me.GroupBox2.TabIndex = 36
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ayarlar"
        Me.GroupBox2.Visible = False
        '
        'lvdetay
        '
        Me.lvdetay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.c_belgeidx, Me.c_stkodx, Me.c_stokadx, Me.cmiktarc, Me.cbfiyat, Me.c_tutar, Me.c_yenifiyat, Me.c_yenitutar, Me.c_chkod})
        Me.lvdetay.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvdetay.FullRowSelect = True
        Me.lvdetay.GridLines = True
        Me.lvdetay.HideSelection = False
        Me.lvdetay.Location = New System.Drawing.Point(246, 19)
        Me.lvdetay.MultiSelect = False
        Me.lvdetay.Name = "lvdetay"
        Me.lvdetay.Size = New System.Drawing.Size(584, 154)
        Me.lvdetay.SmallImageList = Me.img24
        Me.lvdetay.TabIndex = 20
        Me.lvdetay.UseCompatibleStateImageBehavior = False
        Me.lvdetay.View = System.Windows.Forms.View.Details
        '
        'c_belgeidx
        '
        Me.c_belgeidx.Text = "Belge ID"
        '
        'c_stkodx
        '
        Me.c_stkodx.Text = "STK Kod"
        '
        'c_stokadx
        '
        Me.c_stokadx.Text = "Stok Adı"
        '
        'cmiktarc
        '
        Me.cmiktarc.Text = "Miktar"
        Me.cmiktarc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbfiyat
        '
        Me.cbfiyat.Text = "B.Fiyat"
        Me.cbfiyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'c_tutar
        '
        Me.c_tutar.Text = "Eski tutar"
        Me.c_tutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c_tutar.Width = 80
        '
        'c_yenifiyat
        '
        Me.c_yenifiyat.Text = "Yeni B.Fiyat"
        Me.c_yenifiyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'c_yenitutar
        '
        Me.c_yenitutar.Text = "Yeni tutar"
        Me.c_yenitutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.c_yenitutar.Width = 80
        '
        'c_chkod
        '
        Me.c_chkod.Text = "CHKOD"
        '
        'lvc
        '
        Me.lvc.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.y_kodx, Me.y_add, Me.y_grpp, Me.y_siniff, Me.y_bakx})
        Me.lvc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvc.FullRowSelect = True
        Me.lvc.GridLines = True
        Me.lvc.HideSelection = False
        Me.lvc.Location = New System.Drawing.Point(6, 122)
        Me.lvc.MultiSelect = False
        Me.lvc.Name = "lvc"
        Me.lvc.Size = New System.Drawing.Size(234, 100)
        Me.lvc.SmallImageList = Me.img24
        Me.lvc.TabIndex = 19
        Me.lvc.UseCompatibleStateImageBehavior = False
        Me.lvc.View = System.Windows.Forms.View.Details
        '
        'y_kodx
        '
        Me.y_kodx.Text = "Kısa Kod"
        '
        'y_add
        '
        Me.y_add.Text = "C/H Adı"
        '
        'y_grpp
        '
        Me.y_grpp.Text = "Grup"
        '
        'y_siniff
        '
        Me.y_siniff.Text = "Sınıf"
        '
        'y_bakx
        '
        Me.y_bakx.Text = "BKY"
        Me.y_bakx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lvs
        '
        Me.lvs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxxxkodx, Me.xxadxx, Me.xsat1x, Me.xsat2x, Me.xxturx})
        Me.lvs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvs.FullRowSelect = True
        Me.lvs.GridLines = True
        Me.lvs.HideSelection = False
        Me.lvs.Location = New System.Drawing.Point(6, 19)
        Me.lvs.MultiSelect = False
        Me.lvs.Name = "lvs"
        Me.lvs.Size = New System.Drawing.Size(234, 97)
        Me.lvs.SmallImageList = Me.img24
        Me.lvs.TabIndex = 18
        Me.lvs.UseCompatibleStateImageBehavior = False
        Me.lvs.View = System.Windows.Forms.View.Details
        '
        'xxxxkodx
        '
        Me.xxxxkodx.Text = "Kısa Kod"
        '
        'xxadxx
        '
        Me.xxadxx.Text = "Stok Adı"
        '
        'xsat1x
        '
        Me.xsat1x.Text = "Satış-1"
        Me.xsat1x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xsat2x
        '
        Me.xsat2x.Text = "Satış-2"
        Me.xsat2x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xxturx
        '
        Me.xxturx.Text = "Türü"
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(800, 505)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 17)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "F.Farkı Kartı"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblffkart
        '
        Me.lblffkart.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblffkart.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblffkart.Location = New System.Drawing.Point(800, 525)
        Me.lblffkart.Name = "lblffkart"
        Me.lblffkart.Size = New System.Drawing.Size(76, 17)
        Me.lblffkart.TabIndex = 38
        Me.lblffkart.Text = "0"
        Me.lblffkart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_chyenifiyat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1103, 571)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblffkart)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.Labelaltfark2)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.Labelaltfark)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Labelyalacak)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lblfissayi)
        Me.Controls.Add(Me.Labelyborc)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Labeleborc)
        Me.Controls.Add(Me.Labelealacak)
        Me.Controls.Add(Me.Label10)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_chyenifiyat"
        Me.Text = "Fişlere Yeni Fiyat"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbch As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbsnf As System.Windows.Forms.ComboBox
    Friend WithEvents cmbgrp As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbfistur As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbfiyat As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbstoktur As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dttarih2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents dttarih1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnlistele As System.Windows.Forms.Button
    Friend WithEvents chkvade As System.Windows.Forms.CheckBox
    Friend WithEvents chk_artan As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ekack As System.Windows.Forms.CheckBox
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtarih As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbelgenoxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxborcc As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxalacakx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xislturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xpalakaxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xblgidxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaciklamaxxxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvadetarihxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xyeniborcx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xyenalacakx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdetayx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblfissayi As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Labelyalacak As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Labelyborc As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Labelealacak As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Labeleborc As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Labelaltfark2 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Labelaltfark As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lvs As System.Windows.Forms.ListView
    Friend WithEvents xxxxkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxadxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsat1x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsat2x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvc As System.Windows.Forms.ListView
    Friend WithEvents y_kodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents y_add As System.Windows.Forms.ColumnHeader
    Friend WithEvents y_grpp As System.Windows.Forms.ColumnHeader
    Friend WithEvents y_siniff As System.Windows.Forms.ColumnHeader
    Friend WithEvents y_bakx As System.Windows.Forms.ColumnHeader
    Friend WithEvents pbbar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lvdetay As System.Windows.Forms.ListView
    Friend WithEvents c_belgeidx As System.Windows.Forms.ColumnHeader
    Friend WithEvents c_stkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents c_stokadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmiktarc As System.Windows.Forms.ColumnHeader
    Friend WithEvents cbfiyat As System.Windows.Forms.ColumnHeader
    Friend WithEvents c_tutar As System.Windows.Forms.ColumnHeader
    Friend WithEvents c_yenifiyat As System.Windows.Forms.ColumnHeader
    Friend WithEvents c_yenitutar As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblffkart As System.Windows.Forms.Label
    Friend WithEvents c_chkod As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkkod1x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkbrf1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkkod2x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkbrf2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkkod3x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkbrf3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkodeme As System.Windows.Forms.CheckBox
    Friend WithEvents btnxc1 As System.Windows.Forms.Button
End Class
