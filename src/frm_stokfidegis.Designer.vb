<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_stokfidegis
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_stokfidegis))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.btndevam = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbgrp = New System.Windows.Forms.ComboBox()
        Me.cmbtur = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xstkkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsatis1x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsat2x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xalisx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkdvx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdegsx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtsat1 = New System.Windows.Forms.TextBox()
        Me.txtalis = New System.Windows.Forms.TextBox()
        Me.txtsat2 = New System.Windows.Forms.TextBox()
        Me.txtkdv = New System.Windows.Forms.TextBox()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.lblstoktip = New System.Windows.Forms.Label()
        Me.lblsecili = New System.Windows.Forms.Label()
        Me.lblstkod = New System.Windows.Forms.Label()
        Me.lblstokad = New System.Windows.Forms.Label()
        Me.lblilksat1 = New System.Windows.Forms.Label()
        Me.lblilksat2 = New System.Windows.Forms.Label()
        Me.lblilkkdv = New System.Windows.Forms.Label()
        Me.lblnerden = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 495)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(544, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(102, 17)
        Me.tl_mesaj.Text = "İşlem Bekleniyor.."
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.btndevam)
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.cmbgrp)
        Me.GroupSet1.Controls.Add(Me.cmbtur)
        Me.GroupSet1.Controls.Add(Me.Label5)
        Me.GroupSet1.Location = New System.Drawing.Point(6, 3)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(531, 66)
        Me.GroupSet1.TabIndex = 7
        Me.GroupSet1.TabStop = False
        '
        'btndevam
        '
        Me.btndevam.Image = CType(resources.GetObject("btndevam.Image"), System.Drawing.Image)
        Me.btndevam.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btndevam.Location = New System.Drawing.Point(423, 13)
        Me.btndevam.Name = "btndevam"
        Me.btndevam.Size = New System.Drawing.Size(103, 43)
        Me.btndevam.TabIndex = 2
        Me.btndevam.Text = "Görüntüle"
        Me.btndevam.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btndevam.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(135, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(282, 17)
        Me.Label1.TabIndex = 186
        Me.Label1.Text = "Grup"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbgrp
        '
        Me.cmbgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgrp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbgrp.FormattingEnabled = True
        Me.cmbgrp.Location = New System.Drawing.Point(135, 34)
        Me.cmbgrp.Name = "cmbgrp"
        Me.cmbgrp.Size = New System.Drawing.Size(282, 22)
        Me.cmbgrp.TabIndex = 1
        '
        'cmbtur
        '
        Me.cmbtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbtur.FormattingEnabled = True
        Me.cmbtur.Location = New System.Drawing.Point(6, 34)
        Me.cmbtur.Name = "cmbtur"
        Me.cmbtur.Size = New System.Drawing.Size(123, 22)
        Me.cmbtur.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(6, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(123, 17)
        Me.Label5.TabIndex = 185
        Me.Label5.Text = "Stok Türü"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xstkkodx, Me.xstkadx, Me.xsatis1x, Me.xsat2x, Me.xalisx, Me.xkdvx, Me.xdegsx})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(6, 99)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(531, 352)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 8
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xstkkodx
        '
        Me.xstkkodx.Text = "..."
        Me.xstkkodx.Width = 0
        '
        'xstkadx
        '
        Me.xstkadx.Text = "Stok Adı"
        Me.xstkadx.Width = 220
        '
        'xsatis1x
        '
        Me.xsatis1x.Text = "S.Fiyatı-1"
        Me.xsatis1x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsatis1x.Width = 72
        '
        'xsat2x
        '
        Me.xsat2x.Text = "S.Fiyatı-2"
        Me.xsat2x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsat2x.Width = 70
        '
        'xalisx
        '
        Me.xalisx.Text = "Alış Fiyatı"
        Me.xalisx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xalisx.Width = 70
        '
        'xkdvx
        '
        Me.xkdvx.Text = "KDV%"
        Me.xkdvx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xdegsx
        '
        Me.xdegsx.Text = "FD"
        Me.xdegsx.Width = 0
        '
        'txtsat1
        '
        Me.txtsat1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsat1.Location = New System.Drawing.Point(228, 74)
        Me.txtsat1.MaxLength = 14
        Me.txtsat1.Name = "txtsat1"
        Me.txtsat1.Size = New System.Drawing.Size(70, 22)
        Me.txtsat1.TabIndex = 3
        Me.txtsat1.Text = "0"
        Me.txtsat1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtalis
        '
        Me.txtalis.Enabled = False
        Me.txtalis.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtalis.Location = New System.Drawing.Point(370, 74)
        Me.txtalis.MaxLength = 14
        Me.txtalis.Name = "txtalis"
        Me.txtalis.Size = New System.Drawing.Size(69, 22)
        Me.txtalis.TabIndex = 5
        Me.txtalis.Text = "0"
        Me.txtalis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtsat2
        '
        Me.txtsat2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsat2.Location = New System.Drawing.Point(299, 74)
        Me.txtsat2.MaxLength = 14
        Me.txtsat2.Name = "txtsat2"
        Me.txtsat2.Size = New System.Drawing.Size(70, 22)
        Me.txtsat2.TabIndex = 4
        Me.txtsat2.Text = "0"
        Me.txtsat2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtkdv
        '
        Me.txtkdv.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkdv.Location = New System.Drawing.Point(440, 74)
        Me.txtkdv.MaxLength = 14
        Me.txtkdv.Name = "txtkdv"
        Me.txtkdv.Size = New System.Drawing.Size(59, 22)
        Me.txtkdv.TabIndex = 6
        Me.txtkdv.Text = "0"
        Me.txtkdv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnekle
        '
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.Location = New System.Drawing.Point(500, 73)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(36, 24)
        Me.btnekle.TabIndex = 7
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(375, 456)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(79, 30)
        Me.btnkaydet.TabIndex = 9
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(460, 456)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 30)
        Me.btnkapat.TabIndex = 10
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'lblstoktip
        '
        Me.lblstoktip.AutoSize = True
        Me.lblstoktip.Location = New System.Drawing.Point(60, 459)
        Me.lblstoktip.Name = "lblstoktip"
        Me.lblstoktip.Size = New System.Drawing.Size(13, 13)
        Me.lblstoktip.TabIndex = 193
        Me.lblstoktip.Text = "0"
        Me.lblstoktip.Visible = False
        '
        'lblsecili
        '
        Me.lblsecili.AutoSize = True
        Me.lblsecili.Location = New System.Drawing.Point(105, 463)
        Me.lblsecili.Name = "lblsecili"
        Me.lblsecili.Size = New System.Drawing.Size(16, 13)
        Me.lblsecili.TabIndex = 194
        Me.lblsecili.Text = "-1"
        Me.lblsecili.Visible = False
        '
        'lblstkod
        '
        Me.lblstkod.AutoSize = True
        Me.lblstkod.Location = New System.Drawing.Point(138, 459)
        Me.lblstkod.Name = "lblstkod"
        Me.lblstkod.Size = New System.Drawing.Size(13, 13)
        Me.lblstkod.TabIndex = 195
        Me.lblstkod.Text = "0"
        Me.lblstkod.Visible = False
        '
        'lblstokad
        '
        Me.lblstokad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblstokad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblstokad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblstokad.Location = New System.Drawing.Point(6, 74)
        Me.lblstokad.Name = "lblstokad"
        Me.lblstokad.Size = New System.Drawing.Size(221, 22)
        Me.lblstokad.TabIndex = 196
        Me.lblstokad.Text = "-"
        Me.lblstokad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblilksat1
        '
        Me.lblilksat1.AutoSize = True
        Me.lblilksat1.Location = New System.Drawing.Point(193, 470)
        Me.lblilksat1.Name = "lblilksat1"
        Me.lblilksat1.Size = New System.Drawing.Size(13, 13)
        Me.lblilksat1.TabIndex = 197
        Me.lblilksat1.Text = "0"
        Me.lblilksat1.Visible = False
        '
        'lblilksat2
        '
        Me.lblilksat2.AutoSize = True
        Me.lblilksat2.Location = New System.Drawing.Point(221, 464)
        Me.lblilksat2.Name = "lblilksat2"
        Me.lblilksat2.Size = New System.Drawing.Size(13, 13)
        Me.lblilksat2.TabIndex = 198
        Me.lblilksat2.Text = "0"
        Me.lblilksat2.Visible = False
        '
        'lblilkkdv
        '
        Me.lblilkkdv.AutoSize = True
        Me.lblilkkdv.Location = New System.Drawing.Point(257, 462)
        Me.lblilkkdv.Name = "lblilkkdv"
        Me.lblilkkdv.Size = New System.Drawing.Size(13, 13)
        Me.lblilkkdv.TabIndex = 199
        Me.lblilkkdv.Text = "0"
        Me.lblilkkdv.Visible = False
        '
        'lblnerden
        '
        Me.lblnerden.AutoSize = True
        Me.lblnerden.Location = New System.Drawing.Point(287, 463)
        Me.lblnerden.Name = "lblnerden"
        Me.lblnerden.Size = New System.Drawing.Size(13, 13)
        Me.lblnerden.TabIndex = 200
        Me.lblnerden.Text = "0"
        Me.lblnerden.Visible = False
        '
        'frm_stokfidegis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(544, 517)
        Me.Controls.Add(Me.lblnerden)
        Me.Controls.Add(Me.lblilkkdv)
        Me.Controls.Add(Me.lblilksat2)
        Me.Controls.Add(Me.lblilksat1)
        Me.Controls.Add(Me.lblstokad)
        Me.Controls.Add(Me.lblstkod)
        Me.Controls.Add(Me.lblsecili)
        Me.Controls.Add(Me.lblstoktip)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.btnekle)
        Me.Controls.Add(Me.txtkdv)
        Me.Controls.Add(Me.txtsat1)
        Me.Controls.Add(Me.txtalis)
        Me.Controls.Add(Me.txtsat2)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_stokfidegis"
        Me.Text = "Stok Fiyat Değişikliği"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents btndevam As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbgrp As System.Windows.Forms.ComboBox
    Friend WithEvents cmbtur As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xstkkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsatis1x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsat2x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xalisx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkdvx As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtsat1 As System.Windows.Forms.TextBox
    Friend WithEvents txtalis As System.Windows.Forms.TextBox
    Friend WithEvents txtsat2 As System.Windows.Forms.TextBox
    Friend WithEvents txtkdv As System.Windows.Forms.TextBox
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents lblstoktip As System.Windows.Forms.Label
    Friend WithEvents lblsecili As System.Windows.Forms.Label
    Friend WithEvents lblstkod As System.Windows.Forms.Label
    Friend WithEvents lblstokad As System.Windows.Forms.Label
    Friend WithEvents xdegsx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblilksat1 As System.Windows.Forms.Label
    Friend WithEvents lblilksat2 As System.Windows.Forms.Label
    Friend WithEvents lblilkkdv As System.Windows.Forms.Label
    Friend WithEvents lblnerden As System.Windows.Forms.Label
End Class
