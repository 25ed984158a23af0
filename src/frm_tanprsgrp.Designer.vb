<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_tanprsgrp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_tanprsgrp))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextTan = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmyen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmkaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmduzelt = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmvazgec = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbldurum = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.grpid = New System.Windows.Forms.ColumnHeader()
        Me.xadi = New System.Windows.Forms.ColumnHeader()
        Me.xilcex = New System.Windows.Forms.ColumnHeader()
        Me.xillx = New System.Windows.Forms.ColumnHeader()
        Me.xprimx = New System.Windows.Forms.ColumnHeader()
        Me.xavmax = New System.Windows.Forms.ColumnHeader()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtavma = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtill = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtprim = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtilce = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtad = New System.Windows.Forms.TextBox()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextTan.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 389)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(390, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(109, 17)
        Me.tl_mesaj.Text = "0 Tanım Listelendi."
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        '
        'ContextTan
        '
        Me.ContextTan.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyen, Me.cmmkaydet, Me.cmmduzelt, Me.cmmsil, Me.ToolStripMenuItem1, Me.cmmvazgec})
        Me.ContextTan.Name = "ContextTan"
        Me.ContextTan.Size = New System.Drawing.Size(130, 120)
        '
        'cmmyen
        '
        Me.cmmyen.Image = CType(resources.GetObject("cmmyen.Image"), System.Drawing.Image)
        Me.cmmyen.Name = "cmmyen"
        Me.cmmyen.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmmyen.Size = New System.Drawing.Size(129, 22)
        Me.cmmyen.Text = "Yeni"
        '
        'cmmkaydet
        '
        Me.cmmkaydet.Name = "cmmkaydet"
        Me.cmmkaydet.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmmkaydet.Size = New System.Drawing.Size(129, 22)
        Me.cmmkaydet.Text = "Kaydet"
        '
        'cmmduzelt
        '
        Me.cmmduzelt.Name = "cmmduzelt"
        Me.cmmduzelt.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.cmmduzelt.Size = New System.Drawing.Size(129, 22)
        Me.cmmduzelt.Text = "Düzelt"
        '
        'cmmsil
        '
        Me.cmmsil.Image = CType(resources.GetObject("cmmsil.Image"), System.Drawing.Image)
        Me.cmmsil.Name = "cmmsil"
        Me.cmmsil.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.cmmsil.Size = New System.Drawing.Size(129, 22)
        Me.cmmsil.Text = "Sil"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(126, 6)
        '
        'cmmvazgec
        '
        Me.cmmvazgec.Name = "cmmvazgec"
        Me.cmmvazgec.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.cmmvazgec.Size = New System.Drawing.Size(129, 22)
        Me.cmmvazgec.Text = "Vazgeç"
        '
        'lbldurum
        '
        Me.lbldurum.AutoSize = True
        Me.lbldurum.Location = New System.Drawing.Point(97, 355)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(13, 13)
        Me.lbldurum.TabIndex = 17
        Me.lbldurum.Text = "0"
        Me.lbldurum.Visible = False
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.grpid, Me.xadi, Me.xilcex, Me.xillx, Me.xprimx, Me.xavmax})
        Me.lv1.ContextMenuStrip = Me.ContextTan
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 119)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(376, 227)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 0
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'grpid
        '
        Me.grpid.Text = "..."
        Me.grpid.Width = 28
        '
        'xadi
        '
        Me.xadi.Text = "Grup Adı"
        Me.xadi.Width = 220
        '
        'xilcex
        '
        Me.xilcex.Text = "İlçe"
        Me.xilcex.Width = 80
        '
        'xillx
        '
        Me.xillx.Text = "İl"
        Me.xillx.Width = 0
        '
        'xprimx
        '
        Me.xprimx.Text = "Prim%"
        Me.xprimx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xprimx.Width = 0
        '
        'xavmax
        '
        Me.xavmax.Text = "Av/Maas %"
        Me.xavmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xavmax.Width = 0
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(7, 352)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(74, 30)
        Me.btnvazgec.TabIndex = 9
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(149, 352)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnyeni.Size = New System.Drawing.Size(69, 30)
        Me.btnyeni.TabIndex = 1
        Me.btnyeni.Text = "&Yeni"
        Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(224, 352)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(79, 30)
        Me.btnkaydet.TabIndex = 7
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(309, 352)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 30)
        Me.btnkapat.TabIndex = 8
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.txtavma)
        Me.GroupSet1.Controls.Add(Me.Label5)
        Me.GroupSet1.Controls.Add(Me.txtill)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.txtprim)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.txtilce)
        Me.GroupSet1.Controls.Add(Me.Label20)
        Me.GroupSet1.Controls.Add(Me.txtad)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 4)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(376, 109)
        Me.GroupSet1.TabIndex = 16
        Me.GroupSet1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(174, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 17)
        Me.Label1.TabIndex = 151
        Me.Label1.Text = "Avans/Maaş % :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtavma
        '
        Me.txtavma.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtavma.Location = New System.Drawing.Point(270, 71)
        Me.txtavma.MaxLength = 5
        Me.txtavma.Name = "txtavma"
        Me.txtavma.Size = New System.Drawing.Size(97, 22)
        Me.txtavma.TabIndex = 6
        Me.txtavma.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(174, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 17)
        Me.Label5.TabIndex = 149
        Me.Label5.Text = "İl :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtill
        '
        Me.txtill.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtill.Location = New System.Drawing.Point(270, 43)
        Me.txtill.MaxLength = 38
        Me.txtill.Name = "txtill"
        Me.txtill.Size = New System.Drawing.Size(97, 22)
        Me.txtill.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(5, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 17)
        Me.Label3.TabIndex = 148
        Me.Label3.Text = "Prim % :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtprim
        '
        Me.txtprim.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtprim.Location = New System.Drawing.Point(73, 71)
        Me.txtprim.MaxLength = 5
        Me.txtprim.Name = "txtprim"
        Me.txtprim.Size = New System.Drawing.Size(93, 22)
        Me.txtprim.TabIndex = 5
        Me.txtprim.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(5, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 17)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "İlçe :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtilce
        '
        Me.txtilce.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtilce.Location = New System.Drawing.Point(73, 43)
        Me.txtilce.MaxLength = 38
        Me.txtilce.Name = "txtilce"
        Me.txtilce.Size = New System.Drawing.Size(93, 22)
        Me.txtilce.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(5, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 17)
        Me.Label20.TabIndex = 146
        Me.Label20.Text = "Grup :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtad
        '
        Me.txtad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtad.Location = New System.Drawing.Point(73, 15)
        Me.txtad.MaxLength = 38
        Me.txtad.Name = "txtad"
        Me.txtad.Size = New System.Drawing.Size(294, 22)
        Me.txtad.TabIndex = 2
        '
        'frm_tanprsgrp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(390, 411)
        Me.Controls.Add(Me.lbldurum)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_tanprsgrp"
        Me.Text = "Personel Grupları"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextTan.ResumeLayout(False)
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents ContextTan As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmyen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmkaydet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmduzelt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmvazgec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbldurum As System.Windows.Forms.Label
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents grpid As System.Windows.Forms.ColumnHeader
    Friend WithEvents xadi As System.Windows.Forms.ColumnHeader
    Friend WithEvents xilcex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xillx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprimx As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtill As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtprim As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtilce As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtad As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtavma As System.Windows.Forms.TextBox
    Friend WithEvents xavmax As System.Windows.Forms.ColumnHeader
End Class
