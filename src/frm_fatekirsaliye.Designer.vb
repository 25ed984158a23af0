<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_fatekirsaliye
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_fatekirsaliye))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblchad = New System.Windows.Forms.Label()
        Me.lblchkod = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lvir = New System.Windows.Forms.ListView()
        Me.xirsidxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xirsnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtarihxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xozelkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaciklamaxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lvdet = New System.Windows.Forms.ListView()
        Me.xstokadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxxmitarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkdvyuzdesix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblirstip = New System.Windows.Forms.Label()
        Me.lblsecirsid = New System.Windows.Forms.Label()
        Me.xjkesafetx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xguncelasatxisx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblchad)
        Me.GroupBox1.Controls.Add(Me.lblchkod)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(659, 40)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'lblchad
        '
        Me.lblchad.BackColor = System.Drawing.Color.Transparent
        Me.lblchad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblchad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblchad.ForeColor = System.Drawing.Color.Black
        Me.lblchad.Location = New System.Drawing.Point(241, 14)
        Me.lblchad.Name = "lblchad"
        Me.lblchad.Size = New System.Drawing.Size(359, 19)
        Me.lblchad.TabIndex = 195
        Me.lblchad.Text = "0000"
        Me.lblchad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblchkod
        '
        Me.lblchkod.BackColor = System.Drawing.Color.Transparent
        Me.lblchkod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblchkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblchkod.ForeColor = System.Drawing.Color.Black
        Me.lblchkod.Location = New System.Drawing.Point(119, 14)
        Me.lblchkod.Name = "lblchkod"
        Me.lblchkod.Size = New System.Drawing.Size(116, 19)
        Me.lblchkod.TabIndex = 194
        Me.lblchkod.Text = "0000"
        Me.lblchkod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(9, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 19)
        Me.Label7.TabIndex = 193
        Me.Label7.Text = "C/H Kod / Ünvan :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lvir
        '
        Me.lvir.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xirsidxx, Me.xirsnox, Me.xtarihxx, Me.xozelkodx, Me.xaciklamaxx, Me.xmiktarx})
        Me.lvir.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvir.FullRowSelect = True
        Me.lvir.GridLines = True
        Me.lvir.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvir.HideSelection = False
        Me.lvir.Location = New System.Drawing.Point(7, 46)
        Me.lvir.MultiSelect = False
        Me.lvir.Name = "lvir"
        Me.lvir.Size = New System.Drawing.Size(659, 251)
        Me.lvir.SmallImageList = Me.img24
        Me.lvir.TabIndex = 30
        Me.lvir.UseCompatibleStateImageBehavior = False
        Me.lvir.View = System.Windows.Forms.View.Details
        '
        'xirsidxx
        '
        Me.xirsidxx.Text = "..."
        Me.xirsidxx.Width = 30
        '
        'xirsnox
        '
        Me.xirsnox.Text = "İrsaliye No"
        Me.xirsnox.Width = 100
        '
        'xtarihxx
        '
        Me.xtarihxx.Text = "Tarih"
        Me.xtarihxx.Width = 100
        '
        'xozelkodx
        '
        Me.xozelkodx.Text = "Özel Kod"
        Me.xozelkodx.Width = 100
        '
        'xaciklamaxx
        '
        Me.xaciklamaxx.Text = "Açıklama"
        Me.xaciklamaxx.Width = 210
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Toplam Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarx.Width = 90
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "ui-toolbar.png")
        '
        'lvdet
        '
        Me.lvdet.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xstokadx, Me.xstkkodx, Me.xxxmitarx, Me.xbfiyatx, Me.xkdvyuzdesix, Me.xjkesafetx, Me.xguncelasatxisx})
        Me.lvdet.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvdet.FullRowSelect = True
        Me.lvdet.GridLines = True
        Me.lvdet.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvdet.HideSelection = False
        Me.lvdet.Location = New System.Drawing.Point(7, 303)
        Me.lvdet.MultiSelect = False
        Me.lvdet.Name = "lvdet"
        Me.lvdet.Size = New System.Drawing.Size(659, 116)
        Me.lvdet.TabIndex = 31
        Me.lvdet.UseCompatibleStateImageBehavior = False
        Me.lvdet.View = System.Windows.Forms.View.Details
        '
        'xstokadx
        '
        Me.xstokadx.Text = "İrsaliye Detayları"
        Me.xstokadx.Width = 230
        '
        'xstkkodx
        '
        Me.xstkkodx.Text = "Stk.Kod"
        Me.xstkkodx.Width = 100
        '
        'xxxmitarx
        '
        Me.xxxmitarx.Text = "Miktar"
        Me.xxxmitarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xxxmitarx.Width = 110
        '
        'xbfiyatx
        '
        Me.xbfiyatx.Text = "B.Fiyat"
        Me.xbfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbfiyatx.Width = 110
        '
        'xkdvyuzdesix
        '
        Me.xkdvyuzdesix.Text = "Kdv %"
        Me.xkdvyuzdesix.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xkdvyuzdesix.Width = 80
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(426, 425)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(158, 30)
        Me.btnkaydet.TabIndex = 18
        Me.btnkaydet.Text = "Seçtiğimi Faturaya &Ekle"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(589, 425)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 30)
        Me.btnkapat.TabIndex = 19
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 460)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(672, 22)
        Me.StatusStrip1.TabIndex = 17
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
        'lblirstip
        '
        Me.lblirstip.AutoSize = True
        Me.lblirstip.Location = New System.Drawing.Point(12, 434)
        Me.lblirstip.Name = "lblirstip"
        Me.lblirstip.Size = New System.Drawing.Size(13, 13)
        Me.lblirstip.TabIndex = 20
        Me.lblirstip.Text = "0"
        Me.lblirstip.Visible = False
        '
        'lblsecirsid
        '
        Me.lblsecirsid.AutoSize = True
        Me.lblsecirsid.Location = New System.Drawing.Point(54, 436)
        Me.lblsecirsid.Name = "lblsecirsid"
        Me.lblsecirsid.Size = New System.Drawing.Size(13, 13)
        Me.lblsecirsid.TabIndex = 32
        Me.lblsecirsid.Text = "0"
        Me.lblsecirsid.Visible = False
        '
        'xjkesafetx
        '
        Me.xjkesafetx.Text = "Kesafet"
        Me.xjkesafetx.Width = 0
        '
        'xguncelasatxisx
        '
        Me.xguncelasatxisx.Text = "G.Satış"
        Me.xguncelasatxisx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xguncelasatxisx.Width = 0
        '
        'frm_fatekirsaliye
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(672, 482)
        Me.Controls.Add(Me.lblsecirsid)
        Me.Controls.Add(Me.lvdet)
        Me.Controls.Add(Me.lblirstip)
        Me.Controls.Add(Me.lvir)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_fatekirsaliye"
        Me.Text = "Faturaya İrsaliye Ekle"
        Me.GroupBox1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblchad As System.Windows.Forms.Label
    Friend WithEvents lblchkod As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblirstip As System.Windows.Forms.Label
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lvir As System.Windows.Forms.ListView
    Friend WithEvents xirsidxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvdet As System.Windows.Forms.ListView
    Friend WithEvents xirsnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtarihxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xozelkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaciklamaxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstokadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxxmitarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkdvyuzdesix As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblsecirsid As System.Windows.Forms.Label
    Friend WithEvents xjkesafetx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xguncelasatxisx As System.Windows.Forms.ColumnHeader
End Class
