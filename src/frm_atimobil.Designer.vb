<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_atimobil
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_atimobil))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tbar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsmesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbsayim = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lbldroot = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupISL1 = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.lblbag = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupISL2 = New System.Windows.Forms.GroupBox()
        Me.btnsayaktar = New System.Windows.Forms.Button()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xbarkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstokadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbasxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsayilanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnsayoku = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupISL1.SuspendLayout()
        Me.GroupISL2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbar, Me.ToolStripStatusLabel2, Me.tsmesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 363)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(422, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tbar
        '
        Me.tbar.Name = "tbar"
        Me.tbar.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'tsmesaj
        '
        Me.tsmesaj.Name = "tsmesaj"
        Me.tsmesaj.Size = New System.Drawing.Size(141, 17)
        Me.tsmesaj.Text = "Dosya Seçimi Bekleniyor.."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbsayim)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.lbldroot)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(411, 69)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'cmbsayim
        '
        Me.cmbsayim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsayim.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbsayim.FormattingEnabled = True
        Me.cmbsayim.Location = New System.Drawing.Point(82, 39)
        Me.cmbsayim.Name = "cmbsayim"
        Me.cmbsayim.Size = New System.Drawing.Size(266, 22)
        Me.cmbsayim.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 19)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Aktif Sayım :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(352, 13)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(53, 49)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Bağlan"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(312, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(36, 21)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Seç"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lbldroot
        '
        Me.lbldroot.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbldroot.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbldroot.Location = New System.Drawing.Point(82, 14)
        Me.lbldroot.Name = "lbldroot"
        Me.lbldroot.Size = New System.Drawing.Size(230, 19)
        Me.lbldroot.TabIndex = 1
        Me.lbldroot.Text = "D:\MOBILDATA\AtiMobil.sdf"
        Me.lbldroot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Mobil Data :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupISL1
        '
        Me.GroupISL1.Controls.Add(Me.Button6)
        Me.GroupISL1.Controls.Add(Me.lblbag)
        Me.GroupISL1.Controls.Add(Me.Button4)
        Me.GroupISL1.Controls.Add(Me.Button3)
        Me.GroupISL1.Location = New System.Drawing.Point(6, 75)
        Me.GroupISL1.Name = "GroupISL1"
        Me.GroupISL1.Size = New System.Drawing.Size(411, 60)
        Me.GroupISL1.TabIndex = 2
        Me.GroupISL1.TabStop = False
        Me.GroupISL1.Text = "Gönder"
        '
        'Button6
        '
        Me.Button6.Enabled = False
        Me.Button6.Location = New System.Drawing.Point(276, 18)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(128, 33)
        Me.Button6.TabIndex = 2
        Me.Button6.Text = "Müşteri-Satıcılar"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'lblbag
        '
        Me.lblbag.AutoSize = True
        Me.lblbag.Location = New System.Drawing.Point(140, 16)
        Me.lblbag.Name = "lblbag"
        Me.lblbag.Size = New System.Drawing.Size(13, 13)
        Me.lblbag.TabIndex = 3
        Me.lblbag.Text = "0"
        Me.lblbag.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(142, 18)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(128, 33)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Sayım Bilgisi"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(8, 18)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(128, 33)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "Emtia Stok Kartları"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupISL2
        '
        Me.GroupISL2.Controls.Add(Me.btnsayaktar)
        Me.GroupISL2.Controls.Add(Me.lv1)
        Me.GroupISL2.Controls.Add(Me.btnsayoku)
        Me.GroupISL2.Location = New System.Drawing.Point(6, 141)
        Me.GroupISL2.Name = "GroupISL2"
        Me.GroupISL2.Size = New System.Drawing.Size(411, 219)
        Me.GroupISL2.TabIndex = 4
        Me.GroupISL2.TabStop = False
        Me.GroupISL2.Text = "Al"
        '
        'btnsayaktar
        '
        Me.btnsayaktar.Location = New System.Drawing.Point(285, 177)
        Me.btnsayaktar.Name = "btnsayaktar"
        Me.btnsayaktar.Size = New System.Drawing.Size(120, 33)
        Me.btnsayaktar.TabIndex = 14
        Me.btnsayaktar.Text = "Şimdi İçe Aktar"
        Me.btnsayaktar.UseVisualStyleBackColor = True
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xbarkodx, Me.xstokadx, Me.xbasxx, Me.xsayilanx})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 19)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(399, 152)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 13
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xbarkodx
        '
        Me.xbarkodx.Text = "Barkod"
        '
        'xstokadx
        '
        Me.xstokadx.Text = "Stok Adı"
        Me.xstokadx.Width = 190
        '
        'xbasxx
        '
        Me.xbasxx.Text = "Başlangıç"
        Me.xbasxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xsayilanx
        '
        Me.xsayilanx.Text = "Sayılan"
        Me.xsayilanx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        '
        'btnsayoku
        '
        Me.btnsayoku.Location = New System.Drawing.Point(7, 177)
        Me.btnsayoku.Name = "btnsayoku"
        Me.btnsayoku.Size = New System.Drawing.Size(120, 33)
        Me.btnsayoku.TabIndex = 1
        Me.btnsayoku.Text = "Sayım Sonuç Oku"
        Me.btnsayoku.UseVisualStyleBackColor = True
        '
        'frm_atimobil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(422, 385)
        Me.Controls.Add(Me.GroupISL2)
        Me.Controls.Add(Me.GroupISL1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_atimobil"
        Me.Text = "Ati Mobil Data"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupISL1.ResumeLayout(False)
        Me.GroupISL1.PerformLayout()
        Me.GroupISL2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsmesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbldroot As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tbar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupISL1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblbag As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupISL2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnsayoku As System.Windows.Forms.Button
    Friend WithEvents cmbsayim As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents btnsayaktar As System.Windows.Forms.Button
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xbarkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstokadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbasxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsayilanx As System.Windows.Forms.ColumnHeader
End Class
