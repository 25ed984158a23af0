<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_tanvosterm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_tanvosterm))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContextTan = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmyen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmkaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmduzelt = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmvazgec = New System.Windows.Forms.ToolStripMenuItem()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtkartno = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtchkod = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtsifre = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtkul = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtvt = New System.Windows.Forms.TextBox()
        Me.cmbtur = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtserver = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtsub = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtad = New System.Windows.Forms.TextBox()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xadi = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsubx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xserverx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvtx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkulx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsifrex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkartnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtrmnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lbldurum = New System.Windows.Forms.Label()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.lbltermno = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextTan.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 419)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(436, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(109, 17)
        Me.tl_mesaj.Text = "0 Tanım Listelendi."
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
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.Label7)
        Me.GroupSet1.Controls.Add(Me.txtkartno)
        Me.GroupSet1.Controls.Add(Me.Label8)
        Me.GroupSet1.Controls.Add(Me.txtchkod)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Controls.Add(Me.txtsifre)
        Me.GroupSet1.Controls.Add(Me.Label6)
        Me.GroupSet1.Controls.Add(Me.txtkul)
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.txtvt)
        Me.GroupSet1.Controls.Add(Me.cmbtur)
        Me.GroupSet1.Controls.Add(Me.Label5)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.txtserver)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.txtsub)
        Me.GroupSet1.Controls.Add(Me.Label20)
        Me.GroupSet1.Controls.Add(Me.txtad)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 4)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(422, 163)
        Me.GroupSet1.TabIndex = 10
        Me.GroupSet1.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(220, 134)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 17)
        Me.Label7.TabIndex = 160
        Me.Label7.Text = "Tr.Kart No :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtkartno
        '
        Me.txtkartno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkartno.Location = New System.Drawing.Point(297, 131)
        Me.txtkartno.MaxLength = 20
        Me.txtkartno.Name = "txtkartno"
        Me.txtkartno.Size = New System.Drawing.Size(114, 22)
        Me.txtkartno.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(6, 134)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 17)
        Me.Label8.TabIndex = 158
        Me.Label8.Text = "Tr.C/H Kod :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtchkod
        '
        Me.txtchkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtchkod.Location = New System.Drawing.Point(91, 131)
        Me.txtchkod.MaxLength = 20
        Me.txtchkod.Name = "txtchkod"
        Me.txtchkod.Size = New System.Drawing.Size(114, 22)
        Me.txtchkod.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(220, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 17)
        Me.Label4.TabIndex = 156
        Me.Label4.Text = "Şifre :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtsifre
        '
        Me.txtsifre.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsifre.Location = New System.Drawing.Point(297, 102)
        Me.txtsifre.MaxLength = 30
        Me.txtsifre.Name = "txtsifre"
        Me.txtsifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtsifre.Size = New System.Drawing.Size(114, 22)
        Me.txtsifre.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(6, 105)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 17)
        Me.Label6.TabIndex = 154
        Me.Label6.Text = "Kullanıcı :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtkul
        '
        Me.txtkul.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkul.Location = New System.Drawing.Point(91, 102)
        Me.txtkul.MaxLength = 30
        Me.txtkul.Name = "txtkul"
        Me.txtkul.Size = New System.Drawing.Size(114, 22)
        Me.txtkul.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(220, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 17)
        Me.Label1.TabIndex = 152
        Me.Label1.Text = "Veritabanı :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtvt
        '
        Me.txtvt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtvt.Location = New System.Drawing.Point(297, 73)
        Me.txtvt.MaxLength = 48
        Me.txtvt.Name = "txtvt"
        Me.txtvt.Size = New System.Drawing.Size(114, 22)
        Me.txtvt.TabIndex = 6
        '
        'cmbtur
        '
        Me.cmbtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbtur.FormattingEnabled = True
        Me.cmbtur.Location = New System.Drawing.Point(297, 44)
        Me.cmbtur.Name = "cmbtur"
        Me.cmbtur.Size = New System.Drawing.Size(114, 22)
        Me.cmbtur.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(220, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 17)
        Me.Label5.TabIndex = 149
        Me.Label5.Text = "Tür :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(6, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 17)
        Me.Label3.TabIndex = 148
        Me.Label3.Text = "Server :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtserver
        '
        Me.txtserver.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtserver.Location = New System.Drawing.Point(91, 73)
        Me.txtserver.MaxLength = 48
        Me.txtserver.Name = "txtserver"
        Me.txtserver.Size = New System.Drawing.Size(114, 22)
        Me.txtserver.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(6, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 17)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "Kart Sub :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtsub
        '
        Me.txtsub.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsub.Location = New System.Drawing.Point(91, 44)
        Me.txtsub.MaxLength = 4
        Me.txtsub.Name = "txtsub"
        Me.txtsub.Size = New System.Drawing.Size(114, 22)
        Me.txtsub.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(6, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(83, 17)
        Me.Label20.TabIndex = 146
        Me.Label20.Text = "Terminal Adı :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtad
        '
        Me.txtad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtad.Location = New System.Drawing.Point(91, 15)
        Me.txtad.MaxLength = 30
        Me.txtad.Name = "txtad"
        Me.txtad.Size = New System.Drawing.Size(320, 22)
        Me.txtad.TabIndex = 2
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xadi, Me.xsubx, Me.xturx, Me.xserverx, Me.xvtx, Me.xkulx, Me.xsifrex, Me.xchkodx, Me.xkartnox, Me.xtrmnox})
        Me.lv1.ContextMenuStrip = Me.ContextTan
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 173)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(422, 201)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 0
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xadi
        '
        Me.xadi.Text = "Terminal Adı"
        Me.xadi.Width = 200
        '
        'xsubx
        '
        Me.xsubx.Text = "SUB"
        Me.xsubx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsubx.Width = 70
        '
        'xturx
        '
        Me.xturx.Text = "Tür"
        Me.xturx.Width = 0
        '
        'xserverx
        '
        Me.xserverx.Text = "Server"
        Me.xserverx.Width = 110
        '
        'xvtx
        '
        Me.xvtx.Text = "VT"
        Me.xvtx.Width = 0
        '
        'xkulx
        '
        Me.xkulx.Text = "Kullanıcı"
        Me.xkulx.Width = 0
        '
        'xsifrex
        '
        Me.xsifrex.Text = "Şifre"
        Me.xsifrex.Width = 0
        '
        'xchkodx
        '
        Me.xchkodx.Text = "C/H Kod"
        Me.xchkodx.Width = 0
        '
        'xkartnox
        '
        Me.xkartnox.Text = "Kart No"
        Me.xkartnox.Width = 0
        '
        'xtrmnox
        '
        Me.xtrmnox.Text = "TRM No"
        Me.xtrmnox.Width = 0
        '
        'lbldurum
        '
        Me.lbldurum.AutoSize = True
        Me.lbldurum.Location = New System.Drawing.Point(150, 383)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(13, 13)
        Me.lbldurum.TabIndex = 16
        Me.lbldurum.Text = "0"
        Me.lbldurum.Visible = False
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(7, 380)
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
        Me.btnyeni.Location = New System.Drawing.Point(195, 380)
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
        Me.btnkaydet.Location = New System.Drawing.Point(270, 380)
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
        Me.btnkapat.Location = New System.Drawing.Point(355, 380)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 30)
        Me.btnkapat.TabIndex = 12
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'lbltermno
        '
        Me.lbltermno.AutoSize = True
        Me.lbltermno.Location = New System.Drawing.Point(104, 391)
        Me.lbltermno.Name = "lbltermno"
        Me.lbltermno.Size = New System.Drawing.Size(13, 13)
        Me.lbltermno.TabIndex = 17
        Me.lbltermno.Text = "0"
        Me.lbltermno.Visible = False
        '
        'frm_tanvosterm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(436, 441)
        Me.Controls.Add(Me.lbltermno)
        Me.Controls.Add(Me.lbldurum)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_tanvosterm"
        Me.Text = "VOS Terminalleri"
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
    Friend WithEvents ContextTan As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmmyen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmkaydet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmduzelt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmvazgec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtserver As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtsub As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtad As System.Windows.Forms.TextBox
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xadi As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsubx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xserverx As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmbtur As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtsifre As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtkul As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtvt As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtkartno As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtchkod As System.Windows.Forms.TextBox
    Friend WithEvents lbldurum As System.Windows.Forms.Label
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents xvtx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkulx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsifrex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkartnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtrmnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbltermno As System.Windows.Forms.Label
End Class
