<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_yongenkar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_yongenkar))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tlmesaj1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk_vrd = New System.Windows.Forms.CheckBox()
        Me.chkem = New System.Windows.Forms.CheckBox()
        Me.chkak = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dt2 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt1 = New System.Windows.Forms.DateTimePicker()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgrpx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xcikanx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xortalx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xortsatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmaliyetx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsattutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbtkarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xiskontox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lvg = New System.Windows.Forms.ListView()
        Me.xdnmgiderad = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xddx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvson = New System.Windows.Forms.ListView()
        Me.xsnxx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvb = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lva = New System.Windows.Forms.ListView()
        Me.grpid = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xadi = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblgirisler = New System.Windows.Forms.Label()
        Me.lblcikislar = New System.Windows.Forms.Label()
        Me.lblkarr = New System.Windows.Forms.Label()
        Me.btnyazdir = New System.Windows.Forms.Button()
        Me.btnhazirla = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlmesaj1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 497)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(943, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tlmesaj1
        '
        Me.tlmesaj1.Name = "tlmesaj1"
        Me.tlmesaj1.Size = New System.Drawing.Size(103, 17)
        Me.tlmesaj1.Text = "Analiz Bekleniyor.."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk_vrd)
        Me.GroupBox1.Controls.Add(Me.btnyazdir)
        Me.GroupBox1.Controls.Add(Me.btnhazirla)
        Me.GroupBox1.Controls.Add(Me.btnkapat)
        Me.GroupBox1.Controls.Add(Me.chkem)
        Me.GroupBox1.Controls.Add(Me.chkak)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dt2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dt1)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(924, 45)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'chk_vrd
        '
        Me.chk_vrd.AutoSize = True
        Me.chk_vrd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chk_vrd.Location = New System.Drawing.Point(500, 16)
        Me.chk_vrd.Name = "chk_vrd"
        Me.chk_vrd.Size = New System.Drawing.Size(105, 18)
        Me.chk_vrd.TabIndex = 208
        Me.chk_vrd.Text = "Vardiya Çıkışları"
        Me.chk_vrd.UseVisualStyleBackColor = True
        '
        'chkem
        '
        Me.chkem.AutoSize = True
        Me.chkem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chkem.Location = New System.Drawing.Point(435, 16)
        Me.chkem.Name = "chkem"
        Me.chkem.Size = New System.Drawing.Size(56, 18)
        Me.chkem.TabIndex = 204
        Me.chkem.Text = "Emtia"
        Me.chkem.UseVisualStyleBackColor = True
        '
        'chkak
        '
        Me.chkak.AutoSize = True
        Me.chkak.Checked = True
        Me.chkak.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkak.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chkak.Location = New System.Drawing.Point(350, 16)
        Me.chkak.Name = "chkak"
        Me.chkak.Size = New System.Drawing.Size(75, 18)
        Me.chkak.TabIndex = 203
        Me.chkak.Text = "Akaryakıt"
        Me.chkak.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(181, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 17)
        Me.Label1.TabIndex = 202
        Me.Label1.Text = "Bitiş :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dt2
        '
        Me.dt2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt2.Location = New System.Drawing.Point(234, 13)
        Me.dt2.Name = "dt2"
        Me.dt2.Size = New System.Drawing.Size(86, 23)
        Me.dt2.TabIndex = 201
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(9, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 17)
        Me.Label4.TabIndex = 200
        Me.Label4.Text = "Başlangıç :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dt1
        '
        Me.dt1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt1.Location = New System.Drawing.Point(80, 13)
        Me.dt1.Name = "dt1"
        Me.dt1.Size = New System.Drawing.Size(86, 23)
        Me.dt1.TabIndex = 199
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xturx, Me.xgrpx, Me.xcikanx, Me.xortalx, Me.xortsatx, Me.xmaliyetx, Me.xsattutarx, Me.xbtkarx, Me.xiskontox})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 53)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(924, 226)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 3
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xturx
        '
        Me.xturx.Text = "Tür"
        Me.xturx.Width = 120
        '
        'xgrpx
        '
        Me.xgrpx.Text = "Grup"
        Me.xgrpx.Width = 130
        '
        'xcikanx
        '
        Me.xcikanx.Text = "Çıkan"
        Me.xcikanx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xcikanx.Width = 100
        '
        'xortalx
        '
        Me.xortalx.Text = "Ort.Alış"
        Me.xortalx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xortalx.Width = 90
        '
        'xortsatx
        '
        Me.xortsatx.Text = "Ort.Satış"
        Me.xortsatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xortsatx.Width = 90
        '
        'xmaliyetx
        '
        Me.xmaliyetx.Text = "Maliyet"
        Me.xmaliyetx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmaliyetx.Width = 90
        '
        'xsattutarx
        '
        Me.xsattutarx.Text = "Satış Tutarı"
        Me.xsattutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsattutarx.Width = 100
        '
        'xbtkarx
        '
        Me.xbtkarx.Text = "Bürüt Kar"
        Me.xbtkarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xbtkarx.Width = 90
        '
        'xiskontox
        '
        Me.xiskontox.Text = "İskonto"
        Me.xiskontox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xiskontox.Width = 80
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        '
        'lvg
        '
        Me.lvg.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xdnmgiderad, Me.xkodx, Me.xtutarx, Me.xddx})
        Me.lvg.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvg.FullRowSelect = True
        Me.lvg.GridLines = True
        Me.lvg.HideSelection = False
        Me.lvg.Location = New System.Drawing.Point(7, 285)
        Me.lvg.MultiSelect = False
        Me.lvg.Name = "lvg"
        Me.lvg.Size = New System.Drawing.Size(534, 202)
        Me.lvg.SmallImageList = Me.img24
        Me.lvg.TabIndex = 4
        Me.lvg.UseCompatibleStateImageBehavior = False
        Me.lvg.View = System.Windows.Forms.View.Details
        '
        'xdnmgiderad
        '
        Me.xdnmgiderad.Text = "Dönem Giderleri"
        Me.xdnmgiderad.Width = 350
        '
        'xkodx
        '
        Me.xkodx.Text = "Kısa Kod"
        Me.xkodx.Width = 0
        '
        'xtutarx
        '
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xtutarx.Width = 90
        '
        'xddx
        '
        Me.xddx.Text = "D"
        Me.xddx.Width = 0
        '
        'lvson
        '
        Me.lvson.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xsnxx, Me.ColumnHeader1})
        Me.lvson.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvson.FullRowSelect = True
        Me.lvson.GridLines = True
        Me.lvson.HideSelection = False
        Me.lvson.Location = New System.Drawing.Point(547, 285)
        Me.lvson.MultiSelect = False
        Me.lvson.Name = "lvson"
        Me.lvson.Size = New System.Drawing.Size(384, 202)
        Me.lvson.SmallImageList = Me.img24
        Me.lvson.TabIndex = 5
        Me.lvson.UseCompatibleStateImageBehavior = False
        Me.lvson.View = System.Windows.Forms.View.Details
        '
        'xsnxx
        '
        Me.xsnxx.Text = "Raporu Özeti"
        Me.xsnxx.Width = 260
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Tutar"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader1.Width = 96
        '
        'lvb
        '
        Me.lvb.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvb.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lvb.FullRowSelect = True
        Me.lvb.GridLines = True
        Me.lvb.HideSelection = False
        Me.lvb.Location = New System.Drawing.Point(978, 195)
        Me.lvb.MultiSelect = False
        Me.lvb.Name = "lvb"
        Me.lvb.Size = New System.Drawing.Size(224, 153)
        Me.lvb.SmallImageList = Me.img24
        Me.lvb.TabIndex = 7
        Me.lvb.UseCompatibleStateImageBehavior = False
        Me.lvb.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Grp INT"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Stk Kod"
        Me.ColumnHeader3.Width = 100
        '
        'lva
        '
        Me.lva.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.grpid, Me.xadi})
        Me.lva.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lva.FullRowSelect = True
        Me.lva.GridLines = True
        Me.lva.HideSelection = False
        Me.lva.Location = New System.Drawing.Point(978, 53)
        Me.lva.MultiSelect = False
        Me.lva.Name = "lva"
        Me.lva.Size = New System.Drawing.Size(224, 136)
        Me.lva.SmallImageList = Me.img24
        Me.lva.TabIndex = 6
        Me.lva.UseCompatibleStateImageBehavior = False
        Me.lva.View = System.Windows.Forms.View.Details
        '
        'grpid
        '
        Me.grpid.Text = "Grp INT"
        '
        'xadi
        '
        Me.xadi.Text = "Grup Adı"
        Me.xadi.Width = 100
        '
        'lblgirisler
        '
        Me.lblgirisler.AutoSize = True
        Me.lblgirisler.Location = New System.Drawing.Point(48, 208)
        Me.lblgirisler.Name = "lblgirisler"
        Me.lblgirisler.Size = New System.Drawing.Size(13, 13)
        Me.lblgirisler.TabIndex = 8
        Me.lblgirisler.Text = "0"
        Me.lblgirisler.Visible = False
        '
        'lblcikislar
        '
        Me.lblcikislar.AutoSize = True
        Me.lblcikislar.Location = New System.Drawing.Point(97, 200)
        Me.lblcikislar.Name = "lblcikislar"
        Me.lblcikislar.Size = New System.Drawing.Size(13, 13)
        Me.lblcikislar.TabIndex = 9
        Me.lblcikislar.Text = "0"
        Me.lblcikislar.Visible = False
        '
        'lblkarr
        '
        Me.lblkarr.AutoSize = True
        Me.lblkarr.Location = New System.Drawing.Point(150, 202)
        Me.lblkarr.Name = "lblkarr"
        Me.lblkarr.Size = New System.Drawing.Size(13, 13)
        Me.lblkarr.TabIndex = 10
        Me.lblkarr.Text = "0"
        Me.lblkarr.Visible = False
        '
        'btnyazdir
        '
        Me.btnyazdir.Image = CType(resources.GetObject("btnyazdir.Image"), System.Drawing.Image)
        Me.btnyazdir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyazdir.Location = New System.Drawing.Point(753, 11)
        Me.btnyazdir.Name = "btnyazdir"
        Me.btnyazdir.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnyazdir.Size = New System.Drawing.Size(84, 28)
        Me.btnyazdir.TabIndex = 207
        Me.btnyazdir.Text = "&Yazdır"
        Me.btnyazdir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyazdir.UseVisualStyleBackColor = True
        '
        'btnhazirla
        '
        Me.btnhazirla.Image = CType(resources.GetObject("btnhazirla.Image"), System.Drawing.Image)
        Me.btnhazirla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnhazirla.Location = New System.Drawing.Point(666, 11)
        Me.btnhazirla.Name = "btnhazirla"
        Me.btnhazirla.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnhazirla.Size = New System.Drawing.Size(84, 28)
        Me.btnhazirla.TabIndex = 205
        Me.btnhazirla.Text = "&Hazırla"
        Me.btnhazirla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnhazirla.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(840, 11)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 28)
        Me.btnkapat.TabIndex = 206
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'frm_yongenkar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(943, 519)
        Me.Controls.Add(Me.lblkarr)
        Me.Controls.Add(Me.lblcikislar)
        Me.Controls.Add(Me.lblgirisler)
        Me.Controls.Add(Me.lvb)
        Me.Controls.Add(Me.lva)
        Me.Controls.Add(Me.lvson)
        Me.Controls.Add(Me.lvg)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_yongenkar"
        Me.Text = "Genel Karlılık Analizi"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tlmesaj1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnyazdir As System.Windows.Forms.Button
    Friend WithEvents btnhazirla As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents chkem As System.Windows.Forms.CheckBox
    Friend WithEvents chkak As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dt2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk_vrd As System.Windows.Forms.CheckBox
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgrpx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xcikanx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xortalx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xortsatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmaliyetx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsattutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbtkarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xiskontox As System.Windows.Forms.ColumnHeader
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lvg As System.Windows.Forms.ListView
    Friend WithEvents lvson As System.Windows.Forms.ListView
    Friend WithEvents xdnmgiderad As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xddx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsnxx As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvb As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lva As System.Windows.Forms.ListView
    Friend WithEvents grpid As System.Windows.Forms.ColumnHeader
    Friend WithEvents xadi As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblgirisler As System.Windows.Forms.Label
    Friend WithEvents lblcikislar As System.Windows.Forms.Label
    Friend WithEvents lblkarr As System.Windows.Forms.Label
End Class
