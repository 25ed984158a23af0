<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_tansayac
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_tansayac))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContextTan = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmmyen = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmkaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmduzelt = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmenduzelt = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmvazgec = New System.Windows.Forms.ToolStripMenuItem()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtendeks_M = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtendeks_E = New System.Windows.Forms.TextBox()
        Me.cmbtur = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbftercih = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtozelkod = New System.Windows.Forms.TextBox()
        Me.cmbstok = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtstkkod = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtisk = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txttbn = New System.Windows.Forms.TextBox()
        Me.cmbada = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtkod = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtpmp = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtad = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lbldurum = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xadaxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsyckodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xiskxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xpmpx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtbnx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xturxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstokx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxozelkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xftercihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xendeks_E = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xendeks_M = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.lblilkee = New System.Windows.Forms.Label()
        Me.lblilkme = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextTan.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 579)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(800, 22)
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
        Me.ContextTan.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmyen, Me.cmmkaydet, Me.cmmduzelt, Me.cmenduzelt, Me.cmmsil, Me.ToolStripMenuItem1, Me.cmmvazgec})
        Me.ContextTan.Name = "ContextTan"
        Me.ContextTan.Size = New System.Drawing.Size(148, 142)
        '
        'cmmyen
        '
        Me.cmmyen.Image = CType(resources.GetObject("cmmyen.Image"), System.Drawing.Image)
        Me.cmmyen.Name = "cmmyen"
        Me.cmmyen.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmmyen.Size = New System.Drawing.Size(147, 22)
        Me.cmmyen.Text = "Yeni"
        '
        'cmmkaydet
        '
        Me.cmmkaydet.Name = "cmmkaydet"
        Me.cmmkaydet.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmmkaydet.Size = New System.Drawing.Size(147, 22)
        Me.cmmkaydet.Text = "Kaydet"
        '
        'cmmduzelt
        '
        Me.cmmduzelt.Name = "cmmduzelt"
        Me.cmmduzelt.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.cmmduzelt.Size = New System.Drawing.Size(147, 22)
        Me.cmmduzelt.Text = "Düzelt"
        '
        'cmenduzelt
        '
        Me.cmenduzelt.Name = "cmenduzelt"
        Me.cmenduzelt.Size = New System.Drawing.Size(147, 22)
        Me.cmenduzelt.Text = "Endeks Düzelt"
        '
        'cmmsil
        '
        Me.cmmsil.Image = CType(resources.GetObject("cmmsil.Image"), System.Drawing.Image)
        Me.cmmsil.Name = "cmmsil"
        Me.cmmsil.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.cmmsil.Size = New System.Drawing.Size(147, 22)
        Me.cmmsil.Text = "Sil"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(144, 6)
        '
        'cmmvazgec
        '
        Me.cmmvazgec.Name = "cmmvazgec"
        Me.cmmvazgec.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.cmmvazgec.Size = New System.Drawing.Size(147, 22)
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
        Me.GroupSet1.Controls.Add(Me.Label12)
        Me.GroupSet1.Controls.Add(Me.txtendeks_M)
        Me.GroupSet1.Controls.Add(Me.Label11)
        Me.GroupSet1.Controls.Add(Me.txtendeks_E)
        Me.GroupSet1.Controls.Add(Me.cmbtur)
        Me.GroupSet1.Controls.Add(Me.Label10)
        Me.GroupSet1.Controls.Add(Me.cmbftercih)
        Me.GroupSet1.Controls.Add(Me.Label9)
        Me.GroupSet1.Controls.Add(Me.Label8)
        Me.GroupSet1.Controls.Add(Me.txtozelkod)
        Me.GroupSet1.Controls.Add(Me.cmbstok)
        Me.GroupSet1.Controls.Add(Me.Label6)
        Me.GroupSet1.Controls.Add(Me.txtstkkod)
        Me.GroupSet1.Controls.Add(Me.Label7)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Controls.Add(Me.txtisk)
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.txttbn)
        Me.GroupSet1.Controls.Add(Me.cmbada)
        Me.GroupSet1.Controls.Add(Me.Label5)
        Me.GroupSet1.Controls.Add(Me.txtkod)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.txtpmp)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.txtad)
        Me.GroupSet1.Controls.Add(Me.Label20)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 4)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(785, 175)
        Me.GroupSet1.TabIndex = 10
        Me.GroupSet1.TabStop = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(392, 142)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 17)
        Me.Label12.TabIndex = 168
        Me.Label12.Text = "Mekanik Endeks :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtendeks_M
        '
        Me.txtendeks_M.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtendeks_M.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtendeks_M.Location = New System.Drawing.Point(506, 139)
        Me.txtendeks_M.MaxLength = 30
        Me.txtendeks_M.Name = "txtendeks_M"
        Me.txtendeks_M.Size = New System.Drawing.Size(269, 23)
        Me.txtendeks_M.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(392, 111)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 17)
        Me.Label11.TabIndex = 166
        Me.Label11.Text = "Elektronik Endeks :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtendeks_E
        '
        Me.txtendeks_E.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtendeks_E.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtendeks_E.Location = New System.Drawing.Point(506, 108)
        Me.txtendeks_E.MaxLength = 30
        Me.txtendeks_E.Name = "txtendeks_E"
        Me.txtendeks_E.Size = New System.Drawing.Size(269, 23)
        Me.txtendeks_E.TabIndex = 13
        '
        'cmbtur
        '
        Me.cmbtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbtur.FormattingEnabled = True
        Me.cmbtur.Location = New System.Drawing.Point(88, 139)
        Me.cmbtur.Name = "cmbtur"
        Me.cmbtur.Size = New System.Drawing.Size(269, 22)
        Me.cmbtur.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(2, 142)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 17)
        Me.Label10.TabIndex = 163
        Me.Label10.Text = "Endeks Türü :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbftercih
        '
        Me.cmbftercih.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbftercih.FormattingEnabled = True
        Me.cmbftercih.Location = New System.Drawing.Point(506, 77)
        Me.cmbftercih.MaxLength = 10
        Me.cmbftercih.Name = "cmbftercih"
        Me.cmbftercih.Size = New System.Drawing.Size(89, 22)
        Me.cmbftercih.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(392, 79)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 17)
        Me.Label9.TabIndex = 161
        Me.Label9.Text = "Fiyat Tercihi :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(604, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 17)
        Me.Label8.TabIndex = 160
        Me.Label8.Text = "Özel Kod :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtozelkod
        '
        Me.txtozelkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtozelkod.Location = New System.Drawing.Point(686, 46)
        Me.txtozelkod.MaxLength = 20
        Me.txtozelkod.Name = "txtozelkod"
        Me.txtozelkod.Size = New System.Drawing.Size(89, 22)
        Me.txtozelkod.TabIndex = 11
        '
        'cmbstok
        '
        Me.cmbstok.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbstok.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbstok.FormattingEnabled = True
        Me.cmbstok.Location = New System.Drawing.Point(506, 15)
        Me.cmbstok.Name = "cmbstok"
        Me.cmbstok.Size = New System.Drawing.Size(269, 22)
        Me.cmbstok.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(392, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 17)
        Me.Label6.TabIndex = 157
        Me.Label6.Text = "Stok Kodu :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtstkkod
        '
        Me.txtstkkod.Enabled = False
        Me.txtstkkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtstkkod.Location = New System.Drawing.Point(506, 46)
        Me.txtstkkod.MaxLength = 40
        Me.txtstkkod.Name = "txtstkkod"
        Me.txtstkkod.Size = New System.Drawing.Size(89, 22)
        Me.txtstkkod.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(392, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 17)
        Me.Label7.TabIndex = 156
        Me.Label7.Text = "Stok Kartı :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(186, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 17)
        Me.Label4.TabIndex = 154
        Me.Label4.Text = "İskonto % :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtisk
        '
        Me.txtisk.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtisk.Location = New System.Drawing.Point(268, 46)
        Me.txtisk.MaxLength = 6
        Me.txtisk.Name = "txtisk"
        Me.txtisk.Size = New System.Drawing.Size(89, 22)
        Me.txtisk.TabIndex = 4
        Me.txtisk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(186, 111)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 17)
        Me.Label1.TabIndex = 152
        Me.Label1.Text = "Tabanca :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txttbn
        '
        Me.txttbn.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttbn.Location = New System.Drawing.Point(268, 108)
        Me.txttbn.MaxLength = 3
        Me.txttbn.Name = "txttbn"
        Me.txttbn.Size = New System.Drawing.Size(89, 22)
        Me.txttbn.TabIndex = 7
        '
        'cmbada
        '
        Me.cmbada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbada.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbada.FormattingEnabled = True
        Me.cmbada.Location = New System.Drawing.Point(88, 15)
        Me.cmbada.Name = "cmbada"
        Me.cmbada.Size = New System.Drawing.Size(269, 22)
        Me.cmbada.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(6, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 17)
        Me.Label5.TabIndex = 149
        Me.Label5.Text = "Sayaç Kodu :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtkod
        '
        Me.txtkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkod.Location = New System.Drawing.Point(88, 46)
        Me.txtkod.MaxLength = 20
        Me.txtkod.Name = "txtkod"
        Me.txtkod.Size = New System.Drawing.Size(89, 22)
        Me.txtkod.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(6, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 17)
        Me.Label3.TabIndex = 148
        Me.Label3.Text = "Pompa :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtpmp
        '
        Me.txtpmp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtpmp.Location = New System.Drawing.Point(88, 108)
        Me.txtpmp.MaxLength = 3
        Me.txtpmp.Name = "txtpmp"
        Me.txtpmp.Size = New System.Drawing.Size(89, 22)
        Me.txtpmp.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(6, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 17)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "Sayaç Adı :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtad
        '
        Me.txtad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtad.Location = New System.Drawing.Point(88, 77)
        Me.txtad.MaxLength = 60
        Me.txtad.Name = "txtad"
        Me.txtad.Size = New System.Drawing.Size(269, 22)
        Me.txtad.TabIndex = 5
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(6, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 17)
        Me.Label20.TabIndex = 146
        Me.Label20.Text = "Ada :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbldurum
        '
        Me.lbldurum.AutoSize = True
        Me.lbldurum.Location = New System.Drawing.Point(97, 543)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(13, 13)
        Me.lbldurum.TabIndex = 16
        Me.lbldurum.Text = "0"
        Me.lbldurum.Visible = False
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xadaxx, Me.xsyckodx, Me.xadx, Me.xiskxx, Me.xpmpx, Me.xtbnx, Me.xturxx, Me.xstokx, Me.xstkkodx, Me.xxozelkodx, Me.xftercihx, Me.xendeks_E, Me.xendeks_M})
        Me.lv1.ContextMenuStrip = Me.ContextTan
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 185)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(785, 352)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 0
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xadaxx
        '
        Me.xadaxx.Text = "..."
        Me.xadaxx.Width = 28
        '
        'xsyckodx
        '
        Me.xsyckodx.Text = "Sayaç Kodu"
        Me.xsyckodx.Width = 92
        '
        'xadx
        '
        Me.xadx.Text = "Sayaç Adı"
        Me.xadx.Width = 210
        '
        'xiskxx
        '
        Me.xiskxx.Text = "İsk.%"
        Me.xiskxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xiskxx.Width = 0
        '
        'xpmpx
        '
        Me.xpmpx.Text = "PMP"
        Me.xpmpx.Width = 46
        '
        'xtbnx
        '
        Me.xtbnx.Text = "TBNC"
        Me.xtbnx.Width = 46
        '
        'xturxx
        '
        Me.xturxx.Text = "Tür"
        Me.xturxx.Width = 0
        '
        'xstokx
        '
        Me.xstokx.Text = "Stok Kartı"
        Me.xstokx.Width = 0
        '
        'xstkkodx
        '
        Me.xstkkodx.Text = "Stk.Kod"
        Me.xstkkodx.Width = 90
        '
        'xxozelkodx
        '
        Me.xxozelkodx.Text = "Özel Kod"
        Me.xxozelkodx.Width = 62
        '
        'xftercihx
        '
        Me.xftercihx.Text = "F.Tercihi"
        Me.xftercihx.Width = 65
        '
        'xendeks_E
        '
        Me.xendeks_E.Text = "E.Endeks"
        Me.xendeks_E.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xendeks_E.Width = 110
        '
        'xendeks_M
        '
        Me.xendeks_M.Text = "M.Endeks"
        Me.xendeks_M.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xendeks_M.Width = 0
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(7, 540)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(74, 30)
        Me.btnvazgec.TabIndex = 17
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(558, 543)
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
        Me.btnkaydet.Location = New System.Drawing.Point(633, 543)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(79, 30)
        Me.btnkaydet.TabIndex = 15
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(718, 543)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 30)
        Me.btnkapat.TabIndex = 16
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'lblilkee
        '
        Me.lblilkee.AutoSize = True
        Me.lblilkee.Location = New System.Drawing.Point(154, 550)
        Me.lblilkee.Name = "lblilkee"
        Me.lblilkee.Size = New System.Drawing.Size(13, 13)
        Me.lblilkee.TabIndex = 18
        Me.lblilkee.Text = "0"
        Me.lblilkee.Visible = False
        '
        'lblilkme
        '
        Me.lblilkme.AutoSize = True
        Me.lblilkme.Location = New System.Drawing.Point(208, 554)
        Me.lblilkme.Name = "lblilkme"
        Me.lblilkme.Size = New System.Drawing.Size(13, 13)
        Me.lblilkme.TabIndex = 19
        Me.lblilkme.Text = "0"
        Me.lblilkme.Visible = False
        '
        'frm_tansayac
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 601)
        Me.Controls.Add(Me.lblilkme)
        Me.Controls.Add(Me.lblilkee)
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
        Me.Name = "frm_tansayac"
        Me.Text = "Sayaç Tanımları"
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
    Friend WithEvents txtkod As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtpmp As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtad As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmbtur As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbftercih As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtozelkod As System.Windows.Forms.TextBox
    Friend WithEvents cmbstok As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtstkkod As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtisk As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txttbn As System.Windows.Forms.TextBox
    Friend WithEvents cmbada As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtendeks_M As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtendeks_E As System.Windows.Forms.TextBox
    Friend WithEvents lbldurum As System.Windows.Forms.Label
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xadaxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsyckodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xiskxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents xpmpx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtbnx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xturxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstokx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxozelkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xftercihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xendeks_E As System.Windows.Forms.ColumnHeader
    Friend WithEvents xendeks_M As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmenduzelt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblilkee As System.Windows.Forms.Label
    Friend WithEvents lblilkme As System.Windows.Forms.Label
End Class
