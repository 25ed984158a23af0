<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_kampanyeni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_kampanyeni))
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.cmbbelyazdir = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtmax = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtmin = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtozel = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtsub = New System.Windows.Forms.TextBox()
        Me.dttarih2 = New System.Windows.Forms.DateTimePicker()
        Me.dttarih1 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbgider = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtkamno = New System.Windows.Forms.TextBox()
        Me.cmbtip = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtad = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupSet2 = New System.Windows.Forms.GroupBox()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xstkx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xnaktx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkktx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xvrsyzx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxozelx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkkox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xeyx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnekle = New System.Windows.Forms.Button()
        Me.cmbozel = New System.Windows.Forms.ComboBox()
        Me.txtveresi = New System.Windows.Forms.TextBox()
        Me.txtkredi = New System.Windows.Forms.TextBox()
        Me.txtnakit = New System.Windows.Forms.TextBox()
        Me.cmbstok = New System.Windows.Forms.ComboBox()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.btnduzelt = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbldurum = New System.Windows.Forms.Label()
        Me.lblstkkod = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsecsil = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupSet1.SuspendLayout()
        Me.GroupSet2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.cmbbelyazdir)
        Me.GroupSet1.Controls.Add(Me.Label9)
        Me.GroupSet1.Controls.Add(Me.Label8)
        Me.GroupSet1.Controls.Add(Me.txtmax)
        Me.GroupSet1.Controls.Add(Me.Label7)
        Me.GroupSet1.Controls.Add(Me.txtmin)
        Me.GroupSet1.Controls.Add(Me.Label6)
        Me.GroupSet1.Controls.Add(Me.txtozel)
        Me.GroupSet1.Controls.Add(Me.Label5)
        Me.GroupSet1.Controls.Add(Me.txtsub)
        Me.GroupSet1.Controls.Add(Me.dttarih2)
        Me.GroupSet1.Controls.Add(Me.dttarih1)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Controls.Add(Me.cmbgider)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.txtkamno)
        Me.GroupSet1.Controls.Add(Me.cmbtip)
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.txtad)
        Me.GroupSet1.Controls.Add(Me.Label20)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 4)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(582, 168)
        Me.GroupSet1.TabIndex = 11
        Me.GroupSet1.TabStop = False
        '
        'cmbbelyazdir
        '
        Me.cmbbelyazdir.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbbelyazdir.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbbelyazdir.FormattingEnabled = True
        Me.cmbbelyazdir.Location = New System.Drawing.Point(490, 135)
        Me.cmbbelyazdir.Name = "cmbbelyazdir"
        Me.cmbbelyazdir.Size = New System.Drawing.Size(80, 22)
        Me.cmbbelyazdir.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(388, 138)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 17)
        Me.Label9.TabIndex = 168
        Me.Label9.Text = "Belge Yazdirma :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(388, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 17)
        Me.Label8.TabIndex = 166
        Me.Label8.Text = "Max. Alışveriş :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtmax
        '
        Me.txtmax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtmax.Location = New System.Drawing.Point(490, 105)
        Me.txtmax.MaxLength = 10
        Me.txtmax.Name = "txtmax"
        Me.txtmax.Size = New System.Drawing.Size(80, 22)
        Me.txtmax.TabIndex = 9
        Me.txtmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(388, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 17)
        Me.Label7.TabIndex = 164
        Me.Label7.Text = "Min. Alışveriş :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtmin
        '
        Me.txtmin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtmin.Location = New System.Drawing.Point(490, 75)
        Me.txtmin.MaxLength = 10
        Me.txtmin.Name = "txtmin"
        Me.txtmin.Size = New System.Drawing.Size(80, 22)
        Me.txtmin.TabIndex = 8
        Me.txtmin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(388, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 17)
        Me.Label6.TabIndex = 162
        Me.Label6.Text = "Özel Ürün % :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtozel
        '
        Me.txtozel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtozel.Location = New System.Drawing.Point(490, 45)
        Me.txtozel.MaxLength = 5
        Me.txtozel.Name = "txtozel"
        Me.txtozel.Size = New System.Drawing.Size(80, 22)
        Me.txtozel.TabIndex = 7
        Me.txtozel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(388, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 17)
        Me.Label5.TabIndex = 160
        Me.Label5.Text = "Kart Sub :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsub
        '
        Me.txtsub.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsub.Location = New System.Drawing.Point(490, 15)
        Me.txtsub.MaxLength = 4
        Me.txtsub.Name = "txtsub"
        Me.txtsub.Size = New System.Drawing.Size(80, 22)
        Me.txtsub.TabIndex = 6
        Me.txtsub.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dttarih2
        '
        Me.dttarih2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttarih2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttarih2.Location = New System.Drawing.Point(182, 135)
        Me.dttarih2.Name = "dttarih2"
        Me.dttarih2.Size = New System.Drawing.Size(87, 22)
        Me.dttarih2.TabIndex = 5
        '
        'dttarih1
        '
        Me.dttarih1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttarih1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttarih1.Location = New System.Drawing.Point(89, 135)
        Me.dttarih1.Name = "dttarih1"
        Me.dttarih1.Size = New System.Drawing.Size(87, 22)
        Me.dttarih1.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(7, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 17)
        Me.Label4.TabIndex = 156
        Me.Label4.Text = "Tarih Aralığı :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmbgider
        '
        Me.cmbgider.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgider.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbgider.FormattingEnabled = True
        Me.cmbgider.Location = New System.Drawing.Point(89, 105)
        Me.cmbgider.Name = "cmbgider"
        Me.cmbgider.Size = New System.Drawing.Size(240, 22)
        Me.cmbgider.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(7, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 17)
        Me.Label3.TabIndex = 155
        Me.Label3.Text = "Gider Kartı :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(7, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 17)
        Me.Label2.TabIndex = 153
        Me.Label2.Text = "Kmp.No :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtkamno
        '
        Me.txtkamno.Enabled = False
        Me.txtkamno.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkamno.Location = New System.Drawing.Point(89, 15)
        Me.txtkamno.MaxLength = 48
        Me.txtkamno.Name = "txtkamno"
        Me.txtkamno.Size = New System.Drawing.Size(240, 22)
        Me.txtkamno.TabIndex = 152
        '
        'cmbtip
        '
        Me.cmbtip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbtip.FormattingEnabled = True
        Me.cmbtip.Location = New System.Drawing.Point(89, 75)
        Me.cmbtip.Name = "cmbtip"
        Me.cmbtip.Size = New System.Drawing.Size(240, 22)
        Me.cmbtip.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(7, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 17)
        Me.Label1.TabIndex = 151
        Me.Label1.Text = "Ad/Tanım :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtad
        '
        Me.txtad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtad.Location = New System.Drawing.Point(89, 45)
        Me.txtad.MaxLength = 48
        Me.txtad.Name = "txtad"
        Me.txtad.Size = New System.Drawing.Size(240, 22)
        Me.txtad.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(7, 77)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(79, 17)
        Me.Label20.TabIndex = 146
        Me.Label20.Text = "Puanlama :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupSet2
        '
        Me.GroupSet2.Controls.Add(Me.lv1)
        Me.GroupSet2.Controls.Add(Me.btnekle)
        Me.GroupSet2.Controls.Add(Me.cmbozel)
        Me.GroupSet2.Controls.Add(Me.txtveresi)
        Me.GroupSet2.Controls.Add(Me.txtkredi)
        Me.GroupSet2.Controls.Add(Me.txtnakit)
        Me.GroupSet2.Controls.Add(Me.cmbstok)
        Me.GroupSet2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupSet2.Location = New System.Drawing.Point(7, 181)
        Me.GroupSet2.Name = "GroupSet2"
        Me.GroupSet2.Size = New System.Drawing.Size(582, 202)
        Me.GroupSet2.TabIndex = 12
        Me.GroupSet2.TabStop = False
        Me.GroupSet2.Text = "Kampanya Detayları"
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xstkx, Me.xnaktx, Me.xkktx, Me.xvrsyzx, Me.xxozelx, Me.xstkkox, Me.xeyx})
        Me.lv1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 43)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(569, 152)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 169
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xstkx
        '
        Me.xstkx.Text = "Stok Kartı"
        Me.xstkx.Width = 256
        '
        'xnaktx
        '
        Me.xnaktx.Text = "Nakit %"
        Me.xnaktx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xnaktx.Width = 71
        '
        'xkktx
        '
        Me.xkktx.Text = "KKT %"
        Me.xkktx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xkktx.Width = 71
        '
        'xvrsyzx
        '
        Me.xvrsyzx.Text = "VRS %"
        Me.xvrsyzx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xvrsyzx.Width = 70
        '
        'xxozelx
        '
        Me.xxozelx.Text = "Özel Ürün"
        Me.xxozelx.Width = 72
        '
        'xstkkox
        '
        Me.xstkkox.Text = "STK Kod"
        Me.xstkkox.Width = 0
        '
        'xeyx
        '
        Me.xeyx.Text = "EY"
        Me.xeyx.Width = 0
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        '
        'btnekle
        '
        Me.btnekle.Image = CType(resources.GetObject("btnekle.Image"), System.Drawing.Image)
        Me.btnekle.Location = New System.Drawing.Point(550, 17)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(25, 23)
        Me.btnekle.TabIndex = 16
        Me.btnekle.UseVisualStyleBackColor = True
        '
        'cmbozel
        '
        Me.cmbozel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbozel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbozel.FormattingEnabled = True
        Me.cmbozel.Location = New System.Drawing.Point(477, 18)
        Me.cmbozel.Name = "cmbozel"
        Me.cmbozel.Size = New System.Drawing.Size(71, 22)
        Me.cmbozel.TabIndex = 15
        '
        'txtveresi
        '
        Me.txtveresi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtveresi.Location = New System.Drawing.Point(406, 18)
        Me.txtveresi.MaxLength = 6
        Me.txtveresi.Name = "txtveresi"
        Me.txtveresi.Size = New System.Drawing.Size(69, 22)
        Me.txtveresi.TabIndex = 14
        Me.txtveresi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtkredi
        '
        Me.txtkredi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkredi.Location = New System.Drawing.Point(335, 18)
        Me.txtkredi.MaxLength = 6
        Me.txtkredi.Name = "txtkredi"
        Me.txtkredi.Size = New System.Drawing.Size(69, 22)
        Me.txtkredi.TabIndex = 13
        Me.txtkredi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtnakit
        '
        Me.txtnakit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtnakit.Location = New System.Drawing.Point(264, 18)
        Me.txtnakit.MaxLength = 6
        Me.txtnakit.Name = "txtnakit"
        Me.txtnakit.Size = New System.Drawing.Size(69, 22)
        Me.txtnakit.TabIndex = 12
        Me.txtnakit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbstok
        '
        Me.cmbstok.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbstok.FormattingEnabled = True
        Me.cmbstok.Location = New System.Drawing.Point(7, 18)
        Me.cmbstok.Name = "cmbstok"
        Me.cmbstok.Size = New System.Drawing.Size(255, 22)
        Me.cmbstok.TabIndex = 11
        '
        'btnvazgec
        '
        Me.btnvazgec.Image = CType(resources.GetObject("btnvazgec.Image"), System.Drawing.Image)
        Me.btnvazgec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnvazgec.Location = New System.Drawing.Point(7, 389)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnvazgec.Size = New System.Drawing.Size(74, 30)
        Me.btnvazgec.TabIndex = 19
        Me.btnvazgec.Text = "&Vazgeç"
        Me.btnvazgec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnvazgec.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(355, 389)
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
        Me.btnkaydet.Location = New System.Drawing.Point(430, 389)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(79, 30)
        Me.btnkaydet.TabIndex = 17
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(515, 389)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 30)
        Me.btnkapat.TabIndex = 18
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'btnduzelt
        '
        Me.btnduzelt.Image = CType(resources.GetObject("btnduzelt.Image"), System.Drawing.Image)
        Me.btnduzelt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnduzelt.Location = New System.Drawing.Point(87, 389)
        Me.btnduzelt.Name = "btnduzelt"
        Me.btnduzelt.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnduzelt.Size = New System.Drawing.Size(74, 30)
        Me.btnduzelt.TabIndex = 20
        Me.btnduzelt.Text = "&Düzelt"
        Me.btnduzelt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnduzelt.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 427)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(596, 22)
        Me.StatusStrip1.TabIndex = 18
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(108, 17)
        Me.tl_mesaj.Text = "0 Detay Listelendi."
        '
        'lbldurum
        '
        Me.lbldurum.AutoSize = True
        Me.lbldurum.Location = New System.Drawing.Point(229, 399)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(10, 13)
        Me.lbldurum.TabIndex = 19
        Me.lbldurum.Text = "-"
        Me.lbldurum.Visible = False
        '
        'lblstkkod
        '
        Me.lblstkkod.AutoSize = True
        Me.lblstkkod.Location = New System.Drawing.Point(268, 397)
        Me.lblstkkod.Name = "lblstkkod"
        Me.lblstkkod.Size = New System.Drawing.Size(13, 13)
        Me.lblstkkod.TabIndex = 21
        Me.lblstkkod.Text = "0"
        Me.lblstkkod.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsecsil})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 26)
        '
        'cmsecsil
        '
        Me.cmsecsil.Image = CType(resources.GetObject("cmsecsil.Image"), System.Drawing.Image)
        Me.cmsecsil.Name = "cmsecsil"
        Me.cmsecsil.Size = New System.Drawing.Size(152, 22)
        Me.cmsecsil.Text = "Seçili Detayı Sil"
        '
        'frm_kampanyeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(596, 449)
        Me.Controls.Add(Me.lblstkkod)
        Me.Controls.Add(Me.lbldurum)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnduzelt)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupSet2)
        Me.Controls.Add(Me.GroupSet1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_kampanyeni"
        Me.Text = "Yeni Kampanya"
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.GroupSet2.ResumeLayout(False)
        Me.GroupSet2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtkamno As System.Windows.Forms.TextBox
    Friend WithEvents cmbtip As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtad As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmbgider As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dttarih2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dttarih1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtsub As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtmax As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtmin As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtozel As System.Windows.Forms.TextBox
    Friend WithEvents cmbbelyazdir As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupSet2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbstok As System.Windows.Forms.ComboBox
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents cmbozel As System.Windows.Forms.ComboBox
    Friend WithEvents txtveresi As System.Windows.Forms.TextBox
    Friend WithEvents txtkredi As System.Windows.Forms.TextBox
    Friend WithEvents txtnakit As System.Windows.Forms.TextBox
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents btnduzelt As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbldurum As System.Windows.Forms.Label
    Friend WithEvents xstkx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xnaktx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkktx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvrsyzx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxozelx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkkox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xeyx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblstkkod As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsecsil As System.Windows.Forms.ToolStripMenuItem
End Class
