<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_smsyeni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_smsyeni))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label12 = New System.Windows.Forms.Label
        Me.btntekgonder = New System.Windows.Forms.Button
        Me.txttekmesaj = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txttekgsm = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btntopgonderch = New System.Windows.Forms.Button
        Me.txttopmesaj_ch = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lvch = New System.Windows.Forms.ListView
        Me.xgsmx = New System.Windows.Forms.ColumnHeader
        Me.unvanx = New System.Windows.Forms.ColumnHeader
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnkalch = New System.Windows.Forms.Button
        Me.btnsecch = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmbchgrp = New System.Windows.Forms.ComboBox
        Me.btngosterch = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbchsnf = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.btntopgonderprs = New System.Windows.Forms.Button
        Me.txttopmesaj_prs = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lvprs = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnkalprs = New System.Windows.Forms.Button
        Me.btnsecprs = New System.Windows.Forms.Button
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.cmbprsgrp = New System.Windows.Forms.ComboBox
        Me.btngosterprs = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.btntopgonderpch = New System.Windows.Forms.Button
        Me.txttopmesaj_pch = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.lvpch = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.btnkalpch = New System.Windows.Forms.Button
        Me.btnsecpch = New System.Windows.Forms.Button
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.cmbpchgrp = New System.Windows.Forms.ComboBox
        Me.btngosterpch = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tbar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tlmesaj = New System.Windows.Forms.ToolStripStatusLabel
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TabControl1.ImageList = Me.img24
        Me.TabControl1.ItemSize = New System.Drawing.Size(67, 30)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(704, 453)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.btntekgonder)
        Me.TabPage1.Controls.Add(Me.txttekmesaj)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txttekgsm)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(696, 415)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "SMS Gönder"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.Location = New System.Drawing.Point(3, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(690, 19)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "1 Adet Kısa Mesaj"
        '
        'btntekgonder
        '
        Me.btntekgonder.Location = New System.Drawing.Point(536, 261)
        Me.btntekgonder.Name = "btntekgonder"
        Me.btntekgonder.Size = New System.Drawing.Size(107, 33)
        Me.btntekgonder.TabIndex = 5
        Me.btntekgonder.Text = "Şimdi Gönder >"
        Me.btntekgonder.UseVisualStyleBackColor = True
        '
        'txttekmesaj
        '
        Me.txttekmesaj.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttekmesaj.Location = New System.Drawing.Point(92, 91)
        Me.txttekmesaj.MaxLength = 150
        Me.txttekmesaj.Multiline = True
        Me.txttekmesaj.Name = "txttekmesaj"
        Me.txttekmesaj.Size = New System.Drawing.Size(550, 165)
        Me.txttekmesaj.TabIndex = 4
        Me.txttekmesaj.Text = "5420000000"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(18, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Mesaj :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txttekgsm
        '
        Me.txttekgsm.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttekgsm.Location = New System.Drawing.Point(92, 52)
        Me.txttekgsm.MaxLength = 10
        Me.txttekgsm.Name = "txttekgsm"
        Me.txttekgsm.Size = New System.Drawing.Size(151, 27)
        Me.txttekgsm.TabIndex = 2
        Me.txttekgsm.Text = "5420000000"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(18, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "GSM No :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(696, 415)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Müşterilere Toplu SMS"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btntopgonderch)
        Me.Panel3.Controls.Add(Me.txttopmesaj_ch)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(383, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Panel3.Size = New System.Drawing.Size(310, 409)
        Me.Panel3.TabIndex = 1
        '
        'btntopgonderch
        '
        Me.btntopgonderch.Location = New System.Drawing.Point(205, 380)
        Me.btntopgonderch.Name = "btntopgonderch"
        Me.btntopgonderch.Size = New System.Drawing.Size(103, 27)
        Me.btntopgonderch.TabIndex = 6
        Me.btntopgonderch.Text = "Şimdi Gönder >"
        Me.btntopgonderch.UseVisualStyleBackColor = True
        '
        'txttopmesaj_ch
        '
        Me.txttopmesaj_ch.Dock = System.Windows.Forms.DockStyle.Top
        Me.txttopmesaj_ch.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttopmesaj_ch.Location = New System.Drawing.Point(1, 19)
        Me.txttopmesaj_ch.MaxLength = 150
        Me.txttopmesaj_ch.Multiline = True
        Me.txttopmesaj_ch.Name = "txttopmesaj_ch"
        Me.txttopmesaj_ch.Size = New System.Drawing.Size(308, 361)
        Me.txttopmesaj_ch.TabIndex = 5
        Me.txttopmesaj_ch.Text = "5420000000"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Location = New System.Drawing.Point(1, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(308, 19)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Mesaj"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lvch)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Panel1.Size = New System.Drawing.Size(380, 409)
        Me.Panel1.TabIndex = 0
        '
        'lvch
        '
        Me.lvch.CheckBoxes = True
        Me.lvch.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xgsmx, Me.unvanx})
        Me.lvch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvch.FullRowSelect = True
        Me.lvch.GridLines = True
        Me.lvch.HideSelection = False
        Me.lvch.Location = New System.Drawing.Point(1, 51)
        Me.lvch.MultiSelect = False
        Me.lvch.Name = "lvch"
        Me.lvch.Size = New System.Drawing.Size(378, 328)
        Me.lvch.SmallImageList = Me.img24
        Me.lvch.TabIndex = 8
        Me.lvch.UseCompatibleStateImageBehavior = False
        Me.lvch.View = System.Windows.Forms.View.Details
        '
        'xgsmx
        '
        Me.xgsmx.Text = "GSM No"
        Me.xgsmx.Width = 130
        '
        'unvanx
        '
        Me.unvanx.Text = "Ad-Ünvan"
        Me.unvanx.Width = 220
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "balloon.png")
        Me.img24.Images.SetKeyName(1, "users.png")
        Me.img24.Images.SetKeyName(2, "user-female.png")
        Me.img24.Images.SetKeyName(3, "user11.png")
        Me.img24.Images.SetKeyName(4, "Phone-2-icon (1).png")
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnkalch)
        Me.Panel4.Controls.Add(Me.btnsecch)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(1, 379)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(378, 30)
        Me.Panel4.TabIndex = 7
        '
        'btnkalch
        '
        Me.btnkalch.Location = New System.Drawing.Point(28, 1)
        Me.btnkalch.Name = "btnkalch"
        Me.btnkalch.Size = New System.Drawing.Size(27, 27)
        Me.btnkalch.TabIndex = 8
        Me.btnkalch.Text = "-"
        Me.btnkalch.UseVisualStyleBackColor = True
        '
        'btnsecch
        '
        Me.btnsecch.Location = New System.Drawing.Point(1, 1)
        Me.btnsecch.Name = "btnsecch"
        Me.btnsecch.Size = New System.Drawing.Size(27, 27)
        Me.btnsecch.TabIndex = 7
        Me.btnsecch.Text = "+"
        Me.btnsecch.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cmbchgrp)
        Me.Panel2.Controls.Add(Me.btngosterch)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.cmbchsnf)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(1, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(378, 32)
        Me.Panel2.TabIndex = 6
        '
        'cmbchgrp
        '
        Me.cmbchgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbchgrp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbchgrp.FormattingEnabled = True
        Me.cmbchgrp.Location = New System.Drawing.Point(81, 4)
        Me.cmbchgrp.Name = "cmbchgrp"
        Me.cmbchgrp.Size = New System.Drawing.Size(133, 24)
        Me.cmbchgrp.TabIndex = 3
        '
        'btngosterch
        '
        Me.btngosterch.Image = CType(resources.GetObject("btngosterch.Image"), System.Drawing.Image)
        Me.btngosterch.Location = New System.Drawing.Point(341, 3)
        Me.btngosterch.Name = "btngosterch"
        Me.btngosterch.Size = New System.Drawing.Size(33, 26)
        Me.btngosterch.TabIndex = 5
        Me.btngosterch.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(3, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 18)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Grup / Sınıf :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbchsnf
        '
        Me.cmbchsnf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbchsnf.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbchsnf.FormattingEnabled = True
        Me.cmbchsnf.Location = New System.Drawing.Point(216, 4)
        Me.cmbchsnf.Name = "cmbchsnf"
        Me.cmbchsnf.Size = New System.Drawing.Size(124, 24)
        Me.cmbchsnf.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Location = New System.Drawing.Point(1, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(378, 19)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Müşteri Seçimi"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel11)
        Me.TabPage3.Controls.Add(Me.Panel5)
        Me.TabPage3.ImageIndex = 3
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(696, 415)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Personele Toplu SMS"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.btntopgonderprs)
        Me.Panel11.Controls.Add(Me.txttopmesaj_prs)
        Me.Panel11.Controls.Add(Me.Label10)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(383, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Panel11.Size = New System.Drawing.Size(310, 409)
        Me.Panel11.TabIndex = 2
        '
        'btntopgonderprs
        '
        Me.btntopgonderprs.Location = New System.Drawing.Point(205, 380)
        Me.btntopgonderprs.Name = "btntopgonderprs"
        Me.btntopgonderprs.Size = New System.Drawing.Size(103, 27)
        Me.btntopgonderprs.TabIndex = 6
        Me.btntopgonderprs.Text = "Şimdi Gönder >"
        Me.btntopgonderprs.UseVisualStyleBackColor = True
        '
        'txttopmesaj_prs
        '
        Me.txttopmesaj_prs.Dock = System.Windows.Forms.DockStyle.Top
        Me.txttopmesaj_prs.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttopmesaj_prs.Location = New System.Drawing.Point(1, 19)
        Me.txttopmesaj_prs.MaxLength = 150
        Me.txttopmesaj_prs.Multiline = True
        Me.txttopmesaj_prs.Name = "txttopmesaj_prs"
        Me.txttopmesaj_prs.Size = New System.Drawing.Size(308, 361)
        Me.txttopmesaj_prs.TabIndex = 5
        Me.txttopmesaj_prs.Text = "5420000000"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Location = New System.Drawing.Point(1, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(308, 19)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Mesaj"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lvprs)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Panel5.Size = New System.Drawing.Size(380, 409)
        Me.Panel5.TabIndex = 1
        '
        'lvprs
        '
        Me.lvprs.CheckBoxes = True
        Me.lvprs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvprs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvprs.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvprs.FullRowSelect = True
        Me.lvprs.GridLines = True
        Me.lvprs.HideSelection = False
        Me.lvprs.Location = New System.Drawing.Point(1, 51)
        Me.lvprs.MultiSelect = False
        Me.lvprs.Name = "lvprs"
        Me.lvprs.Size = New System.Drawing.Size(378, 328)
        Me.lvprs.SmallImageList = Me.img24
        Me.lvprs.TabIndex = 8
        Me.lvprs.UseCompatibleStateImageBehavior = False
        Me.lvprs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "GSM Np"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Ad-Ünvan"
        Me.ColumnHeader2.Width = 220
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.btnkalprs)
        Me.Panel6.Controls.Add(Me.btnsecprs)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(1, 379)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(378, 30)
        Me.Panel6.TabIndex = 7
        '
        'btnkalprs
        '
        Me.btnkalprs.Location = New System.Drawing.Point(28, 1)
        Me.btnkalprs.Name = "btnkalprs"
        Me.btnkalprs.Size = New System.Drawing.Size(27, 27)
        Me.btnkalprs.TabIndex = 8
        Me.btnkalprs.Text = "-"
        Me.btnkalprs.UseVisualStyleBackColor = True
        '
        'btnsecprs
        '
        Me.btnsecprs.Location = New System.Drawing.Point(1, 1)
        Me.btnsecprs.Name = "btnsecprs"
        Me.btnsecprs.Size = New System.Drawing.Size(27, 27)
        Me.btnsecprs.TabIndex = 7
        Me.btnsecprs.Text = "+"
        Me.btnsecprs.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.cmbprsgrp)
        Me.Panel7.Controls.Add(Me.btngosterprs)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(1, 19)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(378, 32)
        Me.Panel7.TabIndex = 6
        '
        'cmbprsgrp
        '
        Me.cmbprsgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbprsgrp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbprsgrp.FormattingEnabled = True
        Me.cmbprsgrp.Location = New System.Drawing.Point(81, 4)
        Me.cmbprsgrp.Name = "cmbprsgrp"
        Me.cmbprsgrp.Size = New System.Drawing.Size(208, 24)
        Me.cmbprsgrp.TabIndex = 3
        '
        'btngosterprs
        '
        Me.btngosterprs.Image = CType(resources.GetObject("btngosterprs.Image"), System.Drawing.Image)
        Me.btngosterprs.Location = New System.Drawing.Point(290, 3)
        Me.btngosterprs.Name = "btngosterprs"
        Me.btngosterprs.Size = New System.Drawing.Size(33, 26)
        Me.btngosterprs.TabIndex = 5
        Me.btngosterprs.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(3, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 18)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Prs.Grubu :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Location = New System.Drawing.Point(1, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(378, 19)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Personel Seçimi"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel12)
        Me.TabPage4.Controls.Add(Me.Panel8)
        Me.TabPage4.ImageIndex = 2
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(696, 415)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Prk.Cari  Toplu SMS"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.btntopgonderpch)
        Me.Panel12.Controls.Add(Me.txttopmesaj_pch)
        Me.Panel12.Controls.Add(Me.Label11)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(383, 3)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Panel12.Size = New System.Drawing.Size(310, 409)
        Me.Panel12.TabIndex = 2
        '
        'btntopgonderpch
        '
        Me.btntopgonderpch.Location = New System.Drawing.Point(205, 380)
        Me.btntopgonderpch.Name = "btntopgonderpch"
        Me.btntopgonderpch.Size = New System.Drawing.Size(103, 27)
        Me.btntopgonderpch.TabIndex = 6
        Me.btntopgonderpch.Text = "Şimdi Gönder >"
        Me.btntopgonderpch.UseVisualStyleBackColor = True
        '
        'txttopmesaj_pch
        '
        Me.txttopmesaj_pch.Dock = System.Windows.Forms.DockStyle.Top
        Me.txttopmesaj_pch.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttopmesaj_pch.Location = New System.Drawing.Point(1, 19)
        Me.txttopmesaj_pch.MaxLength = 150
        Me.txttopmesaj_pch.Multiline = True
        Me.txttopmesaj_pch.Name = "txttopmesaj_pch"
        Me.txttopmesaj_pch.Size = New System.Drawing.Size(308, 361)
        Me.txttopmesaj_pch.TabIndex = 5
        Me.txttopmesaj_pch.Text = "5420000000"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Location = New System.Drawing.Point(1, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(308, 19)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Mesaj"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.lvpch)
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Controls.Add(Me.Panel10)
        Me.Panel8.Controls.Add(Me.Label9)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(3, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Panel8.Size = New System.Drawing.Size(380, 409)
        Me.Panel8.TabIndex = 1
        '
        'lvpch
        '
        Me.lvpch.CheckBoxes = True
        Me.lvpch.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvpch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvpch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvpch.FullRowSelect = True
        Me.lvpch.GridLines = True
        Me.lvpch.HideSelection = False
        Me.lvpch.Location = New System.Drawing.Point(1, 51)
        Me.lvpch.MultiSelect = False
        Me.lvpch.Name = "lvpch"
        Me.lvpch.Size = New System.Drawing.Size(378, 328)
        Me.lvpch.SmallImageList = Me.img24
        Me.lvpch.TabIndex = 8
        Me.lvpch.UseCompatibleStateImageBehavior = False
        Me.lvpch.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "GSM Np"
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Ad-Ünvan"
        Me.ColumnHeader4.Width = 220
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.btnkalpch)
        Me.Panel9.Controls.Add(Me.btnsecpch)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(1, 379)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(378, 30)
        Me.Panel9.TabIndex = 7
        '
        'btnkalpch
        '
        Me.btnkalpch.Location = New System.Drawing.Point(28, 1)
        Me.btnkalpch.Name = "btnkalpch"
        Me.btnkalpch.Size = New System.Drawing.Size(27, 27)
        Me.btnkalpch.TabIndex = 8
        Me.btnkalpch.Text = "-"
        Me.btnkalpch.UseVisualStyleBackColor = True
        '
        'btnsecpch
        '
        Me.btnsecpch.Location = New System.Drawing.Point(1, 1)
        Me.btnsecpch.Name = "btnsecpch"
        Me.btnsecpch.Size = New System.Drawing.Size(27, 27)
        Me.btnsecpch.TabIndex = 7
        Me.btnsecpch.Text = "+"
        Me.btnsecpch.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.cmbpchgrp)
        Me.Panel10.Controls.Add(Me.btngosterpch)
        Me.Panel10.Controls.Add(Me.Label8)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(1, 19)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(378, 32)
        Me.Panel10.TabIndex = 6
        '
        'cmbpchgrp
        '
        Me.cmbpchgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpchgrp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbpchgrp.FormattingEnabled = True
        Me.cmbpchgrp.Location = New System.Drawing.Point(81, 4)
        Me.cmbpchgrp.Name = "cmbpchgrp"
        Me.cmbpchgrp.Size = New System.Drawing.Size(208, 24)
        Me.cmbpchgrp.TabIndex = 3
        '
        'btngosterpch
        '
        Me.btngosterpch.Image = CType(resources.GetObject("btngosterpch.Image"), System.Drawing.Image)
        Me.btngosterpch.Location = New System.Drawing.Point(290, 3)
        Me.btngosterpch.Name = "btngosterpch"
        Me.btngosterpch.Size = New System.Drawing.Size(33, 26)
        Me.btngosterpch.TabIndex = 5
        Me.btngosterpch.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(3, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 18)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "PCH Grubu :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Location = New System.Drawing.Point(1, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(378, 19)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Perakende C/H Seçimi"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbar1, Me.ToolStripStatusLabel2, Me.tlmesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 453)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(704, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tbar1
        '
        Me.tbar1.Name = "tbar1"
        Me.tbar1.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Silver
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(14, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'tlmesaj
        '
        Me.tlmesaj.Name = "tlmesaj"
        Me.tlmesaj.Size = New System.Drawing.Size(109, 17)
        Me.tlmesaj.Text = "İşlem Bekleniyor.."
        '
        'frm_smsyeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 475)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_smsyeni"
        Me.Text = "SMS (Kısa Mesaj) Gönder"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tbar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tlmesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btntekgonder As System.Windows.Forms.Button
    Friend WithEvents txttekmesaj As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txttekgsm As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txttopmesaj_ch As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmbchgrp As System.Windows.Forms.ComboBox
    Friend WithEvents btngosterch As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbchsnf As System.Windows.Forms.ComboBox
    Friend WithEvents btntopgonderch As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnkalch As System.Windows.Forms.Button
    Friend WithEvents btnsecch As System.Windows.Forms.Button
    Friend WithEvents lvch As System.Windows.Forms.ListView
    Friend WithEvents xgsmx As System.Windows.Forms.ColumnHeader
    Friend WithEvents unvanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lvprs As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnkalprs As System.Windows.Forms.Button
    Friend WithEvents btnsecprs As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents cmbprsgrp As System.Windows.Forms.ComboBox
    Friend WithEvents btngosterprs As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents lvpch As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnkalpch As System.Windows.Forms.Button
    Friend WithEvents btnsecpch As System.Windows.Forms.Button
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents cmbpchgrp As System.Windows.Forms.ComboBox
    Friend WithEvents btngosterpch As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents btntopgonderprs As System.Windows.Forms.Button
    Friend WithEvents txttopmesaj_prs As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents btntopgonderpch As System.Windows.Forms.Button
    Friend WithEvents txttopmesaj_pch As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
