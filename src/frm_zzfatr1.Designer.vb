<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_zzfatr1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_zzfatr1))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dt1 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dt2 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rd1 = New System.Windows.Forms.RadioButton()
        Me.rd2 = New System.Windows.Forms.RadioButton()
        Me.rd3 = New System.Windows.Forms.RadioButton()
        Me.btngoster = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfatnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtarihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xozelkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvadex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaltiskyuzdex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfat_tur = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaratoplamx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaltisktutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xotvtutx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaltiskontolux = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmasrafx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkdvx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xyuvarlamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgeneltoplamx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xalismisatismi = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 205)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(202, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(99, 17)
        Me.tl_mesaj.Text = "İşlem Bekleniyor.."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rd3)
        Me.GroupBox1.Controls.Add(Me.rd2)
        Me.GroupBox1.Controls.Add(Me.rd1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dt2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dt1)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(189, 161)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'dt1
        '
        Me.dt1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt1.Location = New System.Drawing.Point(79, 16)
        Me.dt1.Name = "dt1"
        Me.dt1.Size = New System.Drawing.Size(86, 23)
        Me.dt1.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(6, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 17)
        Me.Label4.TabIndex = 198
        Me.Label4.Text = "Başlangıç :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 17)
        Me.Label1.TabIndex = 200
        Me.Label1.Text = "Bitiş :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dt2
        '
        Me.dt2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt2.Location = New System.Drawing.Point(79, 45)
        Me.dt2.Name = "dt2"
        Me.dt2.Size = New System.Drawing.Size(86, 23)
        Me.dt2.TabIndex = 199
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(6, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 17)
        Me.Label2.TabIndex = 201
        Me.Label2.Text = "Tür :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rd1
        '
        Me.rd1.AutoSize = True
        Me.rd1.Checked = True
        Me.rd1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rd1.Location = New System.Drawing.Point(79, 79)
        Me.rd1.Name = "rd1"
        Me.rd1.Size = New System.Drawing.Size(80, 18)
        Me.rd1.TabIndex = 202
        Me.rd1.Text = "Alış / Satış"
        Me.rd1.UseVisualStyleBackColor = True
        '
        'rd2
        '
        Me.rd2.AutoSize = True
        Me.rd2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rd2.Location = New System.Drawing.Point(79, 103)
        Me.rd2.Name = "rd2"
        Me.rd2.Size = New System.Drawing.Size(58, 18)
        Me.rd2.TabIndex = 203
        Me.rd2.Text = "Alışlar "
        Me.rd2.UseVisualStyleBackColor = True
        '
        'rd3
        '
        Me.rd3.AutoSize = True
        Me.rd3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rd3.Location = New System.Drawing.Point(79, 129)
        Me.rd3.Name = "rd3"
        Me.rd3.Size = New System.Drawing.Size(62, 18)
        Me.rd3.TabIndex = 204
        Me.rd3.Text = "Satışlar"
        Me.rd3.UseVisualStyleBackColor = True
        '
        'btngoster
        '
        Me.btngoster.Image = CType(resources.GetObject("btngoster.Image"), System.Drawing.Image)
        Me.btngoster.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btngoster.Location = New System.Drawing.Point(6, 168)
        Me.btngoster.Name = "btngoster"
        Me.btngoster.Padding = New System.Windows.Forms.Padding(16, 0, 12, 0)
        Me.btngoster.Size = New System.Drawing.Size(108, 30)
        Me.btngoster.TabIndex = 21
        Me.btngoster.Text = "&Hazırla"
        Me.btngoster.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btngoster.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(120, 168)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 30)
        Me.btnkapat.TabIndex = 22
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xchkodx, Me.xchadx, Me.xfatnox, Me.xtarihx, Me.xozelkodx, Me.xvadex, Me.xaltiskyuzdex, Me.xfat_tur, Me.xaratoplamx, Me.xaltisktutarx, Me.xotvtutx, Me.xaltiskontolux, Me.xmasrafx, Me.xkdvx, Me.xyuvarlamax, Me.xgeneltoplamx, Me.xalismisatismi})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(225, 12)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(541, 177)
        Me.lv1.TabIndex = 30
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xchkodx
        '
        Me.xchkodx.Text = "CH Kod"
        '
        'xchadx
        '
        Me.xchadx.Text = "CH Ad"
        '
        'xfatnox
        '
        Me.xfatnox.Text = "Fat.No"
        '
        'xtarihx
        '
        Me.xtarihx.Text = "Tarih"
        '
        'xozelkodx
        '
        Me.xozelkodx.Text = "Özel Kod"
        '
        'xvadex
        '
        Me.xvadex.Text = "Vade"
        '
        'xaltiskyuzdex
        '
        Me.xaltiskyuzdex.Text = "Alt İsk%"
        '
        'xfat_tur
        '
        Me.xfat_tur.Text = "Fatura Türü"
        '
        'xaratoplamx
        '
        Me.xaratoplamx.Text = "Ara Toplam"
        Me.xaratoplamx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xaltisktutarx
        '
        Me.xaltisktutarx.Text = "Alt.İsk.Tutar"
        Me.xaltisktutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xotvtutx
        '
        Me.xotvtutx.Text = "ÖTV tutar"
        Me.xotvtutx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xaltiskontolux
        '
        Me.xaltiskontolux.Text = "İskli toplam"
        Me.xaltiskontolux.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xmasrafx
        '
        Me.xmasrafx.Text = "Masraf"
        Me.xmasrafx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xkdvx
        '
        Me.xkdvx.Text = "KDV"
        Me.xkdvx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xyuvarlamax
        '
        Me.xyuvarlamax.Text = "Yuvarlama"
        Me.xyuvarlamax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xgeneltoplamx
        '
        Me.xgeneltoplamx.Text = "Genel Toplam"
        Me.xgeneltoplamx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xalismisatismi
        '
        Me.xalismisatismi.Text = "A/S"
        '
        'frm_zzfatr1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(202, 227)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.btngoster)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_zzfatr1"
        Me.Text = "Dönemsel Fatura"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents rd3 As System.Windows.Forms.RadioButton
    Friend WithEvents rd2 As System.Windows.Forms.RadioButton
    Friend WithEvents rd1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dt2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btngoster As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfatnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtarihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xozelkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvadex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaltiskyuzdex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfat_tur As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaratoplamx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaltisktutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xotvtutx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaltiskontolux As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmasrafx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkdvx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xyuvarlamax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgeneltoplamx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xalismisatismi As System.Windows.Forms.ColumnHeader
End Class
