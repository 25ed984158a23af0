<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_secstok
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_secstok))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tlabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.txtne = New System.Windows.Forms.TextBox()
        Me.cmbne = New System.Windows.Forms.ComboBox()
        Me.lblnerden = New System.Windows.Forms.Label()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xstkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbarkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstgrupx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupEKLE = New System.Windows.Forms.GroupBox()
        Me.cmbbirim = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblgrpint = New System.Windows.Forms.Label()
        Me.lblkdv = New System.Windows.Forms.Label()
        Me.lblminmik = New System.Windows.Forms.Label()
        Me.lbldepartman = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtsatis1 = New System.Windows.Forms.TextBox()
        Me.cmbgrp = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtbarkod = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtkod = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtad = New System.Windows.Forms.TextBox()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupEKLE.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 355)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1107, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tlabel
        '
        Me.tlabel.Name = "tlabel"
        Me.tlabel.Size = New System.Drawing.Size(98, 17)
        Me.tlabel.Text = "0 Ürün Listelendi"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnyeni)
        Me.GroupBox1.Controls.Add(Me.btnkapat)
        Me.GroupBox1.Controls.Add(Me.btnekle)
        Me.GroupBox1.Controls.Add(Me.txtne)
        Me.GroupBox1.Controls.Add(Me.cmbne)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(573, 42)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(452, 11)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(52, 25)
        Me.btnyeni.TabIndex = 6
        Me.btnyeni.Text = "Ekle"
        Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(506, 11)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(62, 25)
        Me.btnkapat.TabIndex = 5
        Me.btnkapat.Text = "Kapat"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'btnekle
        '
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.Location = New System.Drawing.Point(418, 11)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(32, 25)
        Me.btnekle.TabIndex = 4
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'txtne
        '
        Me.txtne.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtne.Location = New System.Drawing.Point(121, 12)
        Me.txtne.Name = "txtne"
        Me.txtne.Size = New System.Drawing.Size(293, 23)
        Me.txtne.TabIndex = 1
        '
        'cmbne
        '
        Me.cmbne.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbne.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbne.FormattingEnabled = True
        Me.cmbne.Location = New System.Drawing.Point(6, 12)
        Me.cmbne.Name = "cmbne"
        Me.cmbne.Size = New System.Drawing.Size(111, 24)
        Me.cmbne.TabIndex = 0
        '
        'lblnerden
        '
        Me.lblnerden.AutoSize = True
        Me.lblnerden.Location = New System.Drawing.Point(49, 329)
        Me.lblnerden.Name = "lblnerden"
        Me.lblnerden.Size = New System.Drawing.Size(13, 13)
        Me.lblnerden.TabIndex = 2
        Me.lblnerden.Text = "0"
        Me.lblnerden.Visible = False
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "ui-tab.png")
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xstkodx, Me.xbarkodx, Me.xstkadx, Me.xbfiyatx, Me.xstgrupx})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.ForeColor = System.Drawing.Color.Black
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(5, 48)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(573, 302)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 23
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xstkodx
        '
        Me.xstkodx.Text = "..."
        Me.xstkodx.Width = 25
        '
        'xbarkodx
        '
        Me.xbarkodx.Text = "Barkod"
        Me.xbarkodx.Width = 102
        '
        'xstkadx
        '
        Me.xstkadx.Text = "Stok Adı"
        Me.xstkadx.Width = 240
        '
        'xbfiyatx
        '
        Me.xbfiyatx.Text = "B.Fiyat"
        Me.xbfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbfiyatx.Width = 80
        '
        'xstgrupx
        '
        Me.xstgrupx.Text = "Grup"
        Me.xstgrupx.Width = 100
        '
        'GroupEKLE
        '
        Me.GroupEKLE.Controls.Add(Me.cmbbirim)
        Me.GroupEKLE.Controls.Add(Me.Label21)
        Me.GroupEKLE.Controls.Add(Me.lblgrpint)
        Me.GroupEKLE.Controls.Add(Me.lblkdv)
        Me.GroupEKLE.Controls.Add(Me.lblminmik)
        Me.GroupEKLE.Controls.Add(Me.lbldepartman)
        Me.GroupEKLE.Controls.Add(Me.Label13)
        Me.GroupEKLE.Controls.Add(Me.txtsatis1)
        Me.GroupEKLE.Controls.Add(Me.cmbgrp)
        Me.GroupEKLE.Controls.Add(Me.Label4)
        Me.GroupEKLE.Controls.Add(Me.Label5)
        Me.GroupEKLE.Controls.Add(Me.txtbarkod)
        Me.GroupEKLE.Controls.Add(Me.Label2)
        Me.GroupEKLE.Controls.Add(Me.txtkod)
        Me.GroupEKLE.Controls.Add(Me.Label1)
        Me.GroupEKLE.Controls.Add(Me.txtad)
        Me.GroupEKLE.Controls.Add(Me.btnkaydet)
        Me.GroupEKLE.Controls.Add(Me.Button1)
        Me.GroupEKLE.Location = New System.Drawing.Point(608, 1)
        Me.GroupEKLE.Name = "GroupEKLE"
        Me.GroupEKLE.Size = New System.Drawing.Size(573, 350)
        Me.GroupEKLE.TabIndex = 24
        Me.GroupEKLE.TabStop = False
        '
        'cmbbirim
        '
        Me.cmbbirim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbbirim.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbbirim.FormattingEnabled = True
        Me.cmbbirim.Location = New System.Drawing.Point(400, 48)
        Me.cmbbirim.Name = "cmbbirim"
        Me.cmbbirim.Size = New System.Drawing.Size(143, 22)
        Me.cmbbirim.TabIndex = 13
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(310, 50)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(84, 17)
        Me.Label21.TabIndex = 208
        Me.Label21.Text = "Birim :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblgrpint
        '
        Me.lblgrpint.AutoSize = True
        Me.lblgrpint.Location = New System.Drawing.Point(195, 197)
        Me.lblgrpint.Name = "lblgrpint"
        Me.lblgrpint.Size = New System.Drawing.Size(13, 13)
        Me.lblgrpint.TabIndex = 206
        Me.lblgrpint.Text = "0"
        Me.lblgrpint.Visible = False
        '
        'lblkdv
        '
        Me.lblkdv.AutoSize = True
        Me.lblkdv.Location = New System.Drawing.Point(169, 194)
        Me.lblkdv.Name = "lblkdv"
        Me.lblkdv.Size = New System.Drawing.Size(13, 13)
        Me.lblkdv.TabIndex = 205
        Me.lblkdv.Text = "0"
        Me.lblkdv.Visible = False
        '
        'lblminmik
        '
        Me.lblminmik.AutoSize = True
        Me.lblminmik.Location = New System.Drawing.Point(131, 193)
        Me.lblminmik.Name = "lblminmik"
        Me.lblminmik.Size = New System.Drawing.Size(13, 13)
        Me.lblminmik.TabIndex = 204
        Me.lblminmik.Text = "0"
        Me.lblminmik.Visible = False
        '
        'lbldepartman
        '
        Me.lbldepartman.AutoSize = True
        Me.lbldepartman.Location = New System.Drawing.Point(93, 189)
        Me.lbldepartman.Name = "lbldepartman"
        Me.lbldepartman.Size = New System.Drawing.Size(13, 13)
        Me.lbldepartman.TabIndex = 203
        Me.lbldepartman.Text = "0"
        Me.lbldepartman.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(6, 108)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(92, 17)
        Me.Label13.TabIndex = 202
        Me.Label13.Text = "Satış Fiyatı-1:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtsatis1
        '
        Me.txtsatis1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsatis1.Location = New System.Drawing.Point(104, 106)
        Me.txtsatis1.MaxLength = 14
        Me.txtsatis1.Name = "txtsatis1"
        Me.txtsatis1.Size = New System.Drawing.Size(158, 22)
        Me.txtsatis1.TabIndex = 15
        Me.txtsatis1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbgrp
        '
        Me.cmbgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgrp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbgrp.FormattingEnabled = True
        Me.cmbgrp.Location = New System.Drawing.Point(104, 20)
        Me.cmbgrp.Name = "cmbgrp"
        Me.cmbgrp.Size = New System.Drawing.Size(158, 22)
        Me.cmbgrp.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(14, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 17)
        Me.Label4.TabIndex = 200
        Me.Label4.Text = "Grup :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(275, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 17)
        Me.Label5.TabIndex = 199
        Me.Label5.Text = "Barkod :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtbarkod
        '
        Me.txtbarkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbarkod.Location = New System.Drawing.Point(400, 19)
        Me.txtbarkod.MaxLength = 20
        Me.txtbarkod.Name = "txtbarkod"
        Me.txtbarkod.Size = New System.Drawing.Size(143, 22)
        Me.txtbarkod.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(14, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 17)
        Me.Label2.TabIndex = 198
        Me.Label2.Text = "Kısa Kod :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtkod
        '
        Me.txtkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkod.ForeColor = System.Drawing.Color.Maroon
        Me.txtkod.Location = New System.Drawing.Point(104, 49)
        Me.txtkod.MaxLength = 28
        Me.txtkod.Name = "txtkod"
        Me.txtkod.Size = New System.Drawing.Size(158, 22)
        Me.txtkod.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(14, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 17)
        Me.Label1.TabIndex = 197
        Me.Label1.Text = "Stok Adı :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtad
        '
        Me.txtad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtad.Location = New System.Drawing.Point(104, 78)
        Me.txtad.MaxLength = 90
        Me.txtad.Name = "txtad"
        Me.txtad.Size = New System.Drawing.Size(439, 22)
        Me.txtad.TabIndex = 14
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(380, 108)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(82, 30)
        Me.btnkaydet.TabIndex = 16
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(468, 108)
        Me.Button1.Name = "Button1"
        Me.Button1.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Button1.Size = New System.Drawing.Size(75, 30)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "Kapa&t"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frm_secstok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1107, 377)
        Me.Controls.Add(Me.GroupEKLE)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.lblnerden)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_secstok"
        Me.Text = "Emtia Stok Seçimi"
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
    Friend WithEvents tlabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtne As System.Windows.Forms.TextBox
    Friend WithEvents cmbne As System.Windows.Forms.ComboBox
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents lblnerden As System.Windows.Forms.Label
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xstkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbarkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstgrupx As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents GroupEKLE As System.Windows.Forms.GroupBox
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmbgrp As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtbarkod As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtkod As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtad As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtsatis1 As System.Windows.Forms.TextBox
    Friend WithEvents lbldepartman As System.Windows.Forms.Label
    Friend WithEvents lblminmik As System.Windows.Forms.Label
    Friend WithEvents lblkdv As System.Windows.Forms.Label
    Friend WithEvents lblgrpint As System.Windows.Forms.Label
    Friend WithEvents cmbbirim As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
End Class
