<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_chfisfat_kontrol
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_chfisfat_kontrol))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tprgbar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chk_tamko = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnlistele = New System.Windows.Forms.Button()
        Me.dttarih2 = New System.Windows.Forms.DateTimePicker()
        Me.dttarih1 = New System.Windows.Forms.DateTimePicker()
        Me.cmbsinif = New System.Windows.Forms.ComboBox()
        Me.cmbgrup = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvf = New System.Windows.Forms.ListView()
        Me.ytarih = New System.Windows.Forms.ColumnHeader()
        Me.ybelgeno = New System.Windows.Forms.ColumnHeader()
        Me.yborc = New System.Windows.Forms.ColumnHeader()
        Me.xplakaxz = New System.Windows.Forms.ColumnHeader()
        Me.xblgidx = New System.Windows.Forms.ColumnHeader()
        Me.xfafatno = New System.Windows.Forms.ColumnHeader()
        Me.xvadex = New System.Windows.Forms.ColumnHeader()
        Me.xiskontox = New System.Windows.Forms.ColumnHeader()
        Me.xsubex = New System.Windows.Forms.ColumnHeader()
        Me.xchkodx = New System.Windows.Forms.ColumnHeader()
        Me.xchadx = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmexcele = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmmsec = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmsectum = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmsechicbiri = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmmbelnoduz = New System.Windows.Forms.ToolStripMenuItem()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xkkodx = New System.Windows.Forms.ColumnHeader()
        Me.addxa = New System.Windows.Forms.ColumnHeader()
        Me.btnchsec = New System.Windows.Forms.Button()
        Me.lblchkod = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.lblchad = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tprgbar, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 525)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1084, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tprgbar
        '
        Me.tprgbar.Name = "tprgbar"
        Me.tprgbar.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(83, 17)
        Me.ToolStripStatusLabel1.Text = "0 Fiş Listelendi"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.btnchsec)
        Me.Panel1.Controls.Add(Me.chk_tamko)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.btnkapat)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btnlistele)
        Me.Panel1.Controls.Add(Me.dttarih2)
        Me.Panel1.Controls.Add(Me.dttarih1)
        Me.Panel1.Controls.Add(Me.cmbsinif)
        Me.Panel1.Controls.Add(Me.cmbgrup)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1084, 57)
        Me.Panel1.TabIndex = 4
        '
        'chk_tamko
        '
        Me.chk_tamko.AutoSize = True
        Me.chk_tamko.Location = New System.Drawing.Point(551, 33)
        Me.chk_tamko.Name = "chk_tamko"
        Me.chk_tamko.Size = New System.Drawing.Size(74, 17)
        Me.chk_tamko.TabIndex = 21
        Me.chk_tamko.Text = "Tüm Fişler"
        Me.chk_tamko.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(891, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Button2.Size = New System.Drawing.Size(95, 44)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "Tüm Fiş Toplamları"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(780, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Button1.Size = New System.Drawing.Size(109, 44)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "Bekleyen Fiş Toplamları"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btnkapat
        '
        Me.btnkapat.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(988, 6)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(8, 0, 12, 0)
        Me.btnkapat.Size = New System.Drawing.Size(88, 44)
        Me.btnkapat.TabIndex = 7
        Me.btnkapat.Text = "Çıkış"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(361, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(181, 19)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Fiş Tarih Aralığı"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(183, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(174, 19)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "C/H Sınıf"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnlistele
        '
        Me.btnlistele.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnlistele.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnlistele.Location = New System.Drawing.Point(673, 6)
        Me.btnlistele.Name = "btnlistele"
        Me.btnlistele.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnlistele.Size = New System.Drawing.Size(105, 44)
        Me.btnlistele.TabIndex = 5
        Me.btnlistele.Text = "C/H Fişleri Listele"
        Me.btnlistele.UseVisualStyleBackColor = False
        '
        'dttarih2
        '
        Me.dttarih2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttarih2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttarih2.Location = New System.Drawing.Point(453, 28)
        Me.dttarih2.Name = "dttarih2"
        Me.dttarih2.Size = New System.Drawing.Size(89, 23)
        Me.dttarih2.TabIndex = 4
        '
        'dttarih1
        '
        Me.dttarih1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dttarih1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dttarih1.Location = New System.Drawing.Point(361, 28)
        Me.dttarih1.Name = "dttarih1"
        Me.dttarih1.Size = New System.Drawing.Size(89, 23)
        Me.dttarih1.TabIndex = 3
        '
        'cmbsinif
        '
        Me.cmbsinif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsinif.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbsinif.FormattingEnabled = True
        Me.cmbsinif.Location = New System.Drawing.Point(183, 27)
        Me.cmbsinif.Name = "cmbsinif"
        Me.cmbsinif.Size = New System.Drawing.Size(174, 24)
        Me.cmbsinif.TabIndex = 2
        '
        'cmbgrup
        '
        Me.cmbgrup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgrup.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbgrup.FormattingEnabled = True
        Me.cmbgrup.Location = New System.Drawing.Point(4, 27)
        Me.cmbgrup.Name = "cmbgrup"
        Me.cmbgrup.Size = New System.Drawing.Size(175, 24)
        Me.cmbgrup.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(175, 19)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "C/H Grup"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvf
        '
        Me.lvf.CheckBoxes = True
        Me.lvf.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ytarih, Me.ybelgeno, Me.yborc, Me.xplakaxz, Me.xblgidx, Me.xfafatno, Me.xvadex, Me.xiskontox, Me.xsubex, Me.xchkodx, Me.xchadx})
        Me.lvf.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lvf.Cursor = System.Windows.Forms.Cursors.Default
        Me.lvf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvf.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvf.FullRowSelect = True
        Me.lvf.GridLines = True
        Me.lvf.HideSelection = False
        Me.lvf.Location = New System.Drawing.Point(0, 57)
        Me.lvf.Name = "lvf"
        Me.lvf.Size = New System.Drawing.Size(1084, 468)
        Me.lvf.TabIndex = 15
        Me.lvf.UseCompatibleStateImageBehavior = False
        Me.lvf.View = System.Windows.Forms.View.Details
        '
        'ytarih
        '
        Me.ytarih.Text = "Tarih"
        Me.ytarih.Width = 120
        '
        'ybelgeno
        '
        Me.ybelgeno.Text = "Belge No"
        Me.ybelgeno.Width = 110
        '
        'yborc
        '
        Me.yborc.Text = "Borç"
        Me.yborc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.yborc.Width = 92
        '
        'xplakaxz
        '
        Me.xplakaxz.Text = "Plaka"
        Me.xplakaxz.Width = 110
        '
        'xblgidx
        '
        Me.xblgidx.Text = "Belge Id"
        Me.xblgidx.Width = 0
        '
        'xfafatno
        '
        Me.xfafatno.Text = "Fatura No"
        Me.xfafatno.Width = 110
        '
        'xvadex
        '
        Me.xvadex.Text = "Vade"
        Me.xvadex.Width = 96
        '
        'xiskontox
        '
        Me.xiskontox.Text = "İskonto"
        Me.xiskontox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xiskontox.Width = 0
        '
        'xsubex
        '
        Me.xsubex.Text = "Şube"
        Me.xsubex.Width = 0
        '
        'xchkodx
        '
        Me.xchkodx.Text = "C/H Kod"
        Me.xchkodx.Width = 110
        '
        'xchadx
        '
        Me.xchadx.Text = "C/H Ad-Ünvan"
        Me.xchadx.Width = 300
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmexcele, Me.ToolStripMenuItem1, Me.cmmsec, Me.cmmbelnoduz})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(168, 76)
        '
        'cmexcele
        '
        Me.cmexcele.Name = "cmexcele"
        Me.cmexcele.Size = New System.Drawing.Size(167, 22)
        Me.cmexcele.Text = "Excell'e Aktar"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(164, 6)
        '
        'cmmsec
        '
        Me.cmmsec.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmmsectum, Me.cmmsechicbiri})
        Me.cmmsec.Name = "cmmsec"
        Me.cmmsec.Size = New System.Drawing.Size(167, 22)
        Me.cmmsec.Text = "Seçim"
        '
        'cmmsectum
        '
        Me.cmmsectum.Name = "cmmsectum"
        Me.cmmsectum.Size = New System.Drawing.Size(109, 22)
        Me.cmmsectum.Text = "Tümü"
        '
        'cmmsechicbiri
        '
        Me.cmmsechicbiri.Name = "cmmsechicbiri"
        Me.cmmsechicbiri.Size = New System.Drawing.Size(109, 22)
        Me.cmmsechicbiri.Text = "Hiçbiri"
        '
        'cmmbelnoduz
        '
        Me.cmmbelnoduz.Name = "cmmbelnoduz"
        Me.cmmbelnoduz.Size = New System.Drawing.Size(167, 22)
        Me.cmmbelnoduz.Text = "Belge No Düzenle"
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkkodx, Me.addxa})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(504, 158)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(363, 273)
        Me.lv1.TabIndex = 16
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        Me.lv1.Visible = False
        '
        'xkkodx
        '
        Me.xkkodx.Text = "..."
        Me.xkkodx.Width = 100
        '
        'addxa
        '
        Me.addxa.Text = "Ad/Ünvan"
        Me.addxa.Width = 220
        '
        'btnchsec
        '
        Me.btnchsec.Location = New System.Drawing.Point(548, 4)
        Me.btnchsec.Name = "btnchsec"
        Me.btnchsec.Size = New System.Drawing.Size(58, 22)
        Me.btnchsec.TabIndex = 22
        Me.btnchsec.Text = "C/H Seç"
        Me.btnchsec.UseVisualStyleBackColor = True
        '
        'lblchkod
        '
        Me.lblchkod.AutoSize = True
        Me.lblchkod.Location = New System.Drawing.Point(612, 308)
        Me.lblchkod.Name = "lblchkod"
        Me.lblchkod.Size = New System.Drawing.Size(13, 13)
        Me.lblchkod.TabIndex = 17
        Me.lblchkod.Text = "0"
        Me.lblchkod.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(607, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 22)
        Me.Button3.TabIndex = 23
        Me.Button3.Text = "Tüm C/H"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'lblchad
        '
        Me.lblchad.AutoSize = True
        Me.lblchad.Location = New System.Drawing.Point(653, 314)
        Me.lblchad.Name = "lblchad"
        Me.lblchad.Size = New System.Drawing.Size(13, 13)
        Me.lblchad.TabIndex = 18
        Me.lblchad.Text = "0"
        Me.lblchad.Visible = False
        '
        'frm_chfisfat_kontrol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1084, 547)
        Me.Controls.Add(Me.lblchad)
        Me.Controls.Add(Me.lblchkod)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.lvf)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_chfisfat_kontrol"
        Me.Text = "Fiş Kontrolü"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tprgbar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnlistele As System.Windows.Forms.Button
    Friend WithEvents dttarih2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dttarih1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbsinif As System.Windows.Forms.ComboBox
    Friend WithEvents cmbgrup As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lvf As System.Windows.Forms.ListView
    Friend WithEvents ytarih As System.Windows.Forms.ColumnHeader
    Friend WithEvents ybelgeno As System.Windows.Forms.ColumnHeader
    Friend WithEvents yborc As System.Windows.Forms.ColumnHeader
    Friend WithEvents xplakaxz As System.Windows.Forms.ColumnHeader
    Friend WithEvents xblgidx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfafatno As System.Windows.Forms.ColumnHeader
    Friend WithEvents xvadex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xiskontox As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsubex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmexcele As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xkkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents addxa As System.Windows.Forms.ColumnHeader
    Friend WithEvents chk_tamko As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmmbelnoduz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmsec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmsectum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmmsechicbiri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btnchsec As System.Windows.Forms.Button
    Friend WithEvents lblchkod As System.Windows.Forms.Label
    Friend WithEvents lblchad As System.Windows.Forms.Label
End Class
