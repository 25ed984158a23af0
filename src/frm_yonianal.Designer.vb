<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_yonianal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_yonianal))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tlmesaj1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnexcell = New System.Windows.Forms.Button()
        Me.btnhazirla = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dt2 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt1 = New System.Windows.Forms.DateTimePicker()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xaciklamaxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xlitrex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lva = New System.Windows.Forms.ListView()
        Me.xxkodxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xadi = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LabelGider = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlmesaj1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 463)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(737, 22)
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
        Me.GroupBox1.Controls.Add(Me.btnexcell)
        Me.GroupBox1.Controls.Add(Me.btnhazirla)
        Me.GroupBox1.Controls.Add(Me.btnkapat)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dt2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dt1)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(724, 45)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'btnexcell
        '
        Me.btnexcell.Image = CType(resources.GetObject("btnexcell.Image"), System.Drawing.Image)
        Me.btnexcell.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnexcell.Location = New System.Drawing.Point(554, 11)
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
        Me.btnhazirla.Location = New System.Drawing.Point(467, 11)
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
        Me.btnkapat.Location = New System.Drawing.Point(641, 11)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 28)
        Me.btnkapat.TabIndex = 206
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(181, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 17)
        Me.Label1.TabIndex = 202
        Me.Label1.Text = "Bitiş :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dt2
        '
        Me.dt2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt2.Location = New System.Drawing.Point(234, 13)
        Me.dt2.Name = "dt2"
        Me.dt2.Size = New System.Drawing.Size(86, 23)
        Me.dt2.TabIndex = 201
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(9, 15)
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
        Me.dt1.Location = New System.Drawing.Point(80, 13)
        Me.dt1.Name = "dt1"
        Me.dt1.Size = New System.Drawing.Size(86, 23)
        Me.dt1.TabIndex = 199
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xaciklamaxx, Me.xlitrex, Me.xbfiyatx, Me.xtutarxx})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 53)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(724, 402)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 4
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xaciklamaxx
        '
        Me.xaciklamaxx.Text = "Açıklama"
        Me.xaciklamaxx.Width = 300
        '
        'xlitrex
        '
        Me.xlitrex.Text = "Litre"
        Me.xlitrex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xlitrex.Width = 130
        '
        'xbfiyatx
        '
        Me.xbfiyatx.Text = "B.Fiyat"
        Me.xbfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbfiyatx.Width = 130
        '
        'xtutarxx
        '
        Me.xtutarxx.Text = "Tutar"
        Me.xtutarxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarxx.Width = 130
        '
        'lva
        '
        Me.lva.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxkodxx, Me.xadi, Me.xmiktarx, Me.xbfxx, Me.xtutarx})
        Me.lva.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lva.FullRowSelect = True
        Me.lva.GridLines = True
        Me.lva.HideSelection = False
        Me.lva.Location = New System.Drawing.Point(771, 76)
        Me.lva.MultiSelect = False
        Me.lva.Name = "lva"
        Me.lva.Size = New System.Drawing.Size(324, 136)
        Me.lva.SmallImageList = Me.img24
        Me.lva.TabIndex = 7
        Me.lva.UseCompatibleStateImageBehavior = False
        Me.lva.View = System.Windows.Forms.View.Details
        '
        'xxkodxx
        '
        Me.xxkodxx.Text = "Kod"
        '
        'xadi
        '
        Me.xadi.Text = "Ad"
        Me.xadi.Width = 100
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xbfxx
        '
        Me.xbfxx.Text = "B.fiyat"
        Me.xbfxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelGider
        '
        Me.LabelGider.AutoSize = True
        Me.LabelGider.Location = New System.Drawing.Point(822, 243)
        Me.LabelGider.Name = "LabelGider"
        Me.LabelGider.Size = New System.Drawing.Size(13, 13)
        Me.LabelGider.TabIndex = 8
        Me.LabelGider.Text = "0"
        Me.LabelGider.Visible = False
        '
        'frm_yonianal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(737, 485)
        Me.Controls.Add(Me.LabelGider)
        Me.Controls.Add(Me.lva)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_yonianal"
        Me.Text = "Dönemsel İşlem Analizi"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tlmesaj1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnexcell As System.Windows.Forms.Button
    Friend WithEvents btnhazirla As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dt2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xaciklamaxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xlitrex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lva As System.Windows.Forms.ListView
    Friend WithEvents xxkodxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xadi As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents LabelGider As System.Windows.Forms.Label
End Class
