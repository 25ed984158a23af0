<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_irsalyeni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_irsalyeni))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblchkod = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.txtozelkod = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbdepo = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtirsno = New System.Windows.Forms.TextBox()
        Me.dtsaat = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dttarih = New System.Windows.Forms.DateTimePicker()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbch = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbtur = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_yeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmduzelt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmsill = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_kaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_vazgec = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupSet2 = New System.Windows.Forms.GroupBox()
        Me.lblalttoplam = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtstokkod = New System.Windows.Forms.TextBox()
        Me.txtkdvyuzde = New System.Windows.Forms.TextBox()
        Me.cmbbirim = New System.Windows.Forms.ComboBox()
        Me.txtkesafet = New System.Windows.Forms.TextBox()
        Me.txtmiktar = New System.Windows.Forms.TextBox()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xstkkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbirimx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xjkesafet = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbirimfiyatxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkdvyzdex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarltrex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xguncelsatisx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xasilfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtbfiyat = New System.Windows.Forms.TextBox()
        Me.cmbstok = New System.Windows.Forms.ComboBox()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.lbldurum = New System.Windows.Forms.Label()
        Me.lblsttip = New System.Windows.Forms.Label()
        Me.lblstgrpint = New System.Windows.Forms.Label()
        Me.lblstguncelsat = New System.Windows.Forms.Label()
        Me.lblsatiraLFiyatLitre = New System.Windows.Forms.Label()
        Me.lblasillitre = New System.Windows.Forms.Label()
        Me.lblsoneklenen = New System.Windows.Forms.Label()
        Me.lblirsid = New System.Windows.Forms.Label()
        Me.lvilk = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblilkchkod = New System.Windows.Forms.Label()
        Me.lblsahip = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupSet2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblchkod, Me.ToolStripStatusLabel2, Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 451)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(880, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(60, 17)
        Me.ToolStripStatusLabel1.Text = "C/H Kod :"
        '
        'lblchkod
        '
        Me.lblchkod.Name = "lblchkod"
        Me.lblchkod.Size = New System.Drawing.Size(28, 17)
        Me.lblchkod.Text = "000"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(102, 17)
        Me.tl_mesaj.Text = "İşlem Bekleniyor.."
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.txtozelkod)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.Label12)
        Me.GroupSet1.Controls.Add(Me.cmbdepo)
        Me.GroupSet1.Controls.Add(Me.Label8)
        Me.GroupSet1.Controls.Add(Me.txtirsno)
        Me.GroupSet1.Controls.Add(Me.dtsaat)
        Me.GroupSet1.Controls.Add(Me.Label22)
        Me.GroupSet1.Controls.Add(Me.dttarih)
        Me.GroupSet1.Controls.Add(Me.txtaciklama)
        Me.GroupSet1.Controls.Add(Me.Label9)
        Me.GroupSet1.Controls.Add(Me.cmbch)
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.cmbtur)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 24)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(864, 111)
        Me.GroupSet1.TabIndex = 9
        Me.GroupSet1.TabStop = False
        '
        'txtozelkod
        '
        Me.txtozelkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtozelkod.Location = New System.Drawing.Point(366, 18)
        Me.txtozelkod.MaxLength = 20
        Me.txtozelkod.Name = "txtozelkod"
        Me.txtozelkod.Size = New System.Drawing.Size(135, 22)
        Me.txtozelkod.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(277, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 17)
        Me.Label3.TabIndex = 199
        Me.Label3.Text = "Özel Kod :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(608, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 17)
        Me.Label12.TabIndex = 203
        Me.Label12.Text = "İrsaliye No :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbdepo
        '
        Me.cmbdepo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbdepo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbdepo.FormattingEnabled = True
        Me.cmbdepo.Location = New System.Drawing.Point(695, 78)
        Me.cmbdepo.Name = "cmbdepo"
        Me.cmbdepo.Size = New System.Drawing.Size(86, 22)
        Me.cmbdepo.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(605, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 17)
        Me.Label8.TabIndex = 176
        Me.Label8.Text = "Emt.Depo :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtirsno
        '
        Me.txtirsno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtirsno.Location = New System.Drawing.Point(695, 18)
        Me.txtirsno.MaxLength = 20
        Me.txtirsno.Name = "txtirsno"
        Me.txtirsno.Size = New System.Drawing.Size(147, 22)
        Me.txtirsno.TabIndex = 5
        '
        'dtsaat
        '
        Me.dtsaat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtsaat.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtsaat.Location = New System.Drawing.Point(785, 48)
        Me.dtsaat.Name = "dtsaat"
        Me.dtsaat.Size = New System.Drawing.Size(72, 23)
        Me.dtsaat.TabIndex = 7
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(602, 50)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 17)
        Me.Label22.TabIndex = 173
        Me.Label22.Text = "Tarih :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dttarih
        '
        Me.dttarih.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttarih.Location = New System.Drawing.Point(695, 48)
        Me.dttarih.Name = "dttarih"
        Me.dttarih.Size = New System.Drawing.Size(86, 23)
        Me.dttarih.TabIndex = 6
        '
        'txtaciklama
        '
        Me.txtaciklama.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtaciklama.Location = New System.Drawing.Point(94, 78)
        Me.txtaciklama.MaxLength = 100
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(407, 22)
        Me.txtaciklama.TabIndex = 4
        Me.txtaciklama.Text = "0"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(7, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 17)
        Me.Label9.TabIndex = 169
        Me.Label9.Text = "Açıklama :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbch
        '
        Me.cmbch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbch.FormattingEnabled = True
        Me.cmbch.Location = New System.Drawing.Point(94, 48)
        Me.cmbch.Name = "cmbch"
        Me.cmbch.Size = New System.Drawing.Size(407, 22)
        Me.cmbch.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(7, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 17)
        Me.Label1.TabIndex = 157
        Me.Label1.Text = "Cari Hesap :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbtur
        '
        Me.cmbtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbtur.FormattingEnabled = True
        Me.cmbtur.Location = New System.Drawing.Point(94, 18)
        Me.cmbtur.Name = "cmbtur"
        Me.cmbtur.Size = New System.Drawing.Size(147, 22)
        Me.cmbtur.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(7, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 17)
        Me.Label4.TabIndex = 155
        Me.Label4.Text = "İrsaliye Türü :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(880, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'cmkaismenu
        '
        Me.cmkaismenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_yeni, Me.cmmduzelt, Me.ToolStripMenuItem4, Me.cmmsill, Me.ToolStripMenuItem2, Me.cmm_kaydet, Me.cmm_vazgec})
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
        'cmmduzelt
        '
        Me.cmmduzelt.Name = "cmmduzelt"
        Me.cmmduzelt.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.cmmduzelt.Size = New System.Drawing.Size(129, 22)
        Me.cmmduzelt.Text = "Düzelt"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(126, 6)
        '
        'cmmsill
        '
        Me.cmmsill.Image = CType(resources.GetObject("cmmsill.Image"), System.Drawing.Image)
        Me.cmmsill.Name = "cmmsill"
        Me.cmmsill.Size = New System.Drawing.Size(152, 22)
        Me.cmmsill.Text = "Sil"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(126, 6)
        '
        'cmm_kaydet
        '
        Me.cmm_kaydet.Image = CType(resources.GetObject("cmm_kaydet.Image"), System.Drawing.Image)
        Me.cmm_kaydet.Name = "cmm_kaydet"
        Me.cmm_kaydet.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmm_kaydet.Size = New System.Drawing.Size(129, 22)
        Me.cmm_kaydet.Text = "Kaydet"
        '
        'cmm_vazgec
        '
        Me.cmm_vazgec.Image = CType(resources.GetObject("cmm_vazgec.Image"), System.Drawing.Image)
        Me.cmm_vazgec.Name = "cmm_vazgec"
        Me.cmm_vazgec.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.cmm_vazgec.Size = New System.Drawing.Size(129, 22)
        Me.cmm_vazgec.Text = "Vazgeç"
        '
        'GroupSet2
        '
        Me.GroupSet2.Controls.Add(Me.lblalttoplam)
        Me.GroupSet2.Controls.Add(Me.Label2)
        Me.GroupSet2.Controls.Add(Me.txtstokkod)
        Me.GroupSet2.Controls.Add(Me.txtkdvyuzde)
        Me.GroupSet2.Controls.Add(Me.cmbbirim)
        Me.GroupSet2.Controls.Add(Me.txtkesafet)
        Me.GroupSet2.Controls.Add(Me.txtmiktar)
        Me.GroupSet2.Controls.Add(Me.btnekle)
        Me.GroupSet2.Controls.Add(Me.lv1)
        Me.GroupSet2.Controls.Add(Me.txtbfiyat)
        Me.GroupSet2.Controls.Add(Me.cmbstok)
        Me.GroupSet2.Location = New System.Drawing.Point(7, 138)
        Me.GroupSet2.Name = "GroupSet2"
        Me.GroupSet2.Size = New System.Drawing.Size(864, 269)
        Me.GroupSet2.TabIndex = 200
        Me.GroupSet2.TabStop = False
        '
        'lblalttoplam
        '
        Me.lblalttoplam.BackColor = System.Drawing.Color.Transparent
        Me.lblalttoplam.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblalttoplam.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblalttoplam.ForeColor = System.Drawing.Color.Black
        Me.lblalttoplam.Location = New System.Drawing.Point(419, 243)
        Me.lblalttoplam.Name = "lblalttoplam"
        Me.lblalttoplam.Size = New System.Drawing.Size(82, 18)
        Me.lblalttoplam.TabIndex = 157
        Me.lblalttoplam.Text = "0,00"
        Me.lblalttoplam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(335, 244)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 17)
        Me.Label2.TabIndex = 156
        Me.Label2.Text = "Toplam :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtstokkod
        '
        Me.txtstokkod.Enabled = False
        Me.txtstokkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtstokkod.Location = New System.Drawing.Point(8, 12)
        Me.txtstokkod.MaxLength = 14
        Me.txtstokkod.Name = "txtstokkod"
        Me.txtstokkod.Size = New System.Drawing.Size(101, 22)
        Me.txtstokkod.TabIndex = 9
        Me.txtstokkod.Text = "0"
        '
        'txtkdvyuzde
        '
        Me.txtkdvyuzde.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkdvyuzde.Location = New System.Drawing.Point(731, 12)
        Me.txtkdvyuzde.MaxLength = 2
        Me.txtkdvyuzde.Name = "txtkdvyuzde"
        Me.txtkdvyuzde.Size = New System.Drawing.Size(51, 22)
        Me.txtkdvyuzde.TabIndex = 15
        Me.txtkdvyuzde.Text = "0"
        Me.txtkdvyuzde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbbirim
        '
        Me.cmbbirim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbbirim.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbbirim.FormattingEnabled = True
        Me.cmbbirim.Location = New System.Drawing.Point(497, 12)
        Me.cmbbirim.Name = "cmbbirim"
        Me.cmbbirim.Size = New System.Drawing.Size(71, 22)
        Me.cmbbirim.TabIndex = 12
        '
        'txtkesafet
        '
        Me.txtkesafet.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkesafet.Location = New System.Drawing.Point(569, 12)
        Me.txtkesafet.MaxLength = 20
        Me.txtkesafet.Name = "txtkesafet"
        Me.txtkesafet.Size = New System.Drawing.Size(72, 22)
        Me.txtkesafet.TabIndex = 13
        Me.txtkesafet.Text = "0"
        Me.txtkesafet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtmiktar
        '
        Me.txtmiktar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtmiktar.Location = New System.Drawing.Point(422, 12)
        Me.txtmiktar.MaxLength = 14
        Me.txtmiktar.Name = "txtmiktar"
        Me.txtmiktar.Size = New System.Drawing.Size(74, 22)
        Me.txtmiktar.TabIndex = 11
        Me.txtmiktar.Text = "0"
        Me.txtmiktar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnekle
        '
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.Location = New System.Drawing.Point(785, 11)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(72, 24)
        Me.btnekle.TabIndex = 16
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xstkkodx, Me.xstkadx, Me.xmiktarx, Me.xbirimx, Me.xjkesafet, Me.xbirimfiyatxx, Me.xkdvyzdex, Me.xmiktarltrex, Me.xguncelsatisx, Me.xasilfiyatx})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(8, 37)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(849, 202)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 22
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xstkkodx
        '
        Me.xstkkodx.Text = "Stok Kodu"
        Me.xstkkodx.Width = 100
        '
        'xstkadx
        '
        Me.xstkadx.Text = "Stok Adı"
        Me.xstkadx.Width = 310
        '
        'xmiktarx
        '
        Me.xmiktarx.Text = "Miktar"
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarx.Width = 75
        '
        'xbirimx
        '
        Me.xbirimx.Text = "Birim"
        Me.xbirimx.Width = 74
        '
        'xjkesafet
        '
        Me.xjkesafet.Text = "Kesafet"
        Me.xjkesafet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xjkesafet.Width = 72
        '
        'xbirimfiyatxx
        '
        Me.xbirimfiyatxx.Text = "B.Fiyat"
        Me.xbirimfiyatxx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbirimfiyatxx.Width = 90
        '
        'xkdvyzdex
        '
        Me.xkdvyzdex.Text = "Kdv%"
        Me.xkdvyzdex.Width = 52
        '
        'xmiktarltrex
        '
        Me.xmiktarltrex.Text = "Asıl Miktar"
        Me.xmiktarltrex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarltrex.Width = 0
        '
        'xguncelsatisx
        '
        Me.xguncelsatisx.Text = "Gncl.Satış"
        Me.xguncelsatisx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xguncelsatisx.Width = 0
        '
        'xasilfiyatx
        '
        Me.xasilfiyatx.Text = "Asıl Fiyat"
        Me.xasilfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xasilfiyatx.Width = 0
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "ui-toolbar.png")
        '
        'txtbfiyat
        '
        Me.txtbfiyat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtbfiyat.Location = New System.Drawing.Point(642, 12)
        Me.txtbfiyat.MaxLength = 14
        Me.txtbfiyat.Name = "txtbfiyat"
        Me.txtbfiyat.Size = New System.Drawing.Size(88, 22)
        Me.txtbfiyat.TabIndex = 14
        Me.txtbfiyat.Text = "0"
        Me.txtbfiyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbstok
        '
        Me.cmbstok.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbstok.FormattingEnabled = True
        Me.cmbstok.Location = New System.Drawing.Point(110, 12)
        Me.cmbstok.Name = "cmbstok"
        Me.cmbstok.Size = New System.Drawing.Size(311, 22)
        Me.cmbstok.TabIndex = 10
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(609, 413)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnyeni.Size = New System.Drawing.Size(83, 30)
        Me.btnyeni.TabIndex = 0
        Me.btnyeni.Text = "&Yeni"
        Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(696, 413)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(87, 30)
        Me.btnkaydet.TabIndex = 17
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(787, 413)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(10, 0, 8, 0)
        Me.btnkapat.Size = New System.Drawing.Size(85, 30)
        Me.btnkapat.TabIndex = 19
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(6, 413)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(74, 30)
        Me.btnvazgec.TabIndex = 18
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'lbldurum
        '
        Me.lbldurum.AutoSize = True
        Me.lbldurum.Location = New System.Drawing.Point(136, 424)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(10, 13)
        Me.lbldurum.TabIndex = 201
        Me.lbldurum.Text = "-"
        Me.lbldurum.Visible = False
        '
        'lblsttip
        '
        Me.lblsttip.AutoSize = True
        Me.lblsttip.Location = New System.Drawing.Point(163, 424)
        Me.lblsttip.Name = "lblsttip"
        Me.lblsttip.Size = New System.Drawing.Size(14, 13)
        Me.lblsttip.TabIndex = 202
        Me.lblsttip.Text = "A"
        Me.lblsttip.Visible = False
        '
        'lblstgrpint
        '
        Me.lblstgrpint.AutoSize = True
        Me.lblstgrpint.Location = New System.Drawing.Point(195, 424)
        Me.lblstgrpint.Name = "lblstgrpint"
        Me.lblstgrpint.Size = New System.Drawing.Size(13, 13)
        Me.lblstgrpint.TabIndex = 203
        Me.lblstgrpint.Text = "0"
        Me.lblstgrpint.Visible = False
        '
        'lblstguncelsat
        '
        Me.lblstguncelsat.AutoSize = True
        Me.lblstguncelsat.Location = New System.Drawing.Point(229, 424)
        Me.lblstguncelsat.Name = "lblstguncelsat"
        Me.lblstguncelsat.Size = New System.Drawing.Size(13, 13)
        Me.lblstguncelsat.TabIndex = 204
        Me.lblstguncelsat.Text = "0"
        Me.lblstguncelsat.Visible = False
        '
        'lblsatiraLFiyatLitre
        '
        Me.lblsatiraLFiyatLitre.AutoSize = True
        Me.lblsatiraLFiyatLitre.Location = New System.Drawing.Point(262, 424)
        Me.lblsatiraLFiyatLitre.Name = "lblsatiraLFiyatLitre"
        Me.lblsatiraLFiyatLitre.Size = New System.Drawing.Size(13, 13)
        Me.lblsatiraLFiyatLitre.TabIndex = 205
        Me.lblsatiraLFiyatLitre.Text = "0"
        Me.lblsatiraLFiyatLitre.Visible = False
        '
        'lblasillitre
        '
        Me.lblasillitre.AutoSize = True
        Me.lblasillitre.Location = New System.Drawing.Point(295, 424)
        Me.lblasillitre.Name = "lblasillitre"
        Me.lblasillitre.Size = New System.Drawing.Size(13, 13)
        Me.lblasillitre.TabIndex = 206
        Me.lblasillitre.Text = "0"
        Me.lblasillitre.Visible = False
        '
        'lblsoneklenen
        '
        Me.lblsoneklenen.AutoSize = True
        Me.lblsoneklenen.Location = New System.Drawing.Point(337, 427)
        Me.lblsoneklenen.Name = "lblsoneklenen"
        Me.lblsoneklenen.Size = New System.Drawing.Size(13, 13)
        Me.lblsoneklenen.TabIndex = 207
        Me.lblsoneklenen.Text = "0"
        Me.lblsoneklenen.Visible = False
        '
        'lblirsid
        '
        Me.lblirsid.AutoSize = True
        Me.lblirsid.Location = New System.Drawing.Point(372, 426)
        Me.lblirsid.Name = "lblirsid"
        Me.lblirsid.Size = New System.Drawing.Size(13, 13)
        Me.lblirsid.TabIndex = 208
        Me.lblirsid.Text = "0"
        Me.lblirsid.Visible = False
        '
        'lvilk
        '
        Me.lvilk.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader5})
        Me.lvilk.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvilk.FullRowSelect = True
        Me.lvilk.GridLines = True
        Me.lvilk.HideSelection = False
        Me.lvilk.Location = New System.Drawing.Point(895, 53)
        Me.lvilk.MultiSelect = False
        Me.lvilk.Name = "lvilk"
        Me.lvilk.Size = New System.Drawing.Size(166, 219)
        Me.lvilk.SmallImageList = Me.img24
        Me.lvilk.TabIndex = 226
        Me.lvilk.UseCompatibleStateImageBehavior = False
        Me.lvilk.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Stok Kodu"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Miktar"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 74
        '
        'lblilkchkod
        '
        Me.lblilkchkod.AutoSize = True
        Me.lblilkchkod.Location = New System.Drawing.Point(404, 426)
        Me.lblilkchkod.Name = "lblilkchkod"
        Me.lblilkchkod.Size = New System.Drawing.Size(13, 13)
        Me.lblilkchkod.TabIndex = 227
        Me.lblilkchkod.Text = "0"
        Me.lblilkchkod.Visible = False
        '
        'lblsahip
        '
        Me.lblsahip.AutoSize = True
        Me.lblsahip.Location = New System.Drawing.Point(438, 423)
        Me.lblsahip.Name = "lblsahip"
        Me.lblsahip.Size = New System.Drawing.Size(13, 13)
        Me.lblsahip.TabIndex = 228
        Me.lblsahip.Text = "0"
        Me.lblsahip.Visible = False
        '
        'frm_irsalyeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(880, 473)
        Me.Controls.Add(Me.lblsahip)
        Me.Controls.Add(Me.lblilkchkod)
        Me.Controls.Add(Me.lvilk)
        Me.Controls.Add(Me.lblirsid)
        Me.Controls.Add(Me.lblsoneklenen)
        Me.Controls.Add(Me.lblasillitre)
        Me.Controls.Add(Me.lblsatiraLFiyatLitre)
        Me.Controls.Add(Me.lblstguncelsat)
        Me.Controls.Add(Me.lblstgrpint)
        Me.Controls.Add(Me.lblsttip)
        Me.Controls.Add(Me.lbldurum)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupSet2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_irsalyeni"
        Me.Text = "Yeni İrsaliye (Alış)"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupSet2.ResumeLayout(False)
        Me.GroupSet2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtozelkod As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbdepo As System.Windows.Forms.ComboBox
    Friend WithEvents txtirsno As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtsaat As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents dttarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbch As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbtur As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cmkaismenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_yeni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmduzelt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmsill As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmm_kaydet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_vazgec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupSet2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtkdvyuzde As System.Windows.Forms.TextBox
    Friend WithEvents cmbbirim As System.Windows.Forms.ComboBox
    Friend WithEvents txtkesafet As System.Windows.Forms.TextBox
    Friend WithEvents txtmiktar As System.Windows.Forms.TextBox
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xstkkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbirimx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xjkesafet As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbirimfiyatxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkdvyzdex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarltrex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xguncelsatisx As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtbfiyat As System.Windows.Forms.TextBox
    Friend WithEvents cmbstok As System.Windows.Forms.ComboBox
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents txtstokkod As System.Windows.Forms.TextBox
    Friend WithEvents lblalttoplam As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblchkod As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents lbldurum As System.Windows.Forms.Label
    Friend WithEvents lblsttip As System.Windows.Forms.Label
    Friend WithEvents lblstgrpint As System.Windows.Forms.Label
    Friend WithEvents lblstguncelsat As System.Windows.Forms.Label
    Friend WithEvents lblsatiraLFiyatLitre As System.Windows.Forms.Label
    Friend WithEvents lblasillitre As System.Windows.Forms.Label
    Friend WithEvents lblsoneklenen As System.Windows.Forms.Label
    Friend WithEvents lblirsid As System.Windows.Forms.Label
    Friend WithEvents xasilfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvilk As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblilkchkod As System.Windows.Forms.Label
    Friend WithEvents lblsahip As System.Windows.Forms.Label
End Class
