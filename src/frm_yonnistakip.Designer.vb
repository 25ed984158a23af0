<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_yonnistakip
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_yonnistakip))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.pbar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlmesaj1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnyazdir = New System.Windows.Forms.Button()
        Me.btnhazirla = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt1 = New System.Windows.Forms.DateTimePicker()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.st = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xctutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbozlukx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.st2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xturxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.atutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvch = New System.Windows.Forms.ListView()
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xalfix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LVAK = New System.Windows.Forms.ListView()
        Me.xc_kodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xc_bakiyex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xc_alfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.xc_tutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pbar, Me.ToolStripStatusLabel1, Me.tlmesaj1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 449)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(806, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'pbar
        '
        Me.pbar.Name = "pbar"
        Me.pbar.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel1.Text = "|"
        '
        'tlmesaj1
        '
        Me.tlmesaj1.Name = "tlmesaj1"
        Me.tlmesaj1.Size = New System.Drawing.Size(103, 17)
        Me.tlmesaj1.Text = "Analiz Bekleniyor.."
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        '
        'btnyazdir
        '
        Me.btnyazdir.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnyazdir.Image = CType(resources.GetObject("btnyazdir.Image"), System.Drawing.Image)
        Me.btnyazdir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyazdir.Location = New System.Drawing.Point(547, 0)
        Me.btnyazdir.Name = "btnyazdir"
        Me.btnyazdir.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnyazdir.Size = New System.Drawing.Size(84, 33)
        Me.btnyazdir.TabIndex = 207
        Me.btnyazdir.Text = "&Excell"
        Me.btnyazdir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyazdir.UseVisualStyleBackColor = True
        '
        'btnhazirla
        '
        Me.btnhazirla.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnhazirla.Image = CType(resources.GetObject("btnhazirla.Image"), System.Drawing.Image)
        Me.btnhazirla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnhazirla.Location = New System.Drawing.Point(631, 0)
        Me.btnhazirla.Name = "btnhazirla"
        Me.btnhazirla.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnhazirla.Size = New System.Drawing.Size(84, 33)
        Me.btnhazirla.TabIndex = 205
        Me.btnhazirla.Text = "&Hazırla"
        Me.btnhazirla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnhazirla.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(715, 0)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 33)
        Me.btnkapat.TabIndex = 206
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(9, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 17)
        Me.Label4.TabIndex = 200
        Me.Label4.Text = "Başlangıç :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dt1
        '
        Me.dt1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt1.Location = New System.Drawing.Point(80, 5)
        Me.dt1.Name = "dt1"
        Me.dt1.Size = New System.Drawing.Size(86, 23)
        Me.dt1.TabIndex = 199
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.st, Me.cturx, Me.xctutarx, Me.xbozlukx, Me.st2, Me.xturxx, Me.atutarx})
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(3, 36)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(792, 380)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 4
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'st
        '
        Me.st.Text = "1"
        Me.st.Width = 0
        '
        'cturx
        '
        Me.cturx.Text = "Tür"
        Me.cturx.Width = 230
        '
        'xctutarx
        '
        Me.xctutarx.Text = "Tutar"
        Me.xctutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xctutarx.Width = 120
        '
        'xbozlukx
        '
        Me.xbozlukx.Text = "2"
        '
        'st2
        '
        Me.st2.Text = "3"
        Me.st2.Width = 0
        '
        'xturxx
        '
        Me.xturxx.Text = "Tür"
        Me.xturxx.Width = 230
        '
        'atutarx
        '
        Me.atutarx.Text = "Tutar"
        Me.atutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.atutarx.Width = 120
        '
        'lvch
        '
        Me.lvch.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkodx, Me.xtutarx, Me.xalfix})
        Me.lvch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvch.FullRowSelect = True
        Me.lvch.GridLines = True
        Me.lvch.HideSelection = False
        Me.lvch.Location = New System.Drawing.Point(850, 27)
        Me.lvch.MultiSelect = False
        Me.lvch.Name = "lvch"
        Me.lvch.Size = New System.Drawing.Size(194, 202)
        Me.lvch.SmallImageList = Me.img24
        Me.lvch.TabIndex = 5
        Me.lvch.UseCompatibleStateImageBehavior = False
        Me.lvch.View = System.Windows.Forms.View.Details
        '
        'xkodx
        '
        Me.xkodx.Text = "Kısa Kod"
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Bakiye"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 90
        '
        'xalfix
        '
        Me.xalfix.Text = "Alış F."
        Me.xalfix.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ItemSize = New System.Drawing.Size(42, 22)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(806, 449)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lv1)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(798, 419)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Özet "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(798, 419)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Değerler "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LVAK)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(386, 315)
        Me.Panel1.TabIndex = 0
        '
        'LVAK
        '
        Me.LVAK.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xc_kodx, Me.xc_bakiyex, Me.xc_alfiyatx, Me.xc_tutarx})
        Me.LVAK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LVAK.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LVAK.FullRowSelect = True
        Me.LVAK.GridLines = True
        Me.LVAK.HideSelection = False
        Me.LVAK.Location = New System.Drawing.Point(0, 16)
        Me.LVAK.MultiSelect = False
        Me.LVAK.Name = "LVAK"
        Me.LVAK.Size = New System.Drawing.Size(386, 299)
        Me.LVAK.SmallImageList = Me.img24
        Me.LVAK.TabIndex = 6
        Me.LVAK.UseCompatibleStateImageBehavior = False
        Me.LVAK.View = System.Windows.Forms.View.Details
        '
        'xc_kodx
        '
        Me.xc_kodx.Text = "Kısa Kod"
        Me.xc_kodx.Width = 72
        '
        'xc_bakiyex
        '
        Me.xc_bakiyex.Text = "Bakiye"
        Me.xc_bakiyex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xc_bakiyex.Width = 90
        '
        'xc_alfiyatx
        '
        Me.xc_alfiyatx.Text = "Alış F."
        Me.xc_alfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(386, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "AKARYAKIT STOK"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.Controls.Add(Me.dt1)
        Me.Panel2.Controls.Add(Me.btnyazdir)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.btnhazirla)
        Me.Panel2.Controls.Add(Me.btnkapat)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(792, 33)
        Me.Panel2.TabIndex = 208
        '
        'xc_tutarx
        '
        Me.xc_tutarx.Text = "Deger"
        Me.xc_tutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xc_tutarx.Width = 100
        '
        'frm_yonnistakip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(806, 471)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lvch)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_yonnistakip"
        Me.Text = "Tarihli İşletme Sermayesi"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tlmesaj1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents btnyazdir As System.Windows.Forms.Button
    Friend WithEvents btnhazirla As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents st As System.Windows.Forms.ColumnHeader
    Friend WithEvents cturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xctutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbozlukx As System.Windows.Forms.ColumnHeader
    Friend WithEvents st2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents xturxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents atutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvch As System.Windows.Forms.ListView
    Friend WithEvents xkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents pbar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents xalfix As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LVAK As System.Windows.Forms.ListView
    Friend WithEvents xc_kodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xc_bakiyex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xc_alfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents xc_tutarx As System.Windows.Forms.ColumnHeader
End Class
