<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_tanchgrp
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_tanchgrp))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel
        Me.GroupSet1 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtislmch = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtislmvfis = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtlmtch = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtlmtvfis = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtiskfat = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtiskvfis = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtvadefat = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtvadevfis = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtad = New System.Windows.Forms.TextBox
        Me.ContextTan = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmyen = New System.Windows.Forms.ToolStripMenuItem
        Me.cmmkaydet = New System.Windows.Forms.ToolStripMenuItem
        Me.cmmduzelt = New System.Windows.Forms.ToolStripMenuItem
        Me.cmmsil = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmmvazgec = New System.Windows.Forms.ToolStripMenuItem
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lbldurum = New System.Windows.Forms.Label
        Me.lv1 = New System.Windows.Forms.ListView
        Me.grpid = New System.Windows.Forms.ColumnHeader
        Me.xadi = New System.Windows.Forms.ColumnHeader
        Me.xvadVfis = New System.Windows.Forms.ColumnHeader
        Me.xvadfat = New System.Windows.Forms.ColumnHeader
        Me.xiskVfis = New System.Windows.Forms.ColumnHeader
        Me.xiskyzFat = New System.Windows.Forms.ColumnHeader
        Me.xlmtVfis = New System.Windows.Forms.ColumnHeader
        Me.xlmtFat = New System.Windows.Forms.ColumnHeader
        Me.xislemVfis = New System.Windows.Forms.ColumnHeader
        Me.xislemCH = New System.Windows.Forms.ColumnHeader
        Me.btnvazgec = New System.Windows.Forms.Button
        Me.btnyeni = New System.Windows.Forms.Button
        Me.btnkaydet = New System.Windows.Forms.Button
        Me.btnkapat = New System.Windows.Forms.Button
        Me.StatusStrip1.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.ContextTan.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 417)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(404, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(109, 17)
        Me.tl_mesaj.Text = "0 Tanım Listelendi."
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.Label7)
        Me.GroupSet1.Controls.Add(Me.txtislmch)
        Me.GroupSet1.Controls.Add(Me.Label8)
        Me.GroupSet1.Controls.Add(Me.txtislmvfis)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Controls.Add(Me.txtlmtch)
        Me.GroupSet1.Controls.Add(Me.Label6)
        Me.GroupSet1.Controls.Add(Me.txtlmtvfis)
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.txtiskfat)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.txtiskvfis)
        Me.GroupSet1.Controls.Add(Me.Label5)
        Me.GroupSet1.Controls.Add(Me.txtvadefat)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.txtvadevfis)
        Me.GroupSet1.Controls.Add(Me.Label20)
        Me.GroupSet1.Controls.Add(Me.txtad)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 4)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(388, 160)
        Me.GroupSet1.TabIndex = 10
        Me.GroupSet1.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(201, 130)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 17)
        Me.Label7.TabIndex = 161
        Me.Label7.Text = "İşl.Lmt.C/H :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtislmch
        '
        Me.txtislmch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtislmch.Location = New System.Drawing.Point(287, 127)
        Me.txtislmch.Name = "txtislmch"
        Me.txtislmch.Size = New System.Drawing.Size(89, 22)
        Me.txtislmch.TabIndex = 10
        Me.txtislmch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(4, 130)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 17)
        Me.Label8.TabIndex = 160
        Me.Label8.Text = "İşl.Lmt.Vrs.Fiş :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtislmvfis
        '
        Me.txtislmvfis.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtislmvfis.Location = New System.Drawing.Point(96, 127)
        Me.txtislmvfis.Name = "txtislmvfis"
        Me.txtislmvfis.Size = New System.Drawing.Size(87, 22)
        Me.txtislmvfis.TabIndex = 9
        Me.txtislmvfis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(201, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 17)
        Me.Label4.TabIndex = 157
        Me.Label4.Text = "Limit C/H :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtlmtch
        '
        Me.txtlmtch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtlmtch.Location = New System.Drawing.Point(287, 99)
        Me.txtlmtch.Name = "txtlmtch"
        Me.txtlmtch.Size = New System.Drawing.Size(89, 22)
        Me.txtlmtch.TabIndex = 8
        Me.txtlmtch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(4, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 17)
        Me.Label6.TabIndex = 156
        Me.Label6.Text = "Limit Vrs.Fiş :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtlmtvfis
        '
        Me.txtlmtvfis.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtlmtvfis.Location = New System.Drawing.Point(96, 99)
        Me.txtlmtvfis.Name = "txtlmtvfis"
        Me.txtlmtvfis.Size = New System.Drawing.Size(87, 22)
        Me.txtlmtvfis.TabIndex = 7
        Me.txtlmtvfis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(201, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 17)
        Me.Label1.TabIndex = 153
        Me.Label1.Text = "İsk% Fatura :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtiskfat
        '
        Me.txtiskfat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtiskfat.Location = New System.Drawing.Point(287, 71)
        Me.txtiskfat.Name = "txtiskfat"
        Me.txtiskfat.Size = New System.Drawing.Size(89, 22)
        Me.txtiskfat.TabIndex = 6
        Me.txtiskfat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(4, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 17)
        Me.Label3.TabIndex = 152
        Me.Label3.Text = "İsk% Vrs.Fiş :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtiskvfis
        '
        Me.txtiskvfis.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtiskvfis.Location = New System.Drawing.Point(96, 71)
        Me.txtiskvfis.Name = "txtiskvfis"
        Me.txtiskvfis.Size = New System.Drawing.Size(87, 22)
        Me.txtiskvfis.TabIndex = 5
        Me.txtiskvfis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(201, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 17)
        Me.Label5.TabIndex = 149
        Me.Label5.Text = "Vade Fatura :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtvadefat
        '
        Me.txtvadefat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtvadefat.Location = New System.Drawing.Point(287, 43)
        Me.txtvadefat.Name = "txtvadefat"
        Me.txtvadefat.Size = New System.Drawing.Size(89, 22)
        Me.txtvadefat.TabIndex = 4
        Me.txtvadefat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(4, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 17)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "Vade Vrs.Fiş :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtvadevfis
        '
        Me.txtvadevfis.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtvadevfis.Location = New System.Drawing.Point(96, 43)
        Me.txtvadevfis.Name = "txtvadevfis"
        Me.txtvadevfis.Size = New System.Drawing.Size(87, 22)
        Me.txtvadevfis.TabIndex = 3
        Me.txtvadevfis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(4, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(90, 17)
        Me.Label20.TabIndex = 146
        Me.Label20.Text = "Grup :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtad
        '
        Me.txtad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtad.Location = New System.Drawing.Point(96, 15)
        Me.txtad.MaxLength = 48
        Me.txtad.Name = "txtad"
        Me.txtad.Size = New System.Drawing.Size(280, 22)
        Me.txtad.TabIndex = 2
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
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        '
        'lbldurum
        '
        Me.lbldurum.AutoSize = True
        Me.lbldurum.Location = New System.Drawing.Point(105, 391)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(13, 13)
        Me.lbldurum.TabIndex = 17
        Me.lbldurum.Text = "0"
        Me.lbldurum.Visible = False
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.grpid, Me.xadi, Me.xvadVfis, Me.xvadfat, Me.xiskVfis, Me.xiskyzFat, Me.xlmtVfis, Me.xlmtFat, Me.xislemVfis, Me.xislemCH})
        Me.lv1.ContextMenuStrip = Me.ContextTan
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 170)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(388, 202)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 12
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
        Me.xadi.Width = 190
        '
        'xvadVfis
        '
        Me.xvadVfis.Text = "Vade V.Fiş"
        Me.xvadVfis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xvadVfis.Width = 70
        '
        'xvadfat
        '
        Me.xvadfat.Text = "Vade Fat."
        Me.xvadfat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xvadfat.Width = 70
        '
        'xiskVfis
        '
        Me.xiskVfis.Text = "İsk% V.Fiş"
        Me.xiskVfis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xiskVfis.Width = 0
        '
        'xiskyzFat
        '
        Me.xiskyzFat.Text = "İsk% Fat."
        Me.xiskyzFat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xiskyzFat.Width = 0
        '
        'xlmtVfis
        '
        Me.xlmtVfis.Text = "Limit V.Fiş"
        Me.xlmtVfis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xlmtVfis.Width = 0
        '
        'xlmtFat
        '
        Me.xlmtFat.Text = "Limit C/H"
        Me.xlmtFat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xlmtFat.Width = 0
        '
        'xislemVfis
        '
        Me.xislemVfis.Text = "İ.Limit V.Fiş"
        Me.xislemVfis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xislemVfis.Width = 0
        '
        'xislemCH
        '
        Me.xislemCH.Text = "İ.Limit C/H"
        Me.xislemCH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xislemCH.Width = 0
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(7, 378)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(74, 30)
        Me.btnvazgec.TabIndex = 13
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(161, 378)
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
        Me.btnkaydet.Location = New System.Drawing.Point(236, 378)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(79, 30)
        Me.btnkaydet.TabIndex = 11
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(321, 378)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 30)
        Me.btnkapat.TabIndex = 12
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'frm_tanchgrp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 439)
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
        Me.Name = "frm_tanchgrp"
        Me.Text = "Müşteri-Satıcı Grupları"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.ContextTan.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtvadefat As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtvadevfis As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtad As System.Windows.Forms.TextBox
    Friend WithEvents ContextTan As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmyen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmkaydet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmduzelt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmvazgec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lbldurum As System.Windows.Forms.Label
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents grpid As System.Windows.Forms.ColumnHeader
    Friend WithEvents xadi As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvadVfis As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvadfat As System.Windows.Forms.ColumnHeader
    Friend WithEvents xiskVfis As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtlmtch As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtlmtvfis As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtiskfat As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtiskvfis As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtislmch As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtislmvfis As System.Windows.Forms.TextBox
    Friend WithEvents xiskyzFat As System.Windows.Forms.ColumnHeader
    Friend WithEvents xlmtVfis As System.Windows.Forms.ColumnHeader
    Friend WithEvents xlmtFat As System.Windows.Forms.ColumnHeader
    Friend WithEvents xislemVfis As System.Windows.Forms.ColumnHeader
    Friend WithEvents xislemCH As System.Windows.Forms.ColumnHeader
End Class
