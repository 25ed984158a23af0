<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_chplaksecfliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_chplaksecfliste))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ppbar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlmesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btngoster = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnhep = New System.Windows.Forms.Button()
        Me.lvplk = New System.Windows.Forms.ListView()
        Me.xplakax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.cmbtur = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dt2 = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dt1 = New System.Windows.Forms.DateTimePicker()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xTatihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbelgebox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xacikmlmazx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xborcx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xalaxakc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xplakakx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkarsiturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xblgidx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfatnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvadex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvdetay = New System.Windows.Forms.ListView()
        Me.xstokadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnyazdir = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.lblchkod = New System.Windows.Forms.Label()
        Me.lblchad = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ppbar, Me.ToolStripStatusLabel1, Me.tlmesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 563)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1008, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ppbar
        '
        Me.ppbar.Name = "ppbar"
        Me.ppbar.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel1.Text = "|"
        '
        'tlmesaj
        '
        Me.tlmesaj.Name = "tlmesaj"
        Me.tlmesaj.Size = New System.Drawing.Size(106, 17)
        Me.tlmesaj.Text = "Seçim Bekleniyor.."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btngoster)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.btnhep)
        Me.GroupBox1.Controls.Add(Me.lvplk)
        Me.GroupBox1.Controls.Add(Me.cmbtur)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dt2)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.dt1)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(193, 554)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Kriterler"
        '
        'btngoster
        '
        Me.btngoster.Image = CType(resources.GetObject("btngoster.Image"), System.Drawing.Image)
        Me.btngoster.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btngoster.Location = New System.Drawing.Point(60, 523)
        Me.btngoster.Name = "btngoster"
        Me.btngoster.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btngoster.Size = New System.Drawing.Size(128, 28)
        Me.btngoster.TabIndex = 183
        Me.btngoster.Text = "Görüntüle"
        Me.btngoster.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btngoster.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(31, 523)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 28)
        Me.Button1.TabIndex = 182
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnhep
        '
        Me.btnhep.Image = CType(resources.GetObject("btnhep.Image"), System.Drawing.Image)
        Me.btnhep.Location = New System.Drawing.Point(5, 523)
        Me.btnhep.Name = "btnhep"
        Me.btnhep.Size = New System.Drawing.Size(24, 28)
        Me.btnhep.TabIndex = 181
        Me.btnhep.UseVisualStyleBackColor = True
        '
        'lvplk
        '
        Me.lvplk.CheckBoxes = True
        Me.lvplk.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xplakax})
        Me.lvplk.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvplk.FullRowSelect = True
        Me.lvplk.GridLines = True
        Me.lvplk.HideSelection = False
        Me.lvplk.Location = New System.Drawing.Point(6, 114)
        Me.lvplk.MultiSelect = False
        Me.lvplk.Name = "lvplk"
        Me.lvplk.Size = New System.Drawing.Size(182, 403)
        Me.lvplk.SmallImageList = Me.img24
        Me.lvplk.TabIndex = 180
        Me.lvplk.UseCompatibleStateImageBehavior = False
        Me.lvplk.View = System.Windows.Forms.View.Details
        '
        'xplakax
        '
        Me.xplakax.Text = "Plaka"
        Me.xplakax.Width = 155
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "ui-toolbar.png")
        '
        'cmbtur
        '
        Me.cmbtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtur.FormattingEnabled = True
        Me.cmbtur.Location = New System.Drawing.Point(75, 81)
        Me.cmbtur.Name = "cmbtur"
        Me.cmbtur.Size = New System.Drawing.Size(112, 22)
        Me.cmbtur.TabIndex = 179
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(6, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 17)
        Me.Label2.TabIndex = 178
        Me.Label2.Text = "Bitiş :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 17)
        Me.Label1.TabIndex = 177
        Me.Label1.Text = "Bitiş :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dt2
        '
        Me.dt2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt2.Location = New System.Drawing.Point(75, 51)
        Me.dt2.Name = "dt2"
        Me.dt2.Size = New System.Drawing.Size(86, 23)
        Me.dt2.TabIndex = 176
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(6, 23)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(67, 17)
        Me.Label22.TabIndex = 175
        Me.Label22.Text = "Başlangıç :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dt1
        '
        Me.dt1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt1.Location = New System.Drawing.Point(75, 21)
        Me.dt1.Name = "dt1"
        Me.dt1.Size = New System.Drawing.Size(86, 23)
        Me.dt1.TabIndex = 174
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xTatihx, Me.xbelgebox, Me.xacikmlmazx, Me.xborcx, Me.xalaxakc, Me.xturx, Me.xplakakx, Me.xkarsiturx, Me.xkkodx, Me.xblgidx, Me.xfatnox, Me.xvadex, Me.xchkodx})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(207, 10)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(795, 416)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 30
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xTatihx
        '
        Me.xTatihx.Text = "Tarih"
        Me.xTatihx.Width = 140
        '
        'xbelgebox
        '
        Me.xbelgebox.Text = "Belge No"
        Me.xbelgebox.Width = 120
        '
        'xacikmlmazx
        '
        Me.xacikmlmazx.Text = "Açıklama"
        Me.xacikmlmazx.Width = 0
        '
        'xborcx
        '
        Me.xborcx.Text = "Borç"
        Me.xborcx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xborcx.Width = 90
        '
        'xalaxakc
        '
        Me.xalaxakc.Text = "Alacak"
        Me.xalaxakc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xalaxakc.Width = 90
        '
        'xturx
        '
        Me.xturx.Text = "Tür"
        Me.xturx.Width = 0
        '
        'xplakakx
        '
        Me.xplakakx.Text = "Plaka"
        Me.xplakakx.Width = 110
        '
        'xkarsiturx
        '
        Me.xkarsiturx.Text = "K.Tür"
        Me.xkarsiturx.Width = 0
        '
        'xkkodx
        '
        Me.xkkodx.Text = "K.Kod"
        Me.xkkodx.Width = 0
        '
        'xblgidx
        '
        Me.xblgidx.Text = "Belge ID"
        Me.xblgidx.Width = 0
        '
        'xfatnox
        '
        Me.xfatnox.Text = "Fat.No"
        Me.xfatnox.Width = 100
        '
        'xvadex
        '
        Me.xvadex.Text = "Vade"
        Me.xvadex.Width = 100
        '
        'xchkodx
        '
        Me.xchkodx.Text = "C/H Kod"
        Me.xchkodx.Width = 0
        '
        'lvdetay
        '
        Me.lvdetay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xstokadx, Me.xkodx, Me.xmiktarx, Me.xbfiyatx, Me.xtutarx})
        Me.lvdetay.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvdetay.FullRowSelect = True
        Me.lvdetay.GridLines = True
        Me.lvdetay.HideSelection = False
        Me.lvdetay.Location = New System.Drawing.Point(207, 430)
        Me.lvdetay.MultiSelect = False
        Me.lvdetay.Name = "lvdetay"
        Me.lvdetay.Size = New System.Drawing.Size(690, 127)
        Me.lvdetay.SmallImageList = Me.img24
        Me.lvdetay.TabIndex = 31
        Me.lvdetay.UseCompatibleStateImageBehavior = False
        Me.lvdetay.View = System.Windows.Forms.View.Details
        '
        'xstokadx
        '
        Me.xstokadx.Text = "Stok Dökümü"
        Me.xstokadx.Width = 290
        '
        'xkodx
        '
        Me.xkodx.Text = "Stk Kod"
        Me.xkodx.Width = 0
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarx.Width = 80
        '
        'xbfiyatx
        '
        Me.xbfiyatx.Text = "B.Fiyat"
        Me.xbfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbfiyatx.Width = 80
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 90
        '
        'btnyazdir
        '
        Me.btnyazdir.Image = CType(resources.GetObject("btnyazdir.Image"), System.Drawing.Image)
        Me.btnyazdir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyazdir.Location = New System.Drawing.Point(903, 486)
        Me.btnyazdir.Name = "btnyazdir"
        Me.btnyazdir.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnyazdir.Size = New System.Drawing.Size(99, 33)
        Me.btnyazdir.TabIndex = 33
        Me.btnyazdir.Text = "&Yazdır"
        Me.btnyazdir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyazdir.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(903, 525)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(99, 33)
        Me.btnkapat.TabIndex = 34
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'lblchkod
        '
        Me.lblchkod.AutoSize = True
        Me.lblchkod.Location = New System.Drawing.Point(271, 525)
        Me.lblchkod.Name = "lblchkod"
        Me.lblchkod.Size = New System.Drawing.Size(13, 13)
        Me.lblchkod.TabIndex = 35
        Me.lblchkod.Text = "0"
        Me.lblchkod.Visible = False
        '
        'lblchad
        '
        Me.lblchad.AutoSize = True
        Me.lblchad.Location = New System.Drawing.Point(312, 525)
        Me.lblchad.Name = "lblchad"
        Me.lblchad.Size = New System.Drawing.Size(13, 13)
        Me.lblchad.TabIndex = 36
        Me.lblchad.Text = "0"
        Me.lblchad.Visible = False
        '
        'frm_chplaksecfliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 585)
        Me.Controls.Add(Me.lblchad)
        Me.Controls.Add(Me.lblchkod)
        Me.Controls.Add(Me.btnyazdir)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.lvdetay)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_chplaksecfliste"
        Me.Text = "Plaka Seçimli Fiş Listesi"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ppbar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlmesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents lvdetay As System.Windows.Forms.ListView
    Friend WithEvents btnyazdir As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents cmbtur As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dt2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents dt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btngoster As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnhep As System.Windows.Forms.Button
    Friend WithEvents lvplk As System.Windows.Forms.ListView
    Friend WithEvents xplakax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xTatihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbelgebox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xacikmlmazx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xborcx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xalaxakc As System.Windows.Forms.ColumnHeader
    Friend WithEvents xturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xplakakx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkarsiturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xblgidx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfatnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvadex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstokadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblchkod As System.Windows.Forms.Label
    Friend WithEvents lblchad As System.Windows.Forms.Label

End Class
