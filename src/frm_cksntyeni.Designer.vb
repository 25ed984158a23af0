<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cksntyeni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cksntyeni))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.cmkaismenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_yeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_kaydet = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_duzelt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_sil = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_vazgec = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmuygula = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_p_tahsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_p_takas = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_p_ciro = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_p_karsiliksiz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_v_odeme = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_v_cekogeri = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmm_t_tahsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmm_t_portgeri = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.btnxc1 = New System.Windows.Forms.Button()
        Me.chk_kendi = New System.Windows.Forms.CheckBox()
        Me.chk_tahch = New System.Windows.Forms.CheckBox()
        Me.cmbaktar = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtrapkodu = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
        Me.dtsaat = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dtislemtarih = New System.Windows.Forms.DateTimePicker()
        Me.cmbch = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txttutar = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtvade = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtevraksahip = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtkesideyer = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtcekno = New System.Windows.Forms.TextBox()
        Me.cmbhesap = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbbanka = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbtur = New System.Windows.Forms.ComboBox()
        Me.cmbceksenet = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtsube = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblcirochkod = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lbltakashesapno = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblchbakiye = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblchkod = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.lbldurum = New System.Windows.Forms.Label()
        Me.lblchgrpint = New System.Windows.Forms.Label()
        Me.lblcsid = New System.Windows.Forms.Label()
        Me.lblilkchkod = New System.Windows.Forms.Label()
        Me.btnhardok = New System.Windows.Forms.Button()
        Me.GroupEvrak = New System.Windows.Forms.GroupBox()
        Me.btngerdon = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lvh = New System.Windows.Forms.ListView()
        Me.xislemidx = New System.Windows.Forms.ColumnHeader()
        Me.xtarihx = New System.Windows.Forms.ColumnHeader()
        Me.xislemx = New System.Windows.Forms.ColumnHeader()
        Me.xchkodx = New System.Windows.Forms.ColumnHeader()
        Me.xchadx = New System.Windows.Forms.ColumnHeader()
        Me.xaciklamax = New System.Windows.Forms.ColumnHeader()
        Me.xtksbank = New System.Windows.Forms.ColumnHeader()
        Me.xtkshesapx = New System.Windows.Forms.ColumnHeader()
        Me.xtksdurumx = New System.Windows.Forms.ColumnHeader()
        Me.xmasrafx = New System.Windows.Forms.ColumnHeader()
        Me.xmasrafkodx = New System.Windows.Forms.ColumnHeader()
        Me.xodemeyerx = New System.Windows.Forms.ColumnHeader()
        Me.xodemekodx = New System.Windows.Forms.ColumnHeader()
        Me.xtutar_artis = New System.Windows.Forms.ColumnHeader()
        Me.xtutar_eksix = New System.Windows.Forms.ColumnHeader()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.GroupSet1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupEvrak.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmkaismenu, Me.cmmuygula})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(920, 24)
        Me.MenuStrip1.TabIndex = 5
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
        'cmmuygula
        '
        Me.cmmuygula.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmm_p_tahsil, Me.cmm_p_takas, Me.cmm_p_ciro, Me.ToolStripMenuItem4, Me.cmm_p_karsiliksiz, Me.ToolStripMenuItem3, Me.cmm_v_odeme, Me.cmm_v_cekogeri, Me.cmm_t_tahsil, Me.ToolStripMenuItem5, Me.cmm_t_portgeri})
        Me.cmmuygula.Name = "cmmuygula"
        Me.cmmuygula.Size = New System.Drawing.Size(73, 20)
        Me.cmmuygula.Text = "Uygulama"
        '
        'cmm_p_tahsil
        '
        Me.cmm_p_tahsil.Name = "cmm_p_tahsil"
        Me.cmm_p_tahsil.Size = New System.Drawing.Size(192, 22)
        Me.cmm_p_tahsil.Text = "Çek/Senet Tahsilatı"
        '
        'cmm_p_takas
        '
        Me.cmm_p_takas.Name = "cmm_p_takas"
        Me.cmm_p_takas.Size = New System.Drawing.Size(192, 22)
        Me.cmm_p_takas.Text = "Takasa Ver"
        '
        'cmm_p_ciro
        '
        Me.cmm_p_ciro.Name = "cmm_p_ciro"
        Me.cmm_p_ciro.Size = New System.Drawing.Size(192, 22)
        Me.cmm_p_ciro.Text = "Ciro Et"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(189, 6)
        '
        'cmm_p_karsiliksiz
        '
        Me.cmm_p_karsiliksiz.Name = "cmm_p_karsiliksiz"
        Me.cmm_p_karsiliksiz.Size = New System.Drawing.Size(192, 22)
        Me.cmm_p_karsiliksiz.Text = "Karşılıksız İşareti"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(189, 6)
        '
        'cmm_v_odeme
        '
        Me.cmm_v_odeme.Name = "cmm_v_odeme"
        Me.cmm_v_odeme.Size = New System.Drawing.Size(192, 22)
        Me.cmm_v_odeme.Text = "Verilen Çek Ödeme"
        '
        'cmm_v_cekogeri
        '
        Me.cmm_v_cekogeri.Name = "cmm_v_cekogeri"
        Me.cmm_v_cekogeri.Size = New System.Drawing.Size(192, 22)
        Me.cmm_v_cekogeri.Text = "Çek Ödemesini Geri Al"
        '
        'cmm_t_tahsil
        '
        Me.cmm_t_tahsil.Name = "cmm_t_tahsil"
        Me.cmm_t_tahsil.Size = New System.Drawing.Size(192, 22)
        Me.cmm_t_tahsil.Text = "Takastan Tahsil Et"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(189, 6)
        '
        'cmm_t_portgeri
        '
        Me.cmm_t_portgeri.Name = "cmm_t_portgeri"
        Me.cmm_t_portgeri.Size = New System.Drawing.Size(192, 22)
        Me.cmm_t_portgeri.Text = "Portföye Geri Al "
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.btnxc1)
        Me.GroupSet1.Controls.Add(Me.chk_kendi)
        Me.GroupSet1.Controls.Add(Me.chk_tahch)
        Me.GroupSet1.Controls.Add(Me.cmbaktar)
        Me.GroupSet1.Controls.Add(Me.Label14)
        Me.GroupSet1.Controls.Add(Me.Label13)
        Me.GroupSet1.Controls.Add(Me.txtrapkodu)
        Me.GroupSet1.Controls.Add(Me.Label12)
        Me.GroupSet1.Controls.Add(Me.txtaciklama)
        Me.GroupSet1.Controls.Add(Me.dtsaat)
        Me.GroupSet1.Controls.Add(Me.Label11)
        Me.GroupSet1.Controls.Add(Me.dtislemtarih)
        Me.GroupSet1.Controls.Add(Me.cmbch)
        Me.GroupSet1.Controls.Add(Me.Label10)
        Me.GroupSet1.Controls.Add(Me.Label9)
        Me.GroupSet1.Controls.Add(Me.txttutar)
        Me.GroupSet1.Controls.Add(Me.Label8)
        Me.GroupSet1.Controls.Add(Me.dtvade)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.txtevraksahip)
        Me.GroupSet1.Controls.Add(Me.Label7)
        Me.GroupSet1.Controls.Add(Me.txtkesideyer)
        Me.GroupSet1.Controls.Add(Me.Label6)
        Me.GroupSet1.Controls.Add(Me.txtcekno)
        Me.GroupSet1.Controls.Add(Me.cmbhesap)
        Me.GroupSet1.Controls.Add(Me.Label5)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.cmbbanka)
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.cmbtur)
        Me.GroupSet1.Controls.Add(Me.cmbceksenet)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Controls.Add(Me.txtsube)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 24)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(907, 211)
        Me.GroupSet1.TabIndex = 6
        Me.GroupSet1.TabStop = False
        Me.GroupSet1.UseCompatibleTextRendering = True
        '
        'btnxc1
        '
        Me.btnxc1.Image = CType(resources.GetObject("btnxc1.Image"), System.Drawing.Image)
        Me.btnxc1.Location = New System.Drawing.Point(878, 48)
        Me.btnxc1.Name = "btnxc1"
        Me.btnxc1.Size = New System.Drawing.Size(23, 24)
        Me.btnxc1.TabIndex = 200
        Me.btnxc1.UseVisualStyleBackColor = True
        '
        'chk_kendi
        '
        Me.chk_kendi.AutoSize = True
        Me.chk_kendi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chk_kendi.Location = New System.Drawing.Point(707, 177)
        Me.chk_kendi.Name = "chk_kendi"
        Me.chk_kendi.Size = New System.Drawing.Size(82, 18)
        Me.chk_kendi.TabIndex = 18
        Me.chk_kendi.Text = "Kendi Çeki"
        Me.chk_kendi.UseVisualStyleBackColor = True
        '
        'chk_tahch
        '
        Me.chk_tahch.AutoSize = True
        Me.chk_tahch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chk_tahch.Location = New System.Drawing.Point(566, 177)
        Me.chk_tahch.Name = "chk_tahch"
        Me.chk_tahch.Size = New System.Drawing.Size(137, 18)
        Me.chk_tahch.TabIndex = 17
        Me.chk_tahch.Text = "C/H Kaydı Yapılmasın"
        Me.chk_tahch.UseVisualStyleBackColor = True
        '
        'cmbaktar
        '
        Me.cmbaktar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbaktar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbaktar.FormattingEnabled = True
        Me.cmbaktar.Location = New System.Drawing.Point(791, 142)
        Me.cmbaktar.Name = "cmbaktar"
        Me.cmbaktar.Size = New System.Drawing.Size(108, 22)
        Me.cmbaktar.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(699, 144)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 17)
        Me.Label14.TabIndex = 199
        Me.Label14.Text = "C/H Aktarım :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(479, 144)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 17)
        Me.Label13.TabIndex = 182
        Me.Label13.Text = "Rapor Kodu :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtrapkodu
        '
        Me.txtrapkodu.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtrapkodu.ForeColor = System.Drawing.Color.Black
        Me.txtrapkodu.Location = New System.Drawing.Point(566, 142)
        Me.txtrapkodu.MaxLength = 40
        Me.txtrapkodu.Name = "txtrapkodu"
        Me.txtrapkodu.Size = New System.Drawing.Size(116, 22)
        Me.txtrapkodu.TabIndex = 15
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(479, 113)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 17)
        Me.Label12.TabIndex = 180
        Me.Label12.Text = "Açıklama :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtaciklama
        '
        Me.txtaciklama.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtaciklama.ForeColor = System.Drawing.Color.Black
        Me.txtaciklama.Location = New System.Drawing.Point(566, 111)
        Me.txtaciklama.MaxLength = 100
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(333, 22)
        Me.txtaciklama.TabIndex = 14
        '
        'dtsaat
        '
        Me.dtsaat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtsaat.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtsaat.Location = New System.Drawing.Point(673, 80)
        Me.dtsaat.Name = "dtsaat"
        Me.dtsaat.Size = New System.Drawing.Size(72, 23)
        Me.dtsaat.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(479, 82)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 17)
        Me.Label11.TabIndex = 177
        Me.Label11.Text = "İşlem Tarihi :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtislemtarih
        '
        Me.dtislemtarih.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtislemtarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtislemtarih.Location = New System.Drawing.Point(566, 80)
        Me.dtislemtarih.Name = "dtislemtarih"
        Me.dtislemtarih.Size = New System.Drawing.Size(101, 23)
        Me.dtislemtarih.TabIndex = 12
        '
        'cmbch
        '
        Me.cmbch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbch.FormattingEnabled = True
        Me.cmbch.Location = New System.Drawing.Point(566, 49)
        Me.cmbch.MaxLength = 150
        Me.cmbch.Name = "cmbch"
        Me.cmbch.Size = New System.Drawing.Size(312, 22)
        Me.cmbch.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(479, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 17)
        Me.Label10.TabIndex = 174
        Me.Label10.Text = "C/H Ünvan :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(696, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 17)
        Me.Label9.TabIndex = 173
        Me.Label9.Text = "Tutar :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txttutar
        '
        Me.txttutar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txttutar.ForeColor = System.Drawing.Color.Maroon
        Me.txttutar.Location = New System.Drawing.Point(783, 18)
        Me.txttutar.MaxLength = 15
        Me.txttutar.Name = "txttutar"
        Me.txttutar.Size = New System.Drawing.Size(117, 22)
        Me.txttutar.TabIndex = 10
        Me.txttutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(479, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 17)
        Me.Label8.TabIndex = 171
        Me.Label8.Text = "Vade :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtvade
        '
        Me.dtvade.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dtvade.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtvade.Location = New System.Drawing.Point(566, 18)
        Me.dtvade.Name = "dtvade"
        Me.dtvade.Size = New System.Drawing.Size(101, 23)
        Me.dtvade.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(8, 175)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 17)
        Me.Label2.TabIndex = 169
        Me.Label2.Text = "Evrak Sahibi :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtevraksahip
        '
        Me.txtevraksahip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtevraksahip.ForeColor = System.Drawing.Color.Black
        Me.txtevraksahip.Location = New System.Drawing.Point(95, 173)
        Me.txtevraksahip.MaxLength = 100
        Me.txtevraksahip.Name = "txtevraksahip"
        Me.txtevraksahip.Size = New System.Drawing.Size(337, 22)
        Me.txtevraksahip.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(221, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 17)
        Me.Label7.TabIndex = 167
        Me.Label7.Text = "Keşide Yeri :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtkesideyer
        '
        Me.txtkesideyer.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkesideyer.ForeColor = System.Drawing.Color.Black
        Me.txtkesideyer.Location = New System.Drawing.Point(308, 142)
        Me.txtkesideyer.MaxLength = 30
        Me.txtkesideyer.Name = "txtkesideyer"
        Me.txtkesideyer.Size = New System.Drawing.Size(124, 22)
        Me.txtkesideyer.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(8, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 17)
        Me.Label6.TabIndex = 165
        Me.Label6.Text = "Evrak No :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtcekno
        '
        Me.txtcekno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtcekno.ForeColor = System.Drawing.Color.Black
        Me.txtcekno.Location = New System.Drawing.Point(95, 142)
        Me.txtcekno.MaxLength = 12
        Me.txtcekno.Name = "txtcekno"
        Me.txtcekno.Size = New System.Drawing.Size(116, 22)
        Me.txtcekno.TabIndex = 6
        '
        'cmbhesap
        '
        Me.cmbhesap.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbhesap.FormattingEnabled = True
        Me.cmbhesap.Location = New System.Drawing.Point(95, 111)
        Me.cmbhesap.MaxLength = 40
        Me.cmbhesap.Name = "cmbhesap"
        Me.cmbhesap.Size = New System.Drawing.Size(337, 22)
        Me.cmbhesap.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(8, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 17)
        Me.Label5.TabIndex = 162
        Me.Label5.Text = "Hesap Kodu :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(8, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 17)
        Me.Label3.TabIndex = 161
        Me.Label3.Text = "Şube :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbbanka
        '
        Me.cmbbanka.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbbanka.FormattingEnabled = True
        Me.cmbbanka.Location = New System.Drawing.Point(95, 49)
        Me.cmbbanka.MaxLength = 40
        Me.cmbbanka.Name = "cmbbanka"
        Me.cmbbanka.Size = New System.Drawing.Size(337, 22)
        Me.cmbbanka.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(8, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 17)
        Me.Label1.TabIndex = 159
        Me.Label1.Text = "Banka :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbtur
        '
        Me.cmbtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtur.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbtur.FormattingEnabled = True
        Me.cmbtur.Location = New System.Drawing.Point(217, 18)
        Me.cmbtur.Name = "cmbtur"
        Me.cmbtur.Size = New System.Drawing.Size(215, 22)
        Me.cmbtur.TabIndex = 2
        '
        'cmbceksenet
        '
        Me.cmbceksenet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbceksenet.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbceksenet.FormattingEnabled = True
        Me.cmbceksenet.Location = New System.Drawing.Point(95, 18)
        Me.cmbceksenet.Name = "cmbceksenet"
        Me.cmbceksenet.Size = New System.Drawing.Size(116, 22)
        Me.cmbceksenet.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(8, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 17)
        Me.Label4.TabIndex = 157
        Me.Label4.Text = "Ç-S / Tür :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtsube
        '
        Me.txtsube.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsube.ForeColor = System.Drawing.Color.Black
        Me.txtsube.Location = New System.Drawing.Point(95, 80)
        Me.txtsube.MaxLength = 40
        Me.txtsube.Name = "txtsube"
        Me.txtsube.Size = New System.Drawing.Size(337, 22)
        Me.txtsube.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblcirochkod)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.lbltakashesapno)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.lblchbakiye)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.lblchkod)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 240)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(907, 47)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        '
        'lblcirochkod
        '
        Me.lblcirochkod.BackColor = System.Drawing.Color.White
        Me.lblcirochkod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblcirochkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblcirochkod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblcirochkod.Location = New System.Drawing.Point(791, 16)
        Me.lblcirochkod.Name = "lblcirochkod"
        Me.lblcirochkod.Size = New System.Drawing.Size(108, 20)
        Me.lblcirochkod.TabIndex = 177
        Me.lblcirochkod.Text = "0000"
        Me.lblcirochkod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(694, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(94, 17)
        Me.Label22.TabIndex = 176
        Me.Label22.Text = "Ciro C/H :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltakashesapno
        '
        Me.lbltakashesapno.BackColor = System.Drawing.Color.White
        Me.lbltakashesapno.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbltakashesapno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbltakashesapno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbltakashesapno.Location = New System.Drawing.Point(566, 16)
        Me.lbltakashesapno.Name = "lbltakashesapno"
        Me.lbltakashesapno.Size = New System.Drawing.Size(116, 20)
        Me.lbltakashesapno.TabIndex = 175
        Me.lbltakashesapno.Text = "0000"
        Me.lbltakashesapno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(469, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(94, 17)
        Me.Label20.TabIndex = 174
        Me.Label20.Text = "Takas Hsp.No :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblchbakiye
        '
        Me.lblchbakiye.BackColor = System.Drawing.Color.White
        Me.lblchbakiye.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblchbakiye.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblchbakiye.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblchbakiye.Location = New System.Drawing.Point(312, 16)
        Me.lblchbakiye.Name = "lblchbakiye"
        Me.lblchbakiye.Size = New System.Drawing.Size(116, 20)
        Me.lblchbakiye.TabIndex = 173
        Me.lblchbakiye.Text = "0000"
        Me.lblchbakiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(225, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(84, 17)
        Me.Label18.TabIndex = 172
        Me.Label18.Text = "C/H Bakiye :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblchkod
        '
        Me.lblchkod.BackColor = System.Drawing.Color.White
        Me.lblchkod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblchkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblchkod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblchkod.Location = New System.Drawing.Point(92, 16)
        Me.lblchkod.Name = "lblchkod"
        Me.lblchkod.Size = New System.Drawing.Size(119, 20)
        Me.lblchkod.TabIndex = 171
        Me.lblchkod.Text = "0000"
        Me.lblchkod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(8, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 17)
        Me.Label15.TabIndex = 170
        Me.Label15.Text = "C/H Kod :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 327)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(920, 22)
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(102, 17)
        Me.tl_mesaj.Text = "İşlem Bekleniyor.."
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(674, 293)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnyeni.Size = New System.Drawing.Size(72, 30)
        Me.btnyeni.TabIndex = 0
        Me.btnyeni.Text = "&Yeni"
        Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(752, 293)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(82, 30)
        Me.btnkaydet.TabIndex = 19
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(840, 293)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(75, 30)
        Me.btnkapat.TabIndex = 21
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(6, 293)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(74, 30)
        Me.btnvazgec.TabIndex = 20
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'lbldurum
        '
        Me.lbldurum.AutoSize = True
        Me.lbldurum.Location = New System.Drawing.Point(356, 302)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(10, 13)
        Me.lbldurum.TabIndex = 22
        Me.lbldurum.Text = "-"
        Me.lbldurum.Visible = False
        '
        'lblchgrpint
        '
        Me.lblchgrpint.AutoSize = True
        Me.lblchgrpint.Location = New System.Drawing.Point(412, 301)
        Me.lblchgrpint.Name = "lblchgrpint"
        Me.lblchgrpint.Size = New System.Drawing.Size(13, 13)
        Me.lblchgrpint.TabIndex = 23
        Me.lblchgrpint.Text = "0"
        Me.lblchgrpint.Visible = False
        '
        'lblcsid
        '
        Me.lblcsid.AutoSize = True
        Me.lblcsid.Location = New System.Drawing.Point(454, 302)
        Me.lblcsid.Name = "lblcsid"
        Me.lblcsid.Size = New System.Drawing.Size(13, 13)
        Me.lblcsid.TabIndex = 24
        Me.lblcsid.Text = "0"
        Me.lblcsid.Visible = False
        '
        'lblilkchkod
        '
        Me.lblilkchkod.AutoSize = True
        Me.lblilkchkod.Location = New System.Drawing.Point(486, 303)
        Me.lblilkchkod.Name = "lblilkchkod"
        Me.lblilkchkod.Size = New System.Drawing.Size(13, 13)
        Me.lblilkchkod.TabIndex = 25
        Me.lblilkchkod.Text = "0"
        Me.lblilkchkod.Visible = False
        '
        'btnhardok
        '
        Me.btnhardok.Image = CType(resources.GetObject("btnhardok.Image"), System.Drawing.Image)
        Me.btnhardok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnhardok.Location = New System.Drawing.Point(86, 293)
        Me.btnhardok.Name = "btnhardok"
        Me.btnhardok.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnhardok.Size = New System.Drawing.Size(118, 30)
        Me.btnhardok.TabIndex = 26
        Me.btnhardok.Text = "Harket Dökümü"
        Me.btnhardok.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnhardok.UseVisualStyleBackColor = True
        '
        'GroupEvrak
        '
        Me.GroupEvrak.Controls.Add(Me.btngerdon)
        Me.GroupEvrak.Controls.Add(Me.Label16)
        Me.GroupEvrak.Controls.Add(Me.lvh)
        Me.GroupEvrak.Location = New System.Drawing.Point(935, 27)
        Me.GroupEvrak.Name = "GroupEvrak"
        Me.GroupEvrak.Size = New System.Drawing.Size(521, 208)
        Me.GroupEvrak.TabIndex = 27
        Me.GroupEvrak.TabStop = False
        '
        'btngerdon
        '
        Me.btngerdon.Image = CType(resources.GetObject("btngerdon.Image"), System.Drawing.Image)
        Me.btngerdon.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btngerdon.Location = New System.Drawing.Point(8, 174)
        Me.btngerdon.Name = "btngerdon"
        Me.btngerdon.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btngerdon.Size = New System.Drawing.Size(39, 30)
        Me.btngerdon.TabIndex = 27
        Me.btngerdon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btngerdon.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(137, 18)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Evrak Hareketleri"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvh
        '
        Me.lvh.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xislemidx, Me.xtarihx, Me.xislemx, Me.xchkodx, Me.xchadx, Me.xaciklamax, Me.xtksbank, Me.xtkshesapx, Me.xtksdurumx, Me.xmasrafx, Me.xmasrafkodx, Me.xodemeyerx, Me.xodemekodx, Me.xtutar_artis, Me.xtutar_eksix})
        Me.lvh.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvh.FullRowSelect = True
        Me.lvh.GridLines = True
        Me.lvh.HideSelection = False
        Me.lvh.Location = New System.Drawing.Point(8, 28)
        Me.lvh.MultiSelect = False
        Me.lvh.Name = "lvh"
        Me.lvh.Size = New System.Drawing.Size(886, 176)
        Me.lvh.SmallImageList = Me.img24
        Me.lvh.TabIndex = 18
        Me.lvh.UseCompatibleStateImageBehavior = False
        Me.lvh.View = System.Windows.Forms.View.Details
        '
        'xislemidx
        '
        Me.xislemidx.Text = "..."
        Me.xislemidx.Width = 32
        '
        'xtarihx
        '
        Me.xtarihx.Text = "Tarih"
        Me.xtarihx.Width = 110
        '
        'xislemx
        '
        Me.xislemx.Text = "İşlem"
        Me.xislemx.Width = 90
        '
        'xchkodx
        '
        Me.xchkodx.Text = "C/H Kod"
        Me.xchkodx.Width = 0
        '
        'xchadx
        '
        Me.xchadx.Text = "C/H Ad-Ünvan"
        Me.xchadx.Width = 0
        '
        'xaciklamax
        '
        Me.xaciklamax.Text = "Açıklama"
        Me.xaciklamax.Width = 200
        '
        'xtksbank
        '
        Me.xtksbank.Text = "TKS Banka"
        Me.xtksbank.Width = 0
        '
        'xtkshesapx
        '
        Me.xtkshesapx.Text = "TKS Hesap"
        Me.xtkshesapx.Width = 110
        '
        'xtksdurumx
        '
        Me.xtksdurumx.Text = "TKS Durum"
        '
        'xmasrafx
        '
        Me.xmasrafx.Text = "Masraf"
        Me.xmasrafx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmasrafx.Width = 80
        '
        'xmasrafkodx
        '
        Me.xmasrafkodx.Text = "Masraf Kodu"
        Me.xmasrafkodx.Width = 70
        '
        'xodemeyerx
        '
        Me.xodemeyerx.Text = "Ödeme Yeri"
        Me.xodemeyerx.Width = 80
        '
        'xodemekodx
        '
        Me.xodemekodx.Text = "Ödeme Kod"
        Me.xodemekodx.Width = 70
        '
        'xtutar_artis
        '
        Me.xtutar_artis.Text = "Tutar (+)"
        Me.xtutar_artis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutar_artis.Width = 70
        '
        'xtutar_eksix
        '
        Me.xtutar_eksix.Text = "Tutar (-)"
        Me.xtutar_eksix.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutar_eksix.Width = 70
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        Me.img24.Images.SetKeyName(1, "ui-toolbar.png")
        '
        'frm_cksntyeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 349)
        Me.Controls.Add(Me.GroupEvrak)
        Me.Controls.Add(Me.btnhardok)
        Me.Controls.Add(Me.lblilkchkod)
        Me.Controls.Add(Me.lblcsid)
        Me.Controls.Add(Me.lblchgrpint)
        Me.Controls.Add(Me.lbldurum)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_cksntyeni"
        Me.Text = "Çek-Senet Yeni"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupEvrak.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cmkaismenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_yeni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_kaydet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_duzelt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmm_sil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmm_vazgec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmuygula As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_p_tahsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_p_takas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_p_ciro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_p_karsiliksiz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmm_v_odeme As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmm_t_tahsil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmm_t_portgeri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbceksenet As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtsube As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtevraksahip As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtkesideyer As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtcekno As System.Windows.Forms.TextBox
    Friend WithEvents cmbhesap As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbbanka As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbtur As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtislemtarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbch As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txttutar As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtvade As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtrapkodu As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
    Friend WithEvents dtsaat As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk_kendi As System.Windows.Forms.CheckBox
    Friend WithEvents chk_tahch As System.Windows.Forms.CheckBox
    Friend WithEvents cmbaktar As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblcirochkod As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lbltakashesapno As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblchbakiye As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblchkod As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents lbldurum As System.Windows.Forms.Label
    Friend WithEvents lblchgrpint As System.Windows.Forms.Label
    Friend WithEvents lblcsid As System.Windows.Forms.Label
    Friend WithEvents lblilkchkod As System.Windows.Forms.Label
    Friend WithEvents btnhardok As System.Windows.Forms.Button
    Friend WithEvents GroupEvrak As System.Windows.Forms.GroupBox
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lvh As System.Windows.Forms.ListView
    Friend WithEvents xislemidx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtarihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xislemx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaciklamax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtksbank As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtkshesapx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtksdurumx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmasrafx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmasrafkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xodemeyerx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xodemekodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutar_artis As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutar_eksix As System.Windows.Forms.ColumnHeader
    Friend WithEvents btngerdon As System.Windows.Forms.Button
    Friend WithEvents cmm_v_cekogeri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnxc1 As System.Windows.Forms.Button
End Class
