<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_aracari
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_aracari))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tlme = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.txtne = New System.Windows.Forms.TextBox()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xadi = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgrpx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbakiyex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblnerden = New System.Windows.Forms.Label()
        Me.GroupEKLE = New System.Windows.Forms.GroupBox()
        Me.lblsnfint = New System.Windows.Forms.Label()
        Me.lblill = New System.Windows.Forms.Label()
        Me.lblilce = New System.Windows.Forms.Label()
        Me.lblgrpint = New System.Windows.Forms.Label()
        Me.lbllmt_dislem = New System.Windows.Forms.Label()
        Me.lbllmt_vislem = New System.Windows.Forms.Label()
        Me.lbllmt_dgenel = New System.Windows.Forms.Label()
        Me.lbllmt_vgenel = New System.Windows.Forms.Label()
        Me.lblisk_fat = New System.Windows.Forms.Label()
        Me.lblisk_vfis = New System.Windows.Forms.Label()
        Me.lblvade_fat = New System.Windows.Forms.Label()
        Me.lblvade_vfis = New System.Windows.Forms.Label()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.cmbsnf = New System.Windows.Forms.ComboBox()
        Me.cmbgrp = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtotokod = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtkod = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtad = New System.Windows.Forms.TextBox()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupEKLE.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlme})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 339)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(592, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tlme
        '
        Me.tlme.Name = "tlme"
        Me.tlme.Size = New System.Drawing.Size(95, 17)
        Me.tlme.Text = "0 Kayıt Listelendi"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.btnekle)
        Me.GroupBox1.Controls.Add(Me.txtne)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(580, 48)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(498, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Padding = New System.Windows.Forms.Padding(4, 0, 2, 0)
        Me.Button2.Size = New System.Drawing.Size(74, 32)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Kapat"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btnekle
        '
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnekle.Location = New System.Drawing.Point(431, 11)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnekle.Size = New System.Drawing.Size(61, 32)
        Me.btnekle.TabIndex = 1
        Me.btnekle.Text = "Ekle"
        Me.btnekle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'txtne
        '
        Me.txtne.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtne.Location = New System.Drawing.Point(8, 12)
        Me.txtne.Name = "txtne"
        Me.txtne.Size = New System.Drawing.Size(417, 30)
        Me.txtne.TabIndex = 0
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkodx, Me.xadi, Me.xgrpx, Me.xbakiyex})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(6, 55)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(580, 277)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 13
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xkodx
        '
        Me.xkodx.Text = "Kısa Kod"
        Me.xkodx.Width = 80
        '
        'xadi
        '
        Me.xadi.Text = "Ad-Ünvan"
        Me.xadi.Width = 280
        '
        'xgrpx
        '
        Me.xgrpx.Text = "Grup"
        Me.xgrpx.Width = 100
        '
        'xbakiyex
        '
        Me.xbakiyex.Text = "Bakiye"
        Me.xbakiyex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbakiyex.Width = 90
        '
        'lblnerden
        '
        Me.lblnerden.AutoSize = True
        Me.lblnerden.Location = New System.Drawing.Point(52, 300)
        Me.lblnerden.Name = "lblnerden"
        Me.lblnerden.Size = New System.Drawing.Size(13, 13)
        Me.lblnerden.TabIndex = 14
        Me.lblnerden.Text = "0"
        Me.lblnerden.Visible = False
        '
        'GroupEKLE
        '
        Me.GroupEKLE.Controls.Add(Me.lblsnfint)
        Me.GroupEKLE.Controls.Add(Me.lblill)
        Me.GroupEKLE.Controls.Add(Me.lblilce)
        Me.GroupEKLE.Controls.Add(Me.lblgrpint)
        Me.GroupEKLE.Controls.Add(Me.lbllmt_dislem)
        Me.GroupEKLE.Controls.Add(Me.lbllmt_vislem)
        Me.GroupEKLE.Controls.Add(Me.lbllmt_dgenel)
        Me.GroupEKLE.Controls.Add(Me.lbllmt_vgenel)
        Me.GroupEKLE.Controls.Add(Me.lblisk_fat)
        Me.GroupEKLE.Controls.Add(Me.lblisk_vfis)
        Me.GroupEKLE.Controls.Add(Me.lblvade_fat)
        Me.GroupEKLE.Controls.Add(Me.lblvade_vfis)
        Me.GroupEKLE.Controls.Add(Me.btnkaydet)
        Me.GroupEKLE.Controls.Add(Me.btnkapat)
        Me.GroupEKLE.Controls.Add(Me.cmbsnf)
        Me.GroupEKLE.Controls.Add(Me.cmbgrp)
        Me.GroupEKLE.Controls.Add(Me.Label4)
        Me.GroupEKLE.Controls.Add(Me.Label5)
        Me.GroupEKLE.Controls.Add(Me.txtotokod)
        Me.GroupEKLE.Controls.Add(Me.Label2)
        Me.GroupEKLE.Controls.Add(Me.txtkod)
        Me.GroupEKLE.Controls.Add(Me.Label20)
        Me.GroupEKLE.Controls.Add(Me.txtad)
        Me.GroupEKLE.Location = New System.Drawing.Point(627, 52)
        Me.GroupEKLE.Name = "GroupEKLE"
        Me.GroupEKLE.Size = New System.Drawing.Size(612, 279)
        Me.GroupEKLE.TabIndex = 15
        Me.GroupEKLE.TabStop = False
        '
        'lblsnfint
        '
        Me.lblsnfint.AutoSize = True
        Me.lblsnfint.Location = New System.Drawing.Point(163, 176)
        Me.lblsnfint.Name = "lblsnfint"
        Me.lblsnfint.Size = New System.Drawing.Size(13, 13)
        Me.lblsnfint.TabIndex = 204
        Me.lblsnfint.Text = "0"
        Me.lblsnfint.Visible = False
        '
        'lblill
        '
        Me.lblill.AutoSize = True
        Me.lblill.Location = New System.Drawing.Point(131, 171)
        Me.lblill.Name = "lblill"
        Me.lblill.Size = New System.Drawing.Size(13, 13)
        Me.lblill.TabIndex = 203
        Me.lblill.Text = "0"
        Me.lblill.Visible = False
        '
        'lblilce
        '
        Me.lblilce.AutoSize = True
        Me.lblilce.Location = New System.Drawing.Point(106, 151)
        Me.lblilce.Name = "lblilce"
        Me.lblilce.Size = New System.Drawing.Size(13, 13)
        Me.lblilce.TabIndex = 202
        Me.lblilce.Text = "0"
        Me.lblilce.Visible = False
        '
        'lblgrpint
        '
        Me.lblgrpint.AutoSize = True
        Me.lblgrpint.Location = New System.Drawing.Point(403, 81)
        Me.lblgrpint.Name = "lblgrpint"
        Me.lblgrpint.Size = New System.Drawing.Size(13, 13)
        Me.lblgrpint.TabIndex = 201
        Me.lblgrpint.Text = "0"
        Me.lblgrpint.Visible = False
        '
        'lbllmt_dislem
        '
        Me.lbllmt_dislem.AutoSize = True
        Me.lbllmt_dislem.Location = New System.Drawing.Point(346, 75)
        Me.lbllmt_dislem.Name = "lbllmt_dislem"
        Me.lbllmt_dislem.Size = New System.Drawing.Size(13, 13)
        Me.lbllmt_dislem.TabIndex = 200
        Me.lbllmt_dislem.Text = "0"
        Me.lbllmt_dislem.Visible = False
        '
        'lbllmt_vislem
        '
        Me.lbllmt_vislem.AutoSize = True
        Me.lbllmt_vislem.Location = New System.Drawing.Point(279, 75)
        Me.lbllmt_vislem.Name = "lbllmt_vislem"
        Me.lbllmt_vislem.Size = New System.Drawing.Size(13, 13)
        Me.lbllmt_vislem.TabIndex = 199
        Me.lbllmt_vislem.Text = "0"
        Me.lbllmt_vislem.Visible = False
        '
        'lbllmt_dgenel
        '
        Me.lbllmt_dgenel.AutoSize = True
        Me.lbllmt_dgenel.Location = New System.Drawing.Point(378, 60)
        Me.lbllmt_dgenel.Name = "lbllmt_dgenel"
        Me.lbllmt_dgenel.Size = New System.Drawing.Size(13, 13)
        Me.lbllmt_dgenel.TabIndex = 198
        Me.lbllmt_dgenel.Text = "0"
        Me.lbllmt_dgenel.Visible = False
        '
        'lbllmt_vgenel
        '
        Me.lbllmt_vgenel.AutoSize = True
        Me.lbllmt_vgenel.Location = New System.Drawing.Point(375, 86)
        Me.lbllmt_vgenel.Name = "lbllmt_vgenel"
        Me.lbllmt_vgenel.Size = New System.Drawing.Size(13, 13)
        Me.lbllmt_vgenel.TabIndex = 197
        Me.lbllmt_vgenel.Text = "0"
        Me.lbllmt_vgenel.Visible = False
        '
        'lblisk_fat
        '
        Me.lblisk_fat.AutoSize = True
        Me.lblisk_fat.Location = New System.Drawing.Point(338, 89)
        Me.lblisk_fat.Name = "lblisk_fat"
        Me.lblisk_fat.Size = New System.Drawing.Size(13, 13)
        Me.lblisk_fat.TabIndex = 196
        Me.lblisk_fat.Text = "0"
        Me.lblisk_fat.Visible = False
        '
        'lblisk_vfis
        '
        Me.lblisk_vfis.AutoSize = True
        Me.lblisk_vfis.Location = New System.Drawing.Point(304, 84)
        Me.lblisk_vfis.Name = "lblisk_vfis"
        Me.lblisk_vfis.Size = New System.Drawing.Size(13, 13)
        Me.lblisk_vfis.TabIndex = 195
        Me.lblisk_vfis.Text = "0"
        Me.lblisk_vfis.Visible = False
        '
        'lblvade_fat
        '
        Me.lblvade_fat.AutoSize = True
        Me.lblvade_fat.Location = New System.Drawing.Point(342, 57)
        Me.lblvade_fat.Name = "lblvade_fat"
        Me.lblvade_fat.Size = New System.Drawing.Size(13, 13)
        Me.lblvade_fat.TabIndex = 194
        Me.lblvade_fat.Text = "0"
        Me.lblvade_fat.Visible = False
        '
        'lblvade_vfis
        '
        Me.lblvade_vfis.AutoSize = True
        Me.lblvade_vfis.Location = New System.Drawing.Point(307, 57)
        Me.lblvade_vfis.Name = "lblvade_vfis"
        Me.lblvade_vfis.Size = New System.Drawing.Size(13, 13)
        Me.lblvade_vfis.TabIndex = 193
        Me.lblvade_vfis.Text = "0"
        Me.lblvade_vfis.Visible = False
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(253, 165)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(82, 30)
        Me.btnkaydet.TabIndex = 191
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(341, 165)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(75, 30)
        Me.btnkapat.TabIndex = 192
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'cmbsnf
        '
        Me.cmbsnf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsnf.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbsnf.FormattingEnabled = True
        Me.cmbsnf.Location = New System.Drawing.Point(263, 19)
        Me.cmbsnf.Name = "cmbsnf"
        Me.cmbsnf.Size = New System.Drawing.Size(153, 22)
        Me.cmbsnf.TabIndex = 183
        '
        'cmbgrp
        '
        Me.cmbgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgrp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbgrp.FormattingEnabled = True
        Me.cmbgrp.Location = New System.Drawing.Point(104, 19)
        Me.cmbgrp.Name = "cmbgrp"
        Me.cmbgrp.Size = New System.Drawing.Size(153, 22)
        Me.cmbgrp.TabIndex = 182
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(14, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 17)
        Me.Label4.TabIndex = 190
        Me.Label4.Text = "Grup / Sınıf :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(0, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 17)
        Me.Label5.TabIndex = 189
        Me.Label5.Text = "Otm.Kodu :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtotokod
        '
        Me.txtotokod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtotokod.Location = New System.Drawing.Point(104, 85)
        Me.txtotokod.MaxLength = 30
        Me.txtotokod.Name = "txtotokod"
        Me.txtotokod.Size = New System.Drawing.Size(153, 22)
        Me.txtotokod.TabIndex = 185
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(14, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 17)
        Me.Label2.TabIndex = 188
        Me.Label2.Text = "Kısa Kod :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtkod
        '
        Me.txtkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkod.ForeColor = System.Drawing.Color.Maroon
        Me.txtkod.Location = New System.Drawing.Point(104, 52)
        Me.txtkod.MaxLength = 30
        Me.txtkod.Name = "txtkod"
        Me.txtkod.Size = New System.Drawing.Size(153, 22)
        Me.txtkod.TabIndex = 184
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(14, 120)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(84, 17)
        Me.Label20.TabIndex = 187
        Me.Label20.Text = "Ad-Ünvan :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtad
        '
        Me.txtad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtad.Location = New System.Drawing.Point(104, 118)
        Me.txtad.MaxLength = 100
        Me.txtad.Name = "txtad"
        Me.txtad.Size = New System.Drawing.Size(312, 22)
        Me.txtad.TabIndex = 186
        '
        'frm_aracari
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 361)
        Me.Controls.Add(Me.GroupEKLE)
        Me.Controls.Add(Me.lblnerden)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_aracari"
        Me.Text = "C/H Bul"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupEKLE.ResumeLayout(False)
        Me.GroupEKLE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tlme As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents txtne As System.Windows.Forms.TextBox
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xadi As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgrpx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbakiyex As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblnerden As System.Windows.Forms.Label
    Friend WithEvents GroupEKLE As System.Windows.Forms.GroupBox
    Friend WithEvents cmbsnf As System.Windows.Forms.ComboBox
    Friend WithEvents cmbgrp As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtotokod As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtkod As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtad As System.Windows.Forms.TextBox
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents lblvade_vfis As System.Windows.Forms.Label
    Friend WithEvents lblvade_fat As System.Windows.Forms.Label
    Friend WithEvents lblisk_vfis As System.Windows.Forms.Label
    Friend WithEvents lblisk_fat As System.Windows.Forms.Label
    Friend WithEvents lbllmt_vgenel As System.Windows.Forms.Label
    Friend WithEvents lbllmt_dgenel As System.Windows.Forms.Label
    Friend WithEvents lbllmt_vislem As System.Windows.Forms.Label
    Friend WithEvents lbllmt_dislem As System.Windows.Forms.Label
    Friend WithEvents lblgrpint As System.Windows.Forms.Label
    Friend WithEvents lblilce As System.Windows.Forms.Label
    Friend WithEvents lblill As System.Windows.Forms.Label
    Friend WithEvents lblsnfint As System.Windows.Forms.Label
End Class
