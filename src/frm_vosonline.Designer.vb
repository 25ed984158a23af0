<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_vosonline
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_vosonline))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblyol = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlll = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.satisid = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtarihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xpersplakax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xurunx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xlitrex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbrmfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xykasax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.img48 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblnerden = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblyol, Me.ToolStripStatusLabel3, Me.tlll})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 409)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(706, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblyol
        '
        Me.lblyol.Name = "lblyol"
        Me.lblyol.Size = New System.Drawing.Size(58, 17)
        Me.lblyol.Text = "C:\Online"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel3.Text = "|"
        '
        'tlll
        '
        Me.tlll.Name = "tlll"
        Me.tlll.Size = New System.Drawing.Size(93, 17)
        Me.tlll.Text = "0 Satış Listelendi"
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(627, 372)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 30)
        Me.btnkapat.TabIndex = 9
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(446, 372)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnyeni.Size = New System.Drawing.Size(175, 30)
        Me.btnyeni.TabIndex = 10
        Me.btnyeni.Text = "Seçtiğim Satış İle Devam Et"
        Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.satisid, Me.xtarihx, Me.xkodx, Me.xpersplakax, Me.xurunx, Me.xlitrex, Me.xtutarx, Me.xbrmfiyatx, Me.xykasax, Me.xstkkodx})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(5, 4)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(695, 361)
        Me.lv1.SmallImageList = Me.img48
        Me.lv1.TabIndex = 11
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'satisid
        '
        Me.satisid.Text = "..."
        Me.satisid.Width = 52
        '
        'xtarihx
        '
        Me.xtarihx.Text = "Tarih"
        Me.xtarihx.Width = 110
        '
        'xkodx
        '
        Me.xkodx.Text = "Kod"
        Me.xkodx.Width = 0
        '
        'xpersplakax
        '
        Me.xpersplakax.Text = "Prs./Plaka"
        Me.xpersplakax.Width = 120
        '
        'xurunx
        '
        Me.xurunx.Text = "Ürün"
        Me.xurunx.Width = 120
        '
        'xlitrex
        '
        Me.xlitrex.Text = "Miktar (Litre)"
        Me.xlitrex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xlitrex.Width = 90
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 90
        '
        'xbrmfiyatx
        '
        Me.xbrmfiyatx.Text = "B.Fiyat"
        Me.xbrmfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbrmfiyatx.Width = 80
        '
        'xykasax
        '
        Me.xykasax.Text = "Y.Kasa"
        Me.xykasax.Width = 0
        '
        'xstkkodx
        '
        Me.xstkkodx.Text = "Stk Kod"
        Me.xstkkodx.Width = 0
        '
        'img48
        '
        Me.img48.ImageStream = CType(resources.GetObject("img48.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img48.TransparentColor = System.Drawing.Color.Transparent
        Me.img48.Images.SetKeyName(0, "vehicle_car_traffic-2.png")
        '
        'lblnerden
        '
        Me.lblnerden.AutoSize = True
        Me.lblnerden.Location = New System.Drawing.Point(68, 383)
        Me.lblnerden.Name = "lblnerden"
        Me.lblnerden.Size = New System.Drawing.Size(13, 13)
        Me.lblnerden.TabIndex = 12
        Me.lblnerden.Text = "0"
        Me.lblnerden.Visible = False
        '
        'frm_vosonline
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(706, 431)
        Me.Controls.Add(Me.lblnerden)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_vosonline"
        Me.Text = "Pompa Satışları"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tlll As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents satisid As System.Windows.Forms.ColumnHeader
    Friend WithEvents img48 As System.Windows.Forms.ImageList
    Friend WithEvents xtarihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xpersplakax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xurunx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xlitrex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbrmfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xykasax As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblyol As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblnerden As System.Windows.Forms.Label
    Friend WithEvents xstkkodx As System.Windows.Forms.ColumnHeader
End Class
