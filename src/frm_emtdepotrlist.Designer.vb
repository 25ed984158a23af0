<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_emtdepotrlist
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_emtdepotrlist))
        Me.tstrip = New System.Windows.Forms.ToolStrip()
        Me.btnkapat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlli_mesaj = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblilk = New System.Windows.Forms.ToolStripLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xtarihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbelgenox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgonderenx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xalandepox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsorumlupersx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xblgidx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PanelDetay = New System.Windows.Forms.Panel()
        Me.lvidetay = New System.Windows.Forms.ListView()
        Me.xstkkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.bt_kapat = New System.Windows.Forms.Button()
        Me.bt_ac = New System.Windows.Forms.Button()
        Me.lblsecid = New System.Windows.Forms.Label()
        Me.tstrip.SuspendLayout()
        Me.PanelDetay.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstrip
        '
        Me.tstrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tstrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnkapat, Me.ToolStripSeparator1, Me.tlli_mesaj, Me.ToolStripSeparator5, Me.ToolStripSeparator7, Me.lblilk})
        Me.tstrip.Location = New System.Drawing.Point(0, 477)
        Me.tstrip.Name = "tstrip"
        Me.tstrip.Size = New System.Drawing.Size(645, 31)
        Me.tstrip.TabIndex = 1
        Me.tstrip.Text = "ToolStrip1"
        '
        'btnkapat
        '
        Me.btnkapat.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(65, 28)
        Me.btnkapat.Text = "Kapa&t"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'tlli_mesaj
        '
        Me.tlli_mesaj.Name = "tlli_mesaj"
        Me.tlli_mesaj.Size = New System.Drawing.Size(98, 28)
        Me.tlli_mesaj.Text = "0 Kayıt Listelendi."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 31)
        '
        'lblilk
        '
        Me.lblilk.Name = "lblilk"
        Me.lblilk.Size = New System.Drawing.Size(13, 28)
        Me.lblilk.Text = "0"
        Me.lblilk.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 473)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(645, 4)
        Me.Panel4.TabIndex = 17
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "lock.png")
        Me.img24.Images.SetKeyName(2, "ui-color-picker.png")
        Me.img24.Images.SetKeyName(3, "ui-toolbar.png")
        Me.img24.Images.SetKeyName(4, "ui-accordion.png")
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xtarihx, Me.xbelgenox, Me.xgonderenx, Me.xalandepox, Me.xsorumlupersx, Me.xblgidx})
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(0, 0)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(645, 473)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 18
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xtarihx
        '
        Me.xtarihx.Text = "Tarih"
        Me.xtarihx.Width = 110
        '
        'xbelgenox
        '
        Me.xbelgenox.Text = "Belge No"
        Me.xbelgenox.Width = 100
        '
        'xgonderenx
        '
        Me.xgonderenx.Text = "Gönderen Depo"
        Me.xgonderenx.Width = 100
        '
        'xalandepox
        '
        Me.xalandepox.Text = "Alan Depo"
        Me.xalandepox.Width = 90
        '
        'xsorumlupersx
        '
        Me.xsorumlupersx.Text = "Sorumlu Personel"
        Me.xsorumlupersx.Width = 190
        '
        'xblgidx
        '
        Me.xblgidx.Text = "Belge ID"
        Me.xblgidx.Width = 0
        '
        'PanelDetay
        '
        Me.PanelDetay.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelDetay.Controls.Add(Me.lvidetay)
        Me.PanelDetay.Controls.Add(Me.Button1)
        Me.PanelDetay.Controls.Add(Me.Panel5)
        Me.PanelDetay.Controls.Add(Me.Panel2)
        Me.PanelDetay.Location = New System.Drawing.Point(233, 218)
        Me.PanelDetay.Name = "PanelDetay"
        Me.PanelDetay.Size = New System.Drawing.Size(410, 232)
        Me.PanelDetay.TabIndex = 25
        '
        'lvidetay
        '
        Me.lvidetay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xstkkodx, Me.xstkadx, Me.xmiktarx})
        Me.lvidetay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvidetay.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvidetay.FullRowSelect = True
        Me.lvidetay.GridLines = True
        Me.lvidetay.HideSelection = False
        Me.lvidetay.Location = New System.Drawing.Point(46, 24)
        Me.lvidetay.MultiSelect = False
        Me.lvidetay.Name = "lvidetay"
        Me.lvidetay.Size = New System.Drawing.Size(364, 180)
        Me.lvidetay.TabIndex = 27
        Me.lvidetay.UseCompatibleStateImageBehavior = False
        Me.lvidetay.View = System.Windows.Forms.View.Details
        '
        'xstkkodx
        '
        Me.xstkkodx.Text = "Stok Kodu"
        Me.xstkkodx.Width = 90
        '
        'xstkadx
        '
        Me.xstkadx.Text = "Stok Adı"
        Me.xstkadx.Width = 180
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(46, 204)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(364, 28)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "Bu Transfer İşlemini Sil"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(46, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(364, 24)
        Me.Panel5.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gray
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(364, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = " Transfer Detayları"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.lblsecid)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(46, 232)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.bt_kapat)
        Me.Panel3.Controls.Add(Me.bt_ac)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(46, 24)
        Me.Panel3.TabIndex = 0
        '
        'bt_kapat
        '
        Me.bt_kapat.Dock = System.Windows.Forms.DockStyle.Left
        Me.bt_kapat.Image = CType(resources.GetObject("bt_kapat.Image"), System.Drawing.Image)
        Me.bt_kapat.Location = New System.Drawing.Point(22, 0)
        Me.bt_kapat.Name = "bt_kapat"
        Me.bt_kapat.Size = New System.Drawing.Size(22, 24)
        Me.bt_kapat.TabIndex = 1
        Me.bt_kapat.UseVisualStyleBackColor = True
        '
        'bt_ac
        '
        Me.bt_ac.Dock = System.Windows.Forms.DockStyle.Left
        Me.bt_ac.Image = CType(resources.GetObject("bt_ac.Image"), System.Drawing.Image)
        Me.bt_ac.Location = New System.Drawing.Point(0, 0)
        Me.bt_ac.Name = "bt_ac"
        Me.bt_ac.Size = New System.Drawing.Size(22, 24)
        Me.bt_ac.TabIndex = 0
        Me.bt_ac.UseVisualStyleBackColor = True
        '
        'lblsecid
        '
        Me.lblsecid.AutoSize = True
        Me.lblsecid.Location = New System.Drawing.Point(15, 124)
        Me.lblsecid.Name = "lblsecid"
        Me.lblsecid.Size = New System.Drawing.Size(13, 13)
        Me.lblsecid.TabIndex = 1
        Me.lblsecid.Text = "0"
        Me.lblsecid.Visible = False
        '
        'frm_emtdepotrlist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(645, 508)
        Me.Controls.Add(Me.PanelDetay)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.tstrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_emtdepotrlist"
        Me.Text = "Emtia Depo Transferleri"
        Me.tstrip.ResumeLayout(False)
        Me.tstrip.PerformLayout()
        Me.PanelDetay.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tstrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnkapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlli_mesaj As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblilk As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xtarihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbelgenox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgonderenx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xalandepox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsorumlupersx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xblgidx As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelDetay As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents bt_kapat As System.Windows.Forms.Button
    Friend WithEvents bt_ac As System.Windows.Forms.Button
    Friend WithEvents lvidetay As System.Windows.Forms.ListView
    Friend WithEvents xstkkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblsecid As System.Windows.Forms.Label
End Class
