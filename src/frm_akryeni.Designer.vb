<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_akryeni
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_akryeni))
    Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
    Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
    Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
    Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
    Me.cmm_yeni = New System.Windows.Forms.ToolStripMenuItem()
    Me.cmm_kaydet = New System.Windows.Forms.ToolStripMenuItem()
    Me.cmm_duzelt = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
    Me.cmm_sil = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
    Me.cmm_vazgec = New System.Windows.Forms.ToolStripMenuItem()
    Me.GroupSet1 = New System.Windows.Forms.GroupBox()
    Me.chkyk = New System.Windows.Forms.CheckBox()
    Me.chkwe = New System.Windows.Forms.CheckBox()
    Me.chkks = New System.Windows.Forms.CheckBox()
    Me.chkbf = New System.Windows.Forms.CheckBox()
    Me.Label15 = New System.Windows.Forms.Label()
    Me.txtsatis3 = New System.Windows.Forms.TextBox()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.txtsatis2 = New System.Windows.Forms.TextBox()
    Me.Label13 = New System.Windows.Forms.Label()
    Me.txtsatis1 = New System.Windows.Forms.TextBox()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.txtguncelalis = New System.Windows.Forms.TextBox()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.txtkdv = New System.Windows.Forms.TextBox()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.txtprjkod = New System.Windows.Forms.TextBox()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.txtotv = New System.Windows.Forms.TextBox()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.txtminmik = New System.Windows.Forms.TextBox()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.txtskesafet = New System.Windows.Forms.TextBox()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.txtkapasite = New System.Windows.Forms.TextBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.txtmuhkod = New System.Windows.Forms.TextBox()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.txtozelkod = New System.Windows.Forms.TextBox()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.txtaciklama = New System.Windows.Forms.TextBox()
    Me.cmbgrp = New System.Windows.Forms.ComboBox()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.txtotokod = New System.Windows.Forms.TextBox()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.txtkod = New System.Windows.Forms.TextBox()
    Me.Label20 = New System.Windows.Forms.Label()
    Me.txtad = New System.Windows.Forms.TextBox()
    Me.TabControl1 = New System.Windows.Forms.TabControl()
    Me.TabPage1 = New System.Windows.Forms.TabPage()
    Me.lvfiyat = New System.Windows.Forms.ListView()
    Me.xxtarihxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.xxsatis1x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.xxsatisx2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.xxalisxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.xxkarxa = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.img24 = New System.Windows.Forms.ImageList(Me.components)
    Me.TabPage2 = New System.Windows.Forms.TabPage()
    Me.lvsatda = New System.Windows.Forms.ListView()
    Me.xxayxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.xxaatisxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.xxdonemxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.Button1 = New System.Windows.Forms.Button()
    Me.TabPage3 = New System.Windows.Forms.TabPage()
    Me.lvted = New System.Windows.Forms.ListView()
    Me.ytarih_y = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.tedad = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.tedfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.Button2 = New System.Windows.Forms.Button()
    Me.img16 = New System.Windows.Forms.ImageList(Me.components)
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.Label17 = New System.Windows.Forms.Label()
    Me.txtmiktarKG = New System.Windows.Forms.TextBox()
    Me.Label18 = New System.Windows.Forms.Label()
    Me.txtdkesafet = New System.Windows.Forms.TextBox()
    Me.Label19 = New System.Windows.Forms.Label()
    Me.txtmiktarLT = New System.Windows.Forms.TextBox()
    Me.lbldurum = New System.Windows.Forms.Label()
    Me.lblgrpint = New System.Windows.Forms.Label()
    Me.btnvazgec = New System.Windows.Forms.Button()
    Me.btnyeni = New System.Windows.Forms.Button()
    Me.btnkaydet = New System.Windows.Forms.Button()
    Me.btnkapat = New System.Windows.Forms.Button()
    Me.StatusStrip1.SuspendLayout()
    Me.MenuStrip1.SuspendLayout()
    Me.GroupSet1.SuspendLayout()
    Me.TabControl1.SuspendLayout()
    Me.TabPage1.SuspendLayout()
    Me.TabPage2.SuspendLayout()
    Me.TabPage3.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.SuspendLayout()
    '
    'StatusStrip1
    '
    Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
    Me.StatusStrip1.Location = New System.Drawing.Point(0, 407)
    Me.StatusStrip1.Name = "StatusStrip1"
    Me.StatusStrip1.Size = New System.Drawing.Size(1002, 22)
    Me.StatusStrip1.TabIndex = 2
    Me.StatusStrip1.Text = "StatusStrip1"
    '
    'tl_mesaj
    '
    Me.tl_mesaj.Name = "tl_mesaj"
    Me.tl_mesaj.Size = New System.Drawing.Size(102, 17)
    Me.tl_mesaj.Text = "İşlem Bekleniyor.."
    '
    'MenuStrip1
    '
    Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu})
    Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
    Me.MenuStrip1.Name = "MenuStrip1"
    Me.MenuStrip1.Size = New System.Drawing.Size(1002, 24)
    Me.MenuStrip1.TabIndex = 3
    Me.MenuStrip1.Text = "MenuStrip1"
    '
    'cmkaismenu
    '
    Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_yeni, Me.cmm_kaydet, Me.cmm_duzelt, Me.ToolStripMenuItem1, Me.cmm_sil, Me.ToolStripMenuItem2, Me.cmm_vazgec})
    Me.cmkaismenu.Name = "cmkaismenu"
    Me.cmkaismenu.Size = New System.Drawing.Size(60, 20)
    Me.cmkaismenu.Text = "İşlemler"
    '
    'cmm_yeni
    '
    Me.cmm_yeni.Name = "cmm_yeni"
    Me.cmm_yeni.ShortcutKeys = System.Windows.Forms.Keys.F2
    Me.cmm_yeni.Size = New System.Drawing.Size(129, 22)
    Me.cmm_yeni.Text = "Yeni"
    '
    'cmm_kaydet
    '
    Me.cmm_kaydet.Image = CType(resources.GetObject("cmm_kaydet.Image"), System.Drawing.Image)
    Me.cmm_kaydet.Name = "cmm_kaydet"
    Me.cmm_kaydet.ShortcutKeys = System.Windows.Forms.Keys.F5
    Me.cmm_kaydet.Size = New System.Drawing.Size(129, 22)
    Me.cmm_kaydet.Text = "Kaydet"
    '
    'cmm_duzelt
    '
    Me.cmm_duzelt.Name = "cmm_duzelt"
    Me.cmm_duzelt.ShortcutKeys = System.Windows.Forms.Keys.F3
    Me.cmm_duzelt.Size = New System.Drawing.Size(129, 22)
    Me.cmm_duzelt.Text = "Düzelt"
    '
    'ToolStripMenuItem1
    '
    Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
    Me.ToolStripMenuItem1.Size = New System.Drawing.Size(126, 6)
    '
    'cmm_sil
    '
    Me.cmm_sil.Image = CType(resources.GetObject("cmm_sil.Image"), System.Drawing.Image)
    Me.cmm_sil.Name = "cmm_sil"
    Me.cmm_sil.ShortcutKeys = System.Windows.Forms.Keys.F4
    Me.cmm_sil.Size = New System.Drawing.Size(129, 22)
    Me.cmm_sil.Text = "Sil"
    '
    'ToolStripMenuItem2
    '
    Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
    Me.ToolStripMenuItem2.Size = New System.Drawing.Size(126, 6)
    '
    'cmm_vazgec
    '
    Me.cmm_vazgec.Image = CType(resources.GetObject("cmm_vazgec.Image"), System.Drawing.Image)
    Me.cmm_vazgec.Name = "cmm_vazgec"
    Me.cmm_vazgec.ShortcutKeys = System.Windows.Forms.Keys.F6
    Me.cmm_vazgec.Size = New System.Drawing.Size(129, 22)
    Me.cmm_vazgec.Text = "Vazgeç"
    '
    'GroupSet1
    '
    Me.GroupSet1.Controls.Add(Me.chkyk)
    Me.GroupSet1.Controls.Add(Me.chkwe)
    Me.GroupSet1.Controls.Add(Me.chkks)
    Me.GroupSet1.Controls.Add(Me.chkbf)
    Me.GroupSet1.Controls.Add(Me.Label15)
    Me.GroupSet1.Controls.Add(Me.txtsatis3)
    Me.GroupSet1.Controls.Add(Me.Label16)
    Me.GroupSet1.Controls.Add(Me.txtsatis2)
    Me.GroupSet1.Controls.Add(Me.Label13)
    Me.GroupSet1.Controls.Add(Me.txtsatis1)
    Me.GroupSet1.Controls.Add(Me.Label14)
    Me.GroupSet1.Controls.Add(Me.txtguncelalis)
    Me.GroupSet1.Controls.Add(Me.Label12)
    Me.GroupSet1.Controls.Add(Me.txtkdv)
    Me.GroupSet1.Controls.Add(Me.Label11)
    Me.GroupSet1.Controls.Add(Me.txtprjkod)
    Me.GroupSet1.Controls.Add(Me.Label9)
    Me.GroupSet1.Controls.Add(Me.txtotv)
    Me.GroupSet1.Controls.Add(Me.Label10)
    Me.GroupSet1.Controls.Add(Me.txtminmik)
    Me.GroupSet1.Controls.Add(Me.Label7)
    Me.GroupSet1.Controls.Add(Me.txtskesafet)
    Me.GroupSet1.Controls.Add(Me.Label8)
    Me.GroupSet1.Controls.Add(Me.txtkapasite)
    Me.GroupSet1.Controls.Add(Me.Label1)
    Me.GroupSet1.Controls.Add(Me.txtmuhkod)
    Me.GroupSet1.Controls.Add(Me.Label3)
    Me.GroupSet1.Controls.Add(Me.txtozelkod)
    Me.GroupSet1.Controls.Add(Me.Label6)
    Me.GroupSet1.Controls.Add(Me.txtaciklama)
    Me.GroupSet1.Controls.Add(Me.cmbgrp)
    Me.GroupSet1.Controls.Add(Me.Label4)
    Me.GroupSet1.Controls.Add(Me.Label5)
    Me.GroupSet1.Controls.Add(Me.txtotokod)
    Me.GroupSet1.Controls.Add(Me.Label2)
    Me.GroupSet1.Controls.Add(Me.txtkod)
    Me.GroupSet1.Controls.Add(Me.Label20)
    Me.GroupSet1.Controls.Add(Me.txtad)
    Me.GroupSet1.Location = New System.Drawing.Point(7, 24)
    Me.GroupSet1.Name = "GroupSet1"
    Me.GroupSet1.Size = New System.Drawing.Size(549, 344)
    Me.GroupSet1.TabIndex = 17
    Me.GroupSet1.TabStop = False
    '
    'chkyk
    '
    Me.chkyk.AutoSize = True
    Me.chkyk.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.chkyk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.chkyk.Location = New System.Drawing.Point(435, 313)
    Me.chkyk.Name = "chkyk"
    Me.chkyk.Size = New System.Drawing.Size(96, 18)
    Me.chkyk.TabIndex = 21
    Me.chkyk.Text = "Yönetici Kilidi"
    Me.chkyk.UseVisualStyleBackColor = True
    '
    'chkwe
    '
    Me.chkwe.AutoSize = True
    Me.chkwe.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.chkwe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.chkwe.Location = New System.Drawing.Point(327, 313)
    Me.chkwe.Name = "chkwe"
    Me.chkwe.Size = New System.Drawing.Size(100, 18)
    Me.chkwe.TabIndex = 20
    Me.chkwe.Text = "Web Entegre"
    Me.chkwe.UseVisualStyleBackColor = True
    '
    'chkks
    '
    Me.chkks.AutoSize = True
    Me.chkks.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.chkks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.chkks.Location = New System.Drawing.Point(228, 313)
    Me.chkks.Name = "chkks"
    Me.chkks.Size = New System.Drawing.Size(91, 18)
    Me.chkks.TabIndex = 19
    Me.chkks.Text = "Kritik Seviye"
    Me.chkks.UseVisualStyleBackColor = True
    '
    'chkbf
    '
    Me.chkbf.AutoSize = True
    Me.chkbf.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.chkbf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.chkbf.Location = New System.Drawing.Point(97, 313)
    Me.chkbf.Name = "chkbf"
    Me.chkbf.Size = New System.Drawing.Size(123, 18)
    Me.chkbf.TabIndex = 18
    Me.chkbf.Text = "Birim Fiyat Değişir."
    Me.chkbf.UseVisualStyleBackColor = True
    '
    'Label15
    '
    Me.Label15.BackColor = System.Drawing.Color.Transparent
    Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label15.Location = New System.Drawing.Point(268, 278)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(119, 17)
    Me.Label15.TabIndex = 179
    Me.Label15.Text = "Satış Fiyatı-3:"
    Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtsatis3
    '
    Me.txtsatis3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtsatis3.Location = New System.Drawing.Point(393, 276)
    Me.txtsatis3.MaxLength = 14
    Me.txtsatis3.Name = "txtsatis3"
    Me.txtsatis3.Size = New System.Drawing.Size(143, 22)
    Me.txtsatis3.TabIndex = 17
    Me.txtsatis3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label16
    '
    Me.Label16.BackColor = System.Drawing.Color.Transparent
    Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label16.Location = New System.Drawing.Point(7, 278)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(84, 17)
    Me.Label16.TabIndex = 177
    Me.Label16.Text = "Satış Fiyatı-2:"
    Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtsatis2
    '
    Me.txtsatis2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtsatis2.Location = New System.Drawing.Point(97, 276)
    Me.txtsatis2.MaxLength = 14
    Me.txtsatis2.Name = "txtsatis2"
    Me.txtsatis2.Size = New System.Drawing.Size(143, 22)
    Me.txtsatis2.TabIndex = 16
    Me.txtsatis2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label13
    '
    Me.Label13.BackColor = System.Drawing.Color.Transparent
    Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label13.Location = New System.Drawing.Point(268, 249)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(119, 17)
    Me.Label13.TabIndex = 175
    Me.Label13.Text = "Satış Fiyatı-1:"
    Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtsatis1
    '
    Me.txtsatis1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtsatis1.Location = New System.Drawing.Point(393, 247)
    Me.txtsatis1.MaxLength = 14
    Me.txtsatis1.Name = "txtsatis1"
    Me.txtsatis1.Size = New System.Drawing.Size(143, 22)
    Me.txtsatis1.TabIndex = 15
    Me.txtsatis1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label14
    '
    Me.Label14.BackColor = System.Drawing.Color.Transparent
    Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label14.Location = New System.Drawing.Point(7, 249)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(84, 17)
    Me.Label14.TabIndex = 173
    Me.Label14.Text = "Güncel Alış :"
    Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtguncelalis
    '
    Me.txtguncelalis.Enabled = False
    Me.txtguncelalis.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtguncelalis.Location = New System.Drawing.Point(97, 247)
    Me.txtguncelalis.MaxLength = 14
    Me.txtguncelalis.Name = "txtguncelalis"
    Me.txtguncelalis.Size = New System.Drawing.Size(143, 22)
    Me.txtguncelalis.TabIndex = 14
    Me.txtguncelalis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label12
    '
    Me.Label12.BackColor = System.Drawing.Color.Transparent
    Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label12.Location = New System.Drawing.Point(268, 220)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(119, 17)
    Me.Label12.TabIndex = 171
    Me.Label12.Text = "KDV % :"
    Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtkdv
    '
    Me.txtkdv.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtkdv.Location = New System.Drawing.Point(393, 218)
    Me.txtkdv.MaxLength = 3
    Me.txtkdv.Name = "txtkdv"
    Me.txtkdv.Size = New System.Drawing.Size(143, 22)
    Me.txtkdv.TabIndex = 13
    Me.txtkdv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label11
    '
    Me.Label11.BackColor = System.Drawing.Color.Transparent
    Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label11.Location = New System.Drawing.Point(7, 220)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(84, 17)
    Me.Label11.TabIndex = 169
    Me.Label11.Text = "Proje Kodu :"
    Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtprjkod
    '
    Me.txtprjkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtprjkod.Location = New System.Drawing.Point(97, 218)
    Me.txtprjkod.MaxLength = 38
    Me.txtprjkod.Name = "txtprjkod"
    Me.txtprjkod.Size = New System.Drawing.Size(143, 22)
    Me.txtprjkod.TabIndex = 12
    '
    'Label9
    '
    Me.Label9.BackColor = System.Drawing.Color.Transparent
    Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label9.Location = New System.Drawing.Point(268, 191)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(119, 17)
    Me.Label9.TabIndex = 167
    Me.Label9.Text = "Birim ÖTV.:"
    Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtotv
    '
    Me.txtotv.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtotv.Location = New System.Drawing.Point(393, 189)
    Me.txtotv.MaxLength = 10
    Me.txtotv.Name = "txtotv"
    Me.txtotv.Size = New System.Drawing.Size(143, 22)
    Me.txtotv.TabIndex = 11
    Me.txtotv.Text = "0"
    Me.txtotv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label10
    '
    Me.Label10.BackColor = System.Drawing.Color.Transparent
    Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label10.Location = New System.Drawing.Point(7, 191)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(84, 17)
    Me.Label10.TabIndex = 166
    Me.Label10.Text = "Min.Miktar :"
    Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtminmik
    '
    Me.txtminmik.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtminmik.Location = New System.Drawing.Point(97, 189)
    Me.txtminmik.MaxLength = 20
    Me.txtminmik.Name = "txtminmik"
    Me.txtminmik.Size = New System.Drawing.Size(143, 22)
    Me.txtminmik.TabIndex = 10
    Me.txtminmik.Text = "0"
    Me.txtminmik.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label7
    '
    Me.Label7.BackColor = System.Drawing.Color.Transparent
    Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label7.Location = New System.Drawing.Point(268, 162)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(119, 17)
    Me.Label7.TabIndex = 163
    Me.Label7.Text = "Sbt.Kesafet :"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtskesafet
    '
    Me.txtskesafet.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtskesafet.Location = New System.Drawing.Point(393, 160)
    Me.txtskesafet.MaxLength = 10
    Me.txtskesafet.Name = "txtskesafet"
    Me.txtskesafet.Size = New System.Drawing.Size(143, 22)
    Me.txtskesafet.TabIndex = 9
    Me.txtskesafet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label8
    '
    Me.Label8.BackColor = System.Drawing.Color.Transparent
    Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label8.Location = New System.Drawing.Point(7, 162)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(84, 17)
    Me.Label8.TabIndex = 162
    Me.Label8.Text = "Kapasite :"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtkapasite
    '
    Me.txtkapasite.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtkapasite.Location = New System.Drawing.Point(97, 160)
    Me.txtkapasite.MaxLength = 20
    Me.txtkapasite.Name = "txtkapasite"
    Me.txtkapasite.Size = New System.Drawing.Size(143, 22)
    Me.txtkapasite.TabIndex = 8
    Me.txtkapasite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.Transparent
    Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label1.Location = New System.Drawing.Point(268, 133)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(119, 17)
    Me.Label1.TabIndex = 159
    Me.Label1.Text = "Muh.Kodu :"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtmuhkod
    '
    Me.txtmuhkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtmuhkod.Location = New System.Drawing.Point(393, 131)
    Me.txtmuhkod.MaxLength = 30
    Me.txtmuhkod.Name = "txtmuhkod"
    Me.txtmuhkod.Size = New System.Drawing.Size(143, 22)
    Me.txtmuhkod.TabIndex = 7
    '
    'Label3
    '
    Me.Label3.BackColor = System.Drawing.Color.Transparent
    Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label3.Location = New System.Drawing.Point(7, 133)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(84, 17)
    Me.Label3.TabIndex = 158
    Me.Label3.Text = "Özel Kod :"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtozelkod
    '
    Me.txtozelkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtozelkod.Location = New System.Drawing.Point(97, 131)
    Me.txtozelkod.MaxLength = 30
    Me.txtozelkod.Name = "txtozelkod"
    Me.txtozelkod.Size = New System.Drawing.Size(143, 22)
    Me.txtozelkod.TabIndex = 6
    '
    'Label6
    '
    Me.Label6.BackColor = System.Drawing.Color.Transparent
    Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label6.Location = New System.Drawing.Point(7, 104)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(84, 17)
    Me.Label6.TabIndex = 155
    Me.Label6.Text = "Açıklama :"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtaciklama
    '
    Me.txtaciklama.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtaciklama.Location = New System.Drawing.Point(97, 102)
    Me.txtaciklama.MaxLength = 80
    Me.txtaciklama.Name = "txtaciklama"
    Me.txtaciklama.Size = New System.Drawing.Size(439, 22)
    Me.txtaciklama.TabIndex = 5
    '
    'cmbgrp
    '
    Me.cmbgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbgrp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.cmbgrp.FormattingEnabled = True
    Me.cmbgrp.Location = New System.Drawing.Point(97, 15)
    Me.cmbgrp.Name = "cmbgrp"
    Me.cmbgrp.Size = New System.Drawing.Size(143, 22)
    Me.cmbgrp.TabIndex = 1
    '
    'Label4
    '
    Me.Label4.BackColor = System.Drawing.Color.Transparent
    Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label4.Location = New System.Drawing.Point(7, 17)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(84, 17)
    Me.Label4.TabIndex = 153
    Me.Label4.Text = "Grup :"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'Label5
    '
    Me.Label5.BackColor = System.Drawing.Color.Transparent
    Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label5.Location = New System.Drawing.Point(268, 46)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(119, 17)
    Me.Label5.TabIndex = 149
    Me.Label5.Text = "Otomasyon Kodu :"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtotokod
    '
    Me.txtotokod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtotokod.Location = New System.Drawing.Point(393, 44)
    Me.txtotokod.MaxLength = 38
    Me.txtotokod.Name = "txtotokod"
    Me.txtotokod.Size = New System.Drawing.Size(143, 22)
    Me.txtotokod.TabIndex = 3
    '
    'Label2
    '
    Me.Label2.BackColor = System.Drawing.Color.Transparent
    Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label2.Location = New System.Drawing.Point(7, 46)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(84, 17)
    Me.Label2.TabIndex = 147
    Me.Label2.Text = "Kısa Kod :"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtkod
    '
    Me.txtkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtkod.ForeColor = System.Drawing.Color.Maroon
    Me.txtkod.Location = New System.Drawing.Point(97, 44)
    Me.txtkod.MaxLength = 28
    Me.txtkod.Name = "txtkod"
    Me.txtkod.Size = New System.Drawing.Size(143, 22)
    Me.txtkod.TabIndex = 2
    '
    'Label20
    '
    Me.Label20.BackColor = System.Drawing.Color.Transparent
    Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label20.Location = New System.Drawing.Point(7, 75)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(84, 17)
    Me.Label20.TabIndex = 146
    Me.Label20.Text = "Stok Adı :"
    Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtad
    '
    Me.txtad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.txtad.Location = New System.Drawing.Point(97, 73)
    Me.txtad.MaxLength = 80
    Me.txtad.Name = "txtad"
    Me.txtad.Size = New System.Drawing.Size(439, 22)
    Me.txtad.TabIndex = 4
    '
    'TabControl1
    '
    Me.TabControl1.Controls.Add(Me.TabPage1)
    Me.TabControl1.Controls.Add(Me.TabPage2)
    Me.TabControl1.Controls.Add(Me.TabPage3)
    Me.TabControl1.ImageList = Me.img16
    Me.TabControl1.Location = New System.Drawing.Point(566, 115)
    Me.TabControl1.Name = "TabControl1"
    Me.TabControl1.SelectedIndex = 0
    Me.TabControl1.Size = New System.Drawing.Size(433, 289)
    Me.TabControl1.TabIndex = 25
    '
    'TabPage1
    '
    Me.TabPage1.Controls.Add(Me.lvfiyat)
    Me.TabPage1.ImageIndex = 0
    Me.TabPage1.Location = New System.Drawing.Point(4, 23)
    Me.TabPage1.Name = "TabPage1"
    Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage1.Size = New System.Drawing.Size(425, 262)
    Me.TabPage1.TabIndex = 0
    Me.TabPage1.Text = "Fiyat Değişimleri "
    Me.TabPage1.UseVisualStyleBackColor = True
    '
    'lvfiyat
    '
    Me.lvfiyat.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxtarihxx, Me.xxsatis1x, Me.xxsatisx2, Me.xxalisxx, Me.xxkarxa})
    Me.lvfiyat.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lvfiyat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.lvfiyat.FullRowSelect = True
    Me.lvfiyat.GridLines = True
    Me.lvfiyat.HideSelection = False
    Me.lvfiyat.Location = New System.Drawing.Point(3, 3)
    Me.lvfiyat.MultiSelect = False
    Me.lvfiyat.Name = "lvfiyat"
    Me.lvfiyat.Size = New System.Drawing.Size(419, 256)
    Me.lvfiyat.SmallImageList = Me.img24
    Me.lvfiyat.TabIndex = 13
    Me.lvfiyat.UseCompatibleStateImageBehavior = False
    Me.lvfiyat.View = System.Windows.Forms.View.Details
    '
    'xxtarihxx
    '
    Me.xxtarihxx.Text = "Tarih "
    Me.xxtarihxx.Width = 100
    '
    'xxsatis1x
    '
    Me.xxsatis1x.Text = "Satış-1"
    Me.xxsatis1x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.xxsatis1x.Width = 78
    '
    'xxsatisx2
    '
    Me.xxsatisx2.Text = "Satış-2"
    Me.xxsatisx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.xxsatisx2.Width = 78
    '
    'xxalisxx
    '
    Me.xxalisxx.Text = "Alış"
    Me.xxalisxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.xxalisxx.Width = 78
    '
    'xxkarxa
    '
    Me.xxkarxa.Text = "Kar%"
    Me.xxkarxa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'img24
    '
    Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.img24.TransparentColor = System.Drawing.Color.Transparent
    Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
    Me.img24.Images.SetKeyName(1, "ui-toolbar.png")
    '
    'TabPage2
    '
    Me.TabPage2.Controls.Add(Me.lvsatda)
    Me.TabPage2.Controls.Add(Me.Button1)
    Me.TabPage2.ImageIndex = 1
    Me.TabPage2.Location = New System.Drawing.Point(4, 23)
    Me.TabPage2.Name = "TabPage2"
    Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage2.Size = New System.Drawing.Size(425, 262)
    Me.TabPage2.TabIndex = 1
    Me.TabPage2.Text = "Satış Dağılımı "
    Me.TabPage2.UseVisualStyleBackColor = True
    '
    'lvsatda
    '
    Me.lvsatda.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxayxx, Me.xxaatisxx, Me.xxdonemxx})
    Me.lvsatda.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lvsatda.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.lvsatda.FullRowSelect = True
    Me.lvsatda.GridLines = True
    Me.lvsatda.HideSelection = False
    Me.lvsatda.Location = New System.Drawing.Point(3, 3)
    Me.lvsatda.Name = "lvsatda"
    Me.lvsatda.Size = New System.Drawing.Size(419, 228)
    Me.lvsatda.SmallImageList = Me.img24
    Me.lvsatda.TabIndex = 14
    Me.lvsatda.UseCompatibleStateImageBehavior = False
    Me.lvsatda.View = System.Windows.Forms.View.Details
    '
    'xxayxx
    '
    Me.xxayxx.Text = "Dönem"
    Me.xxayxx.Width = 140
    '
    'xxaatisxx
    '
    Me.xxaatisxx.Text = "Satış (Litre)"
    Me.xxaatisxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.xxaatisxx.Width = 140
    '
    'xxdonemxx
    '
    Me.xxdonemxx.Text = "Dönem"
    Me.xxdonemxx.Width = 0
    '
    'Button1
    '
    Me.Button1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Button1.Location = New System.Drawing.Point(3, 231)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(419, 28)
    Me.Button1.TabIndex = 15
    Me.Button1.Text = "Satış Dağılımını Göster"
    Me.Button1.UseVisualStyleBackColor = True
    '
    'TabPage3
    '
    Me.TabPage3.Controls.Add(Me.lvted)
    Me.TabPage3.Controls.Add(Me.Button2)
    Me.TabPage3.ImageIndex = 2
    Me.TabPage3.Location = New System.Drawing.Point(4, 23)
    Me.TabPage3.Name = "TabPage3"
    Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage3.Size = New System.Drawing.Size(425, 262)
    Me.TabPage3.TabIndex = 2
    Me.TabPage3.Text = "Tedarikçiler "
    Me.TabPage3.UseVisualStyleBackColor = True
    '
    'lvted
    '
    Me.lvted.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ytarih_y, Me.tedad, Me.tedfiyatx})
    Me.lvted.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lvted.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.lvted.FullRowSelect = True
    Me.lvted.GridLines = True
    Me.lvted.HideSelection = False
    Me.lvted.Location = New System.Drawing.Point(3, 3)
    Me.lvted.MultiSelect = False
    Me.lvted.Name = "lvted"
    Me.lvted.Size = New System.Drawing.Size(419, 228)
    Me.lvted.SmallImageList = Me.img24
    Me.lvted.TabIndex = 17
    Me.lvted.UseCompatibleStateImageBehavior = False
    Me.lvted.View = System.Windows.Forms.View.Details
    '
    'ytarih_y
    '
    Me.ytarih_y.Text = "Tarih"
    Me.ytarih_y.Width = 100
    '
    'tedad
    '
    Me.tedad.Text = "Tedarikçi"
    Me.tedad.Width = 190
    '
    'tedfiyatx
    '
    Me.tedfiyatx.Text = "Kdv Hariç Fyt."
    Me.tedfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.tedfiyatx.Width = 92
    '
    'Button2
    '
    Me.Button2.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Button2.Location = New System.Drawing.Point(3, 231)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(419, 28)
    Me.Button2.TabIndex = 16
    Me.Button2.Text = "Tedarikçileri Göster"
    Me.Button2.UseVisualStyleBackColor = True
    '
    'img16
    '
    Me.img16.ImageStream = CType(resources.GetObject("img16.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.img16.TransparentColor = System.Drawing.Color.Transparent
    Me.img16.Images.SetKeyName(0, "_invoice.png")
    Me.img16.Images.SetKeyName(1, "chart-pie-separate.png")
    Me.img16.Images.SetKeyName(2, "zone-resize.png")
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.Label17)
    Me.GroupBox1.Controls.Add(Me.txtmiktarKG)
    Me.GroupBox1.Controls.Add(Me.Label18)
    Me.GroupBox1.Controls.Add(Me.txtdkesafet)
    Me.GroupBox1.Controls.Add(Me.Label19)
    Me.GroupBox1.Controls.Add(Me.txtmiktarLT)
    Me.GroupBox1.Enabled = False
    Me.GroupBox1.Location = New System.Drawing.Point(566, 24)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(429, 85)
    Me.GroupBox1.TabIndex = 26
    Me.GroupBox1.TabStop = False
    '
    'Label17
    '
    Me.Label17.BackColor = System.Drawing.Color.Transparent
    Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label17.Location = New System.Drawing.Point(7, 51)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(87, 17)
    Me.Label17.TabIndex = 183
    Me.Label17.Text = "Miktar (Kg) :"
    Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtmiktarKG
    '
    Me.txtmiktarKG.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtmiktarKG.Location = New System.Drawing.Point(99, 49)
    Me.txtmiktarKG.MaxLength = 20
    Me.txtmiktarKG.Name = "txtmiktarKG"
    Me.txtmiktarKG.Size = New System.Drawing.Size(143, 22)
    Me.txtmiktarKG.TabIndex = 182
    Me.txtmiktarKG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label18
    '
    Me.Label18.BackColor = System.Drawing.Color.Transparent
    Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label18.Location = New System.Drawing.Point(261, 22)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(72, 17)
    Me.Label18.TabIndex = 181
    Me.Label18.Text = "Kesafet :"
    Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtdkesafet
    '
    Me.txtdkesafet.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtdkesafet.Location = New System.Drawing.Point(338, 19)
    Me.txtdkesafet.MaxLength = 10
    Me.txtdkesafet.Name = "txtdkesafet"
    Me.txtdkesafet.Size = New System.Drawing.Size(76, 22)
    Me.txtdkesafet.TabIndex = 180
    Me.txtdkesafet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label19
    '
    Me.Label19.BackColor = System.Drawing.Color.Transparent
    Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label19.Location = New System.Drawing.Point(7, 22)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(87, 17)
    Me.Label19.TabIndex = 179
    Me.Label19.Text = "Miktar (Litre) :"
    Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'txtmiktarLT
    '
    Me.txtmiktarLT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
    Me.txtmiktarLT.ForeColor = System.Drawing.Color.Maroon
    Me.txtmiktarLT.Location = New System.Drawing.Point(99, 20)
    Me.txtmiktarLT.MaxLength = 14
    Me.txtmiktarLT.Name = "txtmiktarLT"
    Me.txtmiktarLT.Size = New System.Drawing.Size(143, 22)
    Me.txtmiktarLT.TabIndex = 178
    Me.txtmiktarLT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'lbldurum
    '
    Me.lbldurum.AutoSize = True
    Me.lbldurum.Location = New System.Drawing.Point(138, 381)
    Me.lbldurum.Name = "lbldurum"
    Me.lbldurum.Size = New System.Drawing.Size(10, 13)
    Me.lbldurum.TabIndex = 27
    Me.lbldurum.Text = "-"
    Me.lbldurum.Visible = False
    '
    'lblgrpint
    '
    Me.lblgrpint.AutoSize = True
    Me.lblgrpint.Location = New System.Drawing.Point(165, 381)
    Me.lblgrpint.Name = "lblgrpint"
    Me.lblgrpint.Size = New System.Drawing.Size(13, 13)
    Me.lblgrpint.TabIndex = 28
    Me.lblgrpint.Text = "0"
    Me.lblgrpint.Visible = False
    '
    'btnvazgec
    '
    Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
    Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnvazgec.Location = New System.Drawing.Point(6, 373)
    Me.btnvazgec.Name = "btnvazgec"
    Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.btnvazgec.Size = New System.Drawing.Size(74, 30)
    Me.btnvazgec.TabIndex = 24
    Me.btnvazgec.Text = "&Vazgeç"
    Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnvazgec.UseVisualStyleBackColor = True
    '
    'btnyeni
    '
    Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
    Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnyeni.Location = New System.Drawing.Point(323, 373)
    Me.btnyeni.Name = "btnyeni"
    Me.btnyeni.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.btnyeni.Size = New System.Drawing.Size(69, 30)
    Me.btnyeni.TabIndex = 0
    Me.btnyeni.Text = "&Yeni"
    Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnyeni.UseVisualStyleBackColor = True
    '
    'btnkaydet
    '
    Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
    Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnkaydet.Location = New System.Drawing.Point(398, 373)
    Me.btnkaydet.Name = "btnkaydet"
    Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.btnkaydet.Size = New System.Drawing.Size(79, 30)
    Me.btnkaydet.TabIndex = 22
    Me.btnkaydet.Text = "&Kaydet"
    Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnkaydet.UseVisualStyleBackColor = True
    '
    'btnkapat
    '
    Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
    Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnkapat.Location = New System.Drawing.Point(483, 373)
    Me.btnkapat.Name = "btnkapat"
    Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.btnkapat.Size = New System.Drawing.Size(74, 30)
    Me.btnkapat.TabIndex = 23
    Me.btnkapat.Text = "Kapa&t"
    Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnkapat.UseVisualStyleBackColor = True
    '
    'frm_akryeni
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(1002, 429)
    Me.Controls.Add(Me.lblgrpint)
    Me.Controls.Add(Me.lbldurum)
    Me.Controls.Add(Me.btnvazgec)
    Me.Controls.Add(Me.btnyeni)
    Me.Controls.Add(Me.btnkaydet)
    Me.Controls.Add(Me.btnkapat)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.TabControl1)
    Me.Controls.Add(Me.GroupSet1)
    Me.Controls.Add(Me.StatusStrip1)
    Me.Controls.Add(Me.MenuStrip1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MainMenuStrip = Me.MenuStrip1
    Me.MaximizeBox = False
    Me.Name = "frm_akryeni"
    Me.Text = "Akaryakıt Stok Kartı"
    Me.StatusStrip1.ResumeLayout(False)
    Me.StatusStrip1.PerformLayout()
    Me.MenuStrip1.ResumeLayout(False)
    Me.MenuStrip1.PerformLayout()
    Me.GroupSet1.ResumeLayout(False)
    Me.GroupSet1.PerformLayout()
    Me.TabControl1.ResumeLayout(False)
    Me.TabPage1.ResumeLayout(False)
    Me.TabPage2.ResumeLayout(False)
    Me.TabPage3.ResumeLayout(False)
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
  Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
  Friend WithEvents cmkaismenu As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents cmm_yeni As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents cmm_kaydet As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents cmm_duzelt As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents cmm_sil As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents cmm_vazgec As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents txtotokod As System.Windows.Forms.TextBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents txtkod As System.Windows.Forms.TextBox
  Friend WithEvents Label20 As System.Windows.Forms.Label
  Friend WithEvents txtad As System.Windows.Forms.TextBox
  Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
  Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
  Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
  Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
  Friend WithEvents img16 As System.Windows.Forms.ImageList
  Friend WithEvents cmbgrp As System.Windows.Forms.ComboBox
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents txtsatis3 As System.Windows.Forms.TextBox
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents txtsatis2 As System.Windows.Forms.TextBox
  Friend WithEvents Label13 As System.Windows.Forms.Label
  Friend WithEvents txtsatis1 As System.Windows.Forms.TextBox
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents txtguncelalis As System.Windows.Forms.TextBox
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents txtkdv As System.Windows.Forms.TextBox
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents txtprjkod As System.Windows.Forms.TextBox
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents txtotv As System.Windows.Forms.TextBox
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents txtminmik As System.Windows.Forms.TextBox
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents txtskesafet As System.Windows.Forms.TextBox
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents txtkapasite As System.Windows.Forms.TextBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents txtmuhkod As System.Windows.Forms.TextBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents txtozelkod As System.Windows.Forms.TextBox
  Friend WithEvents chkyk As System.Windows.Forms.CheckBox
  Friend WithEvents chkwe As System.Windows.Forms.CheckBox
  Friend WithEvents chkks As System.Windows.Forms.CheckBox
  Friend WithEvents chkbf As System.Windows.Forms.CheckBox
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents txtmiktarKG As System.Windows.Forms.TextBox
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents txtdkesafet As System.Windows.Forms.TextBox
  Friend WithEvents Label19 As System.Windows.Forms.Label
  Friend WithEvents txtmiktarLT As System.Windows.Forms.TextBox
  Friend WithEvents btnvazgec As System.Windows.Forms.Button
  Friend WithEvents btnyeni As System.Windows.Forms.Button
  Friend WithEvents btnkaydet As System.Windows.Forms.Button
  Friend WithEvents btnkapat As System.Windows.Forms.Button
  Friend WithEvents lbldurum As System.Windows.Forms.Label
  Friend WithEvents lblgrpint As System.Windows.Forms.Label
  Friend WithEvents img24 As System.Windows.Forms.ImageList
  Friend WithEvents lvfiyat As System.Windows.Forms.ListView
  Friend WithEvents xxtarihxx As System.Windows.Forms.ColumnHeader
  Friend WithEvents xxsatis1x As System.Windows.Forms.ColumnHeader
  Friend WithEvents xxsatisx2 As System.Windows.Forms.ColumnHeader
  Friend WithEvents xxalisxx As System.Windows.Forms.ColumnHeader
  Friend WithEvents xxkarxa As System.Windows.Forms.ColumnHeader
  Friend WithEvents lvsatda As System.Windows.Forms.ListView
  Friend WithEvents xxayxx As System.Windows.Forms.ColumnHeader
  Friend WithEvents xxaatisxx As System.Windows.Forms.ColumnHeader
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents xxdonemxx As System.Windows.Forms.ColumnHeader
  Friend WithEvents lvted As System.Windows.Forms.ListView
  Friend WithEvents ytarih_y As System.Windows.Forms.ColumnHeader
  Friend WithEvents tedad As System.Windows.Forms.ColumnHeader
  Friend WithEvents tedfiyatx As System.Windows.Forms.ColumnHeader
  Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
