<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_emtbarkFiyat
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_emtbarkFiyat))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.txtbarkod = New System.Windows.Forms.TextBox()
        Me.GroupSet2 = New System.Windows.Forms.GroupBox()
        Me.txtfiyat2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtfiyat1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblurunad = New System.Windows.Forms.Label()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.lblstkkod = New System.Windows.Forms.Label()
        Me.lblalfiyat = New System.Windows.Forms.Label()
        Me.lblkdv = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.GroupSet2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 227)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(339, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Silver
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
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.txtbarkod)
        Me.GroupSet1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupSet1.Location = New System.Drawing.Point(10, 4)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(320, 65)
        Me.GroupSet1.TabIndex = 8
        Me.GroupSet1.TabStop = False
        Me.GroupSet1.Text = "Ürün Barkodu"
        '
        'txtbarkod
        '
        Me.txtbarkod.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbarkod.Location = New System.Drawing.Point(9, 23)
        Me.txtbarkod.MaxLength = 20
        Me.txtbarkod.Name = "txtbarkod"
        Me.txtbarkod.Size = New System.Drawing.Size(298, 30)
        Me.txtbarkod.TabIndex = 0
        '
        'GroupSet2
        '
        Me.GroupSet2.Controls.Add(Me.txtfiyat2)
        Me.GroupSet2.Controls.Add(Me.Label3)
        Me.GroupSet2.Controls.Add(Me.txtfiyat1)
        Me.GroupSet2.Controls.Add(Me.Label2)
        Me.GroupSet2.Controls.Add(Me.lblurunad)
        Me.GroupSet2.Location = New System.Drawing.Point(10, 73)
        Me.GroupSet2.Name = "GroupSet2"
        Me.GroupSet2.Size = New System.Drawing.Size(319, 111)
        Me.GroupSet2.TabIndex = 9
        Me.GroupSet2.TabStop = False
        '
        'txtfiyat2
        '
        Me.txtfiyat2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtfiyat2.Location = New System.Drawing.Point(170, 69)
        Me.txtfiyat2.Name = "txtfiyat2"
        Me.txtfiyat2.Size = New System.Drawing.Size(137, 27)
        Me.txtfiyat2.TabIndex = 4
        Me.txtfiyat2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(170, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Satış Fiyatı-2 "
        '
        'txtfiyat1
        '
        Me.txtfiyat1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtfiyat1.Location = New System.Drawing.Point(10, 69)
        Me.txtfiyat1.Name = "txtfiyat1"
        Me.txtfiyat1.Size = New System.Drawing.Size(137, 27)
        Me.txtfiyat1.TabIndex = 2
        Me.txtfiyat1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(9, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Satış Fiyatı-1 "
        '
        'lblurunad
        '
        Me.lblurunad.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblurunad.Location = New System.Drawing.Point(6, 14)
        Me.lblurunad.Name = "lblurunad"
        Me.lblurunad.Size = New System.Drawing.Size(307, 26)
        Me.lblurunad.TabIndex = 0
        Me.lblurunad.Text = "Ürün Adı"
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(80, 190)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Padding = New System.Windows.Forms.Padding(5, 0, 6, 0)
        Me.btnyeni.Size = New System.Drawing.Size(78, 30)
        Me.btnyeni.TabIndex = 17
        Me.btnyeni.Text = "&Yeni "
        Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(164, 190)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(84, 30)
        Me.btnkaydet.TabIndex = 18
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(253, 190)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 30)
        Me.btnkapat.TabIndex = 19
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'lblstkkod
        '
        Me.lblstkkod.AutoSize = True
        Me.lblstkkod.Location = New System.Drawing.Point(24, 197)
        Me.lblstkkod.Name = "lblstkkod"
        Me.lblstkkod.Size = New System.Drawing.Size(13, 13)
        Me.lblstkkod.TabIndex = 20
        Me.lblstkkod.Text = "0"
        Me.lblstkkod.Visible = False
        '
        'lblalfiyat
        '
        Me.lblalfiyat.AutoSize = True
        Me.lblalfiyat.Location = New System.Drawing.Point(38, 192)
        Me.lblalfiyat.Name = "lblalfiyat"
        Me.lblalfiyat.Size = New System.Drawing.Size(13, 13)
        Me.lblalfiyat.TabIndex = 21
        Me.lblalfiyat.Text = "0"
        Me.lblalfiyat.Visible = False
        '
        'lblkdv
        '
        Me.lblkdv.AutoSize = True
        Me.lblkdv.Location = New System.Drawing.Point(12, 195)
        Me.lblkdv.Name = "lblkdv"
        Me.lblkdv.Size = New System.Drawing.Size(13, 13)
        Me.lblkdv.TabIndex = 22
        Me.lblkdv.Text = "0"
        Me.lblkdv.Visible = False
        '
        'frm_emtbarkFiyat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(339, 249)
        Me.Controls.Add(Me.lblkdv)
        Me.Controls.Add(Me.lblalfiyat)
        Me.Controls.Add(Me.lblstkkod)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupSet2)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_emtbarkFiyat"
        Me.Text = "Barkodlu Fiyat Değiştirme"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.GroupSet2.ResumeLayout(False)
        Me.GroupSet2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtbarkod As System.Windows.Forms.TextBox
    Friend WithEvents GroupSet2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtfiyat2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtfiyat1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblurunad As System.Windows.Forms.Label
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents lblstkkod As System.Windows.Forms.Label
    Friend WithEvents lblalfiyat As System.Windows.Forms.Label
    Friend WithEvents lblkdv As System.Windows.Forms.Label
End Class
