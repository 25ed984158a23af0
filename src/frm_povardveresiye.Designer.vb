<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_povardveresiye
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
        Me.GroupIS = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbpers = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbtur = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbch = New System.Windows.Forms.ComboBox()
        Me.btnxc1 = New System.Windows.Forms.Button()
        Me.lblchkod = New System.Windows.Forms.Label()
        Me.lblchbakiye = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbplaka = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtbelgeno = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtvade = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbstok = New System.Windows.Forms.ComboBox()
        Me.btnxc2 = New System.Windows.Forms.Button()
        Me.lblstkkod = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtmiktar = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtbfiyat = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtiskonto = New System.Windows.Forms.TextBox()
        Me.lbltutar = New System.Windows.Forms.Label()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.btnvoshavuz = New System.Windows.Forms.Button()
        Me.lblstktur = New System.Windows.Forms.Label()
        Me.lblguncelal = New System.Windows.Forms.Label()
        Me.lblguncelsat = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xprskodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xprsadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xplakax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaciklamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbelgenox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfistarihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvadex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xiskontox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfisidx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstmikx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstbrfx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbltoplamch = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbltoplamprs = New System.Windows.Forms.Label()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.tl_mesaj = New System.Windows.Forms.Label()
        Me.lblvrdid = New System.Windows.Forms.Label()
        Me.lblada = New System.Windows.Forms.Label()
        Me.lblvrddurum = New System.Windows.Forms.Label()
        Me.lblvrdtarih = New System.Windows.Forms.Label()
        Me.lblprskod = New System.Windows.Forms.Label()
        Me.GroupIS.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupIS
        '
        Me.GroupIS.Controls.Add(Me.Label1)
        Me.GroupIS.Controls.Add(Me.cmbpers)
        Me.GroupIS.Controls.Add(Me.Label2)
        Me.GroupIS.Controls.Add(Me.cmbtur)
        Me.GroupIS.Controls.Add(Me.Label3)
        Me.GroupIS.Controls.Add(Me.cmbch)
        Me.GroupIS.Controls.Add(Me.btnxc1)
        Me.GroupIS.Controls.Add(Me.lblchkod)
        Me.GroupIS.Controls.Add(Me.lblchbakiye)
        Me.GroupIS.Controls.Add(Me.Label4)
        Me.GroupIS.Controls.Add(Me.cmbplaka)
        Me.GroupIS.Controls.Add(Me.Label5)
        Me.GroupIS.Controls.Add(Me.txtbelgeno)
        Me.GroupIS.Controls.Add(Me.Label6)
        Me.GroupIS.Controls.Add(Me.txtaciklama)
        Me.GroupIS.Controls.Add(Me.Label7)
        Me.GroupIS.Controls.Add(Me.dtvade)
        Me.GroupIS.Controls.Add(Me.Label8)
        Me.GroupIS.Controls.Add(Me.cmbstok)
        Me.GroupIS.Controls.Add(Me.btnxc2)
        Me.GroupIS.Controls.Add(Me.lblstkkod)
        Me.GroupIS.Controls.Add(Me.Label9)
        Me.GroupIS.Controls.Add(Me.txtmiktar)
        Me.GroupIS.Controls.Add(Me.Label10)
        Me.GroupIS.Controls.Add(Me.txtbfiyat)
        Me.GroupIS.Controls.Add(Me.Label11)
        Me.GroupIS.Controls.Add(Me.txtiskonto)
        Me.GroupIS.Controls.Add(Me.lbltutar)
        Me.GroupIS.Controls.Add(Me.btnekle)
        Me.GroupIS.Controls.Add(Me.btnvoshavuz)
        Me.GroupIS.Controls.Add(Me.lblstktur)
        Me.GroupIS.Controls.Add(Me.lblguncelal)
        Me.GroupIS.Controls.Add(Me.lblguncelsat)
        Me.GroupIS.Location = New System.Drawing.Point(8, 8)
        Me.GroupIS.Name = "GroupIS"
        Me.GroupIS.Size = New System.Drawing.Size(1040, 140)
        Me.GroupIS.Text = "Veresiye Fişi"
        Me.GroupIS.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.Text = "Personel :"
        Me.Label1.TabIndex = 1
        '
        'cmbpers
        '
        Me.cmbpers.Location = New System.Drawing.Point(95, 19)
        Me.cmbpers.Name = "cmbpers"
        Me.cmbpers.Size = New System.Drawing.Size(180, 21)
        Me.cmbpers.TabIndex = 2
        Me.cmbpers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(285, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 20)
        Me.Label2.Text = "Tür :"
        Me.Label2.TabIndex = 3
        '
        'cmbtur
        '
        Me.cmbtur.Location = New System.Drawing.Point(340, 19)
        Me.cmbtur.Name = "cmbtur"
        Me.cmbtur.Size = New System.Drawing.Size(70, 21)
        Me.cmbtur.TabIndex = 4
        Me.cmbtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(420, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 20)
        Me.Label3.Text = "C/H :"
        Me.Label3.TabIndex = 5
        '
        'cmbch
        '
        Me.cmbch.Location = New System.Drawing.Point(495, 19)
        Me.cmbch.Name = "cmbch"
        Me.cmbch.Size = New System.Drawing.Size(260, 21)
        Me.cmbch.TabIndex = 6
        Me.cmbch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        '
        'btnxc1
        '
        Me.btnxc1.Location = New System.Drawing.Point(760, 18)
        Me.btnxc1.Name = "btnxc1"
        Me.btnxc1.Size = New System.Drawing.Size(30, 23)
        Me.btnxc1.Text = "..."
        Me.btnxc1.TabIndex = 7
        '
        'lblchkod
        '
        Me.lblchkod.Location = New System.Drawing.Point(800, 22)
        Me.lblchkod.Name = "lblchkod"
        Me.lblchkod.Size = New System.Drawing.Size(100, 20)
        Me.lblchkod.Text = ""
        Me.lblchkod.TabIndex = 8
        '
        'lblchbakiye
        '
        Me.lblchbakiye.Location = New System.Drawing.Point(905, 22)
        Me.lblchbakiye.Name = "lblchbakiye"
        Me.lblchbakiye.Size = New System.Drawing.Size(125, 20)
        Me.lblchbakiye.Text = ""
        Me.lblchbakiye.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 20)
        Me.Label4.Text = "Plaka :"
        Me.Label4.TabIndex = 10
        '
        'cmbplaka
        '
        Me.cmbplaka.Location = New System.Drawing.Point(95, 49)
        Me.cmbplaka.Name = "cmbplaka"
        Me.cmbplaka.Size = New System.Drawing.Size(180, 21)
        Me.cmbplaka.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(285, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 20)
        Me.Label5.Text = "Belge No :"
        Me.Label5.TabIndex = 12
        '
        'txtbelgeno
        '
        Me.txtbelgeno.Location = New System.Drawing.Point(340, 49)
        Me.txtbelgeno.Name = "txtbelgeno"
        Me.txtbelgeno.Size = New System.Drawing.Size(70, 20)
        Me.txtbelgeno.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(420, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 20)
        Me.Label6.Text = "Açıklama :"
        Me.Label6.TabIndex = 14
        '
        'txtaciklama
        '
        Me.txtaciklama.Location = New System.Drawing.Point(495, 49)
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(260, 20)
        Me.txtaciklama.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(800, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 20)
        Me.Label7.Text = "Vade :"
        Me.Label7.TabIndex = 16
        '
        'dtvade
        '
        Me.dtvade.Location = New System.Drawing.Point(855, 49)
        Me.dtvade.Name = "dtvade"
        Me.dtvade.Size = New System.Drawing.Size(110, 20)
        Me.dtvade.TabIndex = 17
        Me.dtvade.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 20)
        Me.Label8.Text = "Stok :"
        Me.Label8.TabIndex = 18
        '
        'cmbstok
        '
        Me.cmbstok.Location = New System.Drawing.Point(95, 79)
        Me.cmbstok.Name = "cmbstok"
        Me.cmbstok.Size = New System.Drawing.Size(280, 21)
        Me.cmbstok.TabIndex = 19
        Me.cmbstok.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbstok.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        '
        'btnxc2
        '
        Me.btnxc2.Location = New System.Drawing.Point(380, 78)
        Me.btnxc2.Name = "btnxc2"
        Me.btnxc2.Size = New System.Drawing.Size(30, 23)
        Me.btnxc2.Text = "..."
        Me.btnxc2.TabIndex = 20
        '
        'lblstkkod
        '
        Me.lblstkkod.Location = New System.Drawing.Point(95, 104)
        Me.lblstkkod.Name = "lblstkkod"
        Me.lblstkkod.Size = New System.Drawing.Size(120, 20)
        Me.lblstkkod.Text = ""
        Me.lblstkkod.TabIndex = 21
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(420, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 20)
        Me.Label9.Text = "Miktar :"
        Me.Label9.TabIndex = 22
        '
        'txtmiktar
        '
        Me.txtmiktar.Location = New System.Drawing.Point(495, 79)
        Me.txtmiktar.Name = "txtmiktar"
        Me.txtmiktar.Size = New System.Drawing.Size(80, 20)
        Me.txtmiktar.TabIndex = 23
        Me.txtmiktar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(585, 82)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 20)
        Me.Label10.Text = "B.Fiyat :"
        Me.Label10.TabIndex = 24
        '
        'txtbfiyat
        '
        Me.txtbfiyat.Location = New System.Drawing.Point(650, 79)
        Me.txtbfiyat.Name = "txtbfiyat"
        Me.txtbfiyat.Size = New System.Drawing.Size(80, 20)
        Me.txtbfiyat.TabIndex = 25
        Me.txtbfiyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(740, 82)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 20)
        Me.Label11.Text = "İskonto :"
        Me.Label11.TabIndex = 26
        '
        'txtiskonto
        '
        Me.txtiskonto.Location = New System.Drawing.Point(800, 79)
        Me.txtiskonto.Name = "txtiskonto"
        Me.txtiskonto.Size = New System.Drawing.Size(70, 20)
        Me.txtiskonto.TabIndex = 27
        Me.txtiskonto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbltutar
        '
        Me.lbltutar.Location = New System.Drawing.Point(495, 104)
        Me.lbltutar.Name = "lbltutar"
        Me.lbltutar.Size = New System.Drawing.Size(235, 20)
        Me.lbltutar.Text = "0,00"
        Me.lbltutar.TabIndex = 28
        '
        'btnekle
        '
        Me.btnekle.Location = New System.Drawing.Point(905, 100)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(125, 30)
        Me.btnekle.Text = "Fiş Ekle"
        Me.btnekle.TabIndex = 29
        '
        'btnvoshavuz
        '
        Me.btnvoshavuz.Location = New System.Drawing.Point(765, 100)
        Me.btnvoshavuz.Name = "btnvoshavuz"
        Me.btnvoshavuz.Size = New System.Drawing.Size(130, 30)
        Me.btnvoshavuz.Text = "VOS Havuzu"
        Me.btnvoshavuz.TabIndex = 62
        '
        'lblstktur
        '
        Me.lblstktur.Location = New System.Drawing.Point(0, 0)
        Me.lblstktur.Name = "lblstktur"
        Me.lblstktur.Size = New System.Drawing.Size(10, 20)
        Me.lblstktur.Text = "A"
        Me.lblstktur.TabIndex = 30
        Me.lblstktur.Visible = False
        '
        'lblguncelal
        '
        Me.lblguncelal.Location = New System.Drawing.Point(0, 0)
        Me.lblguncelal.Name = "lblguncelal"
        Me.lblguncelal.Size = New System.Drawing.Size(10, 20)
        Me.lblguncelal.Text = "0"
        Me.lblguncelal.TabIndex = 31
        Me.lblguncelal.Visible = False
        '
        'lblguncelsat
        '
        Me.lblguncelsat.Location = New System.Drawing.Point(0, 0)
        Me.lblguncelsat.Name = "lblguncelsat"
        Me.lblguncelsat.Size = New System.Drawing.Size(10, 20)
        Me.lblguncelsat.Text = "0"
        Me.lblguncelsat.TabIndex = 32
        Me.lblguncelsat.Visible = False
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xprskodx, Me.xprsadx, Me.xturx, Me.xchkodx, Me.xchadx, Me.xplakax, Me.xaciklamax, Me.xbelgenox, Me.xfistarihx, Me.xvadex, Me.xtutarx, Me.xiskontox, Me.xfisidx, Me.xstkodx, Me.xstmikx, Me.xstbrfx})
        Me.lv1.Location = New System.Drawing.Point(8, 154)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(1040, 400)
        Me.lv1.TabIndex = 33
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        Me.lv1.MultiSelect = False
        '
        'xprskodx
        '
        Me.xprskodx.Name = "xprskodx"
        Me.xprskodx.Text = "Pers.Kodu"
        Me.xprskodx.Width = 60
        '
        'xprsadx
        '
        Me.xprsadx.Name = "xprsadx"
        Me.xprsadx.Text = "Personel"
        Me.xprsadx.Width = 110
        '
        'xturx
        '
        Me.xturx.Name = "xturx"
        Me.xturx.Text = "Tür"
        Me.xturx.Width = 40
        '
        'xchkodx
        '
        Me.xchkodx.Name = "xchkodx"
        Me.xchkodx.Text = "C/H Kodu"
        Me.xchkodx.Width = 70
        '
        'xchadx
        '
        Me.xchadx.Name = "xchadx"
        Me.xchadx.Text = "C/H Adı"
        Me.xchadx.Width = 160
        '
        'xplakax
        '
        Me.xplakax.Name = "xplakax"
        Me.xplakax.Text = "Plaka"
        Me.xplakax.Width = 80
        '
        'xaciklamax
        '
        Me.xaciklamax.Name = "xaciklamax"
        Me.xaciklamax.Text = "Açıklama"
        Me.xaciklamax.Width = 120
        '
        'xbelgenox
        '
        Me.xbelgenox.Name = "xbelgenox"
        Me.xbelgenox.Text = "Belge No"
        Me.xbelgenox.Width = 70
        '
        'xfistarihx
        '
        Me.xfistarihx.Name = "xfistarihx"
        Me.xfistarihx.Text = "Fiş Tarihi"
        Me.xfistarihx.Width = 110
        '
        'xvadex
        '
        Me.xvadex.Name = "xvadex"
        Me.xvadex.Text = "Vade"
        Me.xvadex.Width = 80
        '
        'xtutarx
        '
        Me.xtutarx.Name = "xtutarx"
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.Width = 80
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xiskontox
        '
        Me.xiskontox.Name = "xiskontox"
        Me.xiskontox.Text = "İskonto"
        Me.xiskontox.Width = 60
        Me.xiskontox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xfisidx
        '
        Me.xfisidx.Name = "xfisidx"
        Me.xfisidx.Text = "Fiş Id"
        Me.xfisidx.Width = 90
        '
        'xstkodx
        '
        Me.xstkodx.Name = "xstkodx"
        Me.xstkodx.Text = "Stok"
        Me.xstkodx.Width = 70
        '
        'xstmikx
        '
        Me.xstmikx.Name = "xstmikx"
        Me.xstmikx.Text = "Miktar"
        Me.xstmikx.Width = 60
        Me.xstmikx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xstbrfx
        '
        Me.xstbrfx.Name = "xstbrfx"
        Me.xstbrfx.Text = "B.Fiyat"
        Me.xstbrfx.Width = 60
        Me.xstbrfx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(8, 562)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(20, 50)
        Me.Panel4.TabIndex = 50
        Me.Panel4.BackColor = System.Drawing.Color.Green
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(40, 565)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 20)
        Me.Label12.Text = "C/H Veresiye Toplamı :"
        Me.Label12.TabIndex = 51
        '
        'lbltoplamch
        '
        Me.lbltoplamch.Location = New System.Drawing.Point(175, 565)
        Me.lbltoplamch.Name = "lbltoplamch"
        Me.lbltoplamch.Size = New System.Drawing.Size(120, 20)
        Me.lbltoplamch.Text = "0,00"
        Me.lbltoplamch.TabIndex = 52
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(40, 590)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 20)
        Me.Label13.Text = "P/H Veresiye Toplamı :"
        Me.Label13.TabIndex = 53
        '
        'lbltoplamprs
        '
        Me.lbltoplamprs.Location = New System.Drawing.Point(175, 590)
        Me.lbltoplamprs.Name = "lbltoplamprs"
        Me.lbltoplamprs.Size = New System.Drawing.Size(120, 20)
        Me.lbltoplamprs.Text = "0,00"
        Me.lbltoplamprs.TabIndex = 54
        '
        'btnkapat
        '
        Me.btnkapat.Location = New System.Drawing.Point(898, 565)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(150, 40)
        Me.btnkapat.Text = "Kaydet ve Kapat"
        Me.btnkapat.TabIndex = 55
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Location = New System.Drawing.Point(320, 590)
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(560, 20)
        Me.tl_mesaj.Text = ".."
        Me.tl_mesaj.TabIndex = 56
        '
        'lblvrdid
        '
        Me.lblvrdid.Location = New System.Drawing.Point(0, 0)
        Me.lblvrdid.Name = "lblvrdid"
        Me.lblvrdid.Size = New System.Drawing.Size(10, 20)
        Me.lblvrdid.Text = "0"
        Me.lblvrdid.TabIndex = 57
        Me.lblvrdid.Visible = False
        '
        'lblada
        '
        Me.lblada.Location = New System.Drawing.Point(0, 0)
        Me.lblada.Name = "lblada"
        Me.lblada.Size = New System.Drawing.Size(10, 20)
        Me.lblada.Text = "0"
        Me.lblada.TabIndex = 58
        Me.lblada.Visible = False
        '
        'lblvrddurum
        '
        Me.lblvrddurum.Location = New System.Drawing.Point(0, 0)
        Me.lblvrddurum.Name = "lblvrddurum"
        Me.lblvrddurum.Size = New System.Drawing.Size(10, 20)
        Me.lblvrddurum.Text = "A"
        Me.lblvrddurum.TabIndex = 59
        Me.lblvrddurum.Visible = False
        '
        'lblvrdtarih
        '
        Me.lblvrdtarih.Location = New System.Drawing.Point(0, 0)
        Me.lblvrdtarih.Name = "lblvrdtarih"
        Me.lblvrdtarih.Size = New System.Drawing.Size(10, 20)
        Me.lblvrdtarih.Text = "0"
        Me.lblvrdtarih.TabIndex = 60
        Me.lblvrdtarih.Visible = False
        '
        'lblprskod
        '
        Me.lblprskod.Location = New System.Drawing.Point(0, 0)
        Me.lblprskod.Name = "lblprskod"
        Me.lblprskod.Size = New System.Drawing.Size(10, 20)
        Me.lblprskod.Text = "0"
        Me.lblprskod.TabIndex = 61
        Me.lblprskod.Visible = False
        '
        'frm_povardveresiye
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1056, 618)
        Me.Controls.Add(Me.GroupIS)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lbltoplamch)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lbltoplamprs)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.tl_mesaj)
        Me.Controls.Add(Me.lblvrdid)
        Me.Controls.Add(Me.lblada)
        Me.Controls.Add(Me.lblvrddurum)
        Me.Controls.Add(Me.lblvrdtarih)
        Me.Controls.Add(Me.lblprskod)
        Me.KeyPreview = True
        Me.Name = "frm_povardveresiye"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vardiya Veresiye Satışları"
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupIS.ResumeLayout(False)
        Me.GroupIS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupIS As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbpers As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbtur As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbch As System.Windows.Forms.ComboBox
    Friend WithEvents btnxc1 As System.Windows.Forms.Button
    Friend WithEvents lblchkod As System.Windows.Forms.Label
    Friend WithEvents lblchbakiye As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbplaka As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtbelgeno As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtvade As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbstok As System.Windows.Forms.ComboBox
    Friend WithEvents btnxc2 As System.Windows.Forms.Button
    Friend WithEvents lblstkkod As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtmiktar As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtbfiyat As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtiskonto As System.Windows.Forms.TextBox
    Friend WithEvents lbltutar As System.Windows.Forms.Label
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents btnvoshavuz As System.Windows.Forms.Button
    Friend WithEvents lblstktur As System.Windows.Forms.Label
    Friend WithEvents lblguncelal As System.Windows.Forms.Label
    Friend WithEvents lblguncelsat As System.Windows.Forms.Label
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xprskodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprsadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xplakax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaciklamax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbelgenox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfistarihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvadex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xiskontox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfisidx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstmikx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstbrfx As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbltoplamch As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbltoplamprs As System.Windows.Forms.Label
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents tl_mesaj As System.Windows.Forms.Label
    Friend WithEvents lblvrdid As System.Windows.Forms.Label
    Friend WithEvents lblada As System.Windows.Forms.Label
    Friend WithEvents lblvrddurum As System.Windows.Forms.Label
    Friend WithEvents lblvrdtarih As System.Windows.Forms.Label
    Friend WithEvents lblprskod As System.Windows.Forms.Label
End Class
