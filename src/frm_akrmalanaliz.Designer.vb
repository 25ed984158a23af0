<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_akrmalanaliz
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_akrmalanaliz))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.prbar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblstkod = New System.Windows.Forms.Label()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.lva = New System.Windows.Forms.ListView()
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtarihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xalfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvs = New System.Windows.Forms.ListView()
        Me.y_kodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.y_tarihy = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.y_satilany = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.y_bfiyatsat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.y_alisbf = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.y_maliyetx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.y_sattutary = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.y_karx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.y_belgeidx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblnerden = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.prbar, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 433)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(784, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'prbar
        '
        Me.prbar.Name = "prbar"
        Me.prbar.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(99, 17)
        Me.ToolStripStatusLabel1.Text = "İşlem Bekleniyor.."
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblnerden)
        Me.Panel1.Controls.Add(Me.lblstkod)
        Me.Panel1.Controls.Add(Me.btnkaydet)
        Me.Panel1.Controls.Add(Me.btnkapat)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 396)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 37)
        Me.Panel1.TabIndex = 1
        '
        'lblstkod
        '
        Me.lblstkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblstkod.Location = New System.Drawing.Point(8, 10)
        Me.lblstkod.Name = "lblstkod"
        Me.lblstkod.Size = New System.Drawing.Size(79, 16)
        Me.lblstkod.TabIndex = 26
        Me.lblstkod.Text = "STK KOD"
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(561, 3)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(138, 30)
        Me.btnkaydet.TabIndex = 24
        Me.btnkaydet.Text = "&Maliyetleri Güncelle"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(705, 3)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 30)
        Me.btnkapat.TabIndex = 25
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'lva
        '
        Me.lva.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkodx, Me.xtarihx, Me.xalfiyatx})
        Me.lva.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lva.FullRowSelect = True
        Me.lva.GridLines = True
        Me.lva.HideSelection = False
        Me.lva.Location = New System.Drawing.Point(5, 4)
        Me.lva.MultiSelect = False
        Me.lva.Name = "lva"
        Me.lva.Size = New System.Drawing.Size(190, 387)
        Me.lva.TabIndex = 2
        Me.lva.UseCompatibleStateImageBehavior = False
        Me.lva.View = System.Windows.Forms.View.Details
        '
        'xkodx
        '
        Me.xkodx.Text = "Kod"
        Me.xkodx.Width = 0
        '
        'xtarihx
        '
        Me.xtarihx.Text = "Tarih"
        Me.xtarihx.Width = 88
        '
        'xalfiyatx
        '
        Me.xalfiyatx.Text = "Alış Fiyatı"
        Me.xalfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xalfiyatx.Width = 80
        '
        'lvs
        '
        Me.lvs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.y_kodx, Me.y_tarihy, Me.y_satilany, Me.y_bfiyatsat, Me.y_alisbf, Me.y_maliyetx, Me.y_sattutary, Me.y_karx, Me.y_belgeidx})
        Me.lvs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvs.FullRowSelect = True
        Me.lvs.GridLines = True
        Me.lvs.HideSelection = False
        Me.lvs.Location = New System.Drawing.Point(200, 4)
        Me.lvs.MultiSelect = False
        Me.lvs.Name = "lvs"
        Me.lvs.Size = New System.Drawing.Size(579, 387)
        Me.lvs.TabIndex = 3
        Me.lvs.UseCompatibleStateImageBehavior = False
        Me.lvs.View = System.Windows.Forms.View.Details
        '
        'y_kodx
        '
        Me.y_kodx.Text = "Kod"
        Me.y_kodx.Width = 0
        '
        'y_tarihy
        '
        Me.y_tarihy.Text = "Tarih"
        Me.y_tarihy.Width = 88
        '
        'y_satilany
        '
        Me.y_satilany.Text = "Satılan"
        Me.y_satilany.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.y_satilany.Width = 80
        '
        'y_bfiyatsat
        '
        Me.y_bfiyatsat.Text = "Sat.Fiyatı"
        Me.y_bfiyatsat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.y_bfiyatsat.Width = 70
        '
        'y_alisbf
        '
        Me.y_alisbf.Text = "Alış B.Fiyat"
        Me.y_alisbf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.y_alisbf.Width = 70
        '
        'y_maliyetx
        '
        Me.y_maliyetx.Text = "Maliyet"
        Me.y_maliyetx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.y_maliyetx.Width = 80
        '
        'y_sattutary
        '
        Me.y_sattutary.Text = "Satış Tutarı"
        Me.y_sattutary.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.y_sattutary.Width = 80
        '
        'y_karx
        '
        Me.y_karx.Text = "Kar"
        Me.y_karx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.y_karx.Width = 80
        '
        'y_belgeidx
        '
        Me.y_belgeidx.Text = "Belge ID"
        Me.y_belgeidx.Width = 0
        '
        'lblnerden
        '
        Me.lblnerden.AutoSize = True
        Me.lblnerden.Location = New System.Drawing.Point(290, 13)
        Me.lblnerden.Name = "lblnerden"
        Me.lblnerden.Size = New System.Drawing.Size(13, 13)
        Me.lblnerden.TabIndex = 4
        Me.lblnerden.Text = "0"
        Me.lblnerden.Visible = False
        '
        'frm_akrmalanaliz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 455)
        Me.Controls.Add(Me.lvs)
        Me.Controls.Add(Me.lva)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_akrmalanaliz"
        Me.Text = "Maliyet Analizi"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents lva As System.Windows.Forms.ListView
    Friend WithEvents xkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtarihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xalfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvs As System.Windows.Forms.ListView
    Friend WithEvents y_kodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents y_tarihy As System.Windows.Forms.ColumnHeader
    Friend WithEvents y_satilany As System.Windows.Forms.ColumnHeader
    Friend WithEvents y_bfiyatsat As System.Windows.Forms.ColumnHeader
    Friend WithEvents y_alisbf As System.Windows.Forms.ColumnHeader
    Friend WithEvents y_maliyetx As System.Windows.Forms.ColumnHeader
    Friend WithEvents y_sattutary As System.Windows.Forms.ColumnHeader
    Friend WithEvents y_karx As System.Windows.Forms.ColumnHeader
    Friend WithEvents y_belgeidx As System.Windows.Forms.ColumnHeader
    Friend WithEvents prbar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblstkod As System.Windows.Forms.Label
    Friend WithEvents lblnerden As System.Windows.Forms.Label
End Class
