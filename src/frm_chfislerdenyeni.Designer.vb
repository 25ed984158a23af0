<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_chfislerdenyeni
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
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbgrup = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbsinif = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dttarih1 = New System.Windows.Forms.DateTimePicker()
        Me.dttarih2 = New System.Windows.Forms.DateTimePicker()
        Me.btnlistele = New System.Windows.Forms.Button()
        Me.GroupSet2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtbasfatno = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtfattarih = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtvade = New System.Windows.Forms.DateTimePicker()
        Me.btnolustur = New System.Windows.Forms.Button()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfissayix = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtoplamx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xfatnox = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.prbar = New System.Windows.Forms.ProgressBar()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.tl_mesaj = New System.Windows.Forms.Label()
        Me.GroupSet1.SuspendLayout()
        Me.GroupSet2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.cmbgrup)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.cmbsinif)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.dttarih1)
        Me.GroupSet1.Controls.Add(Me.dttarih2)
        Me.GroupSet1.Controls.Add(Me.btnlistele)
        Me.GroupSet1.Location = New System.Drawing.Point(8, 8)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(330, 150)
        Me.GroupSet1.Text = "Fiş Seçimi"
        Me.GroupSet1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.Text = "C/H Grubu :"
        Me.Label1.TabIndex = 1
        '
        'cmbgrup
        '
        Me.cmbgrup.Location = New System.Drawing.Point(105, 19)
        Me.cmbgrup.Name = "cmbgrup"
        Me.cmbgrup.Size = New System.Drawing.Size(210, 21)
        Me.cmbgrup.TabIndex = 2
        Me.cmbgrup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 20)
        Me.Label2.Text = "C/H Sınıfı :"
        Me.Label2.TabIndex = 3
        '
        'cmbsinif
        '
        Me.cmbsinif.Location = New System.Drawing.Point(105, 47)
        Me.cmbsinif.Name = "cmbsinif"
        Me.cmbsinif.Size = New System.Drawing.Size(210, 21)
        Me.cmbsinif.TabIndex = 4
        Me.cmbsinif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 20)
        Me.Label3.Text = "Fiş Tarihleri :"
        Me.Label3.TabIndex = 5
        '
        'dttarih1
        '
        Me.dttarih1.Location = New System.Drawing.Point(105, 75)
        Me.dttarih1.Name = "dttarih1"
        Me.dttarih1.Size = New System.Drawing.Size(100, 20)
        Me.dttarih1.TabIndex = 6
        Me.dttarih1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'dttarih2
        '
        Me.dttarih2.Location = New System.Drawing.Point(215, 75)
        Me.dttarih2.Name = "dttarih2"
        Me.dttarih2.Size = New System.Drawing.Size(100, 20)
        Me.dttarih2.TabIndex = 7
        Me.dttarih2.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'btnlistele
        '
        Me.btnlistele.Location = New System.Drawing.Point(215, 110)
        Me.btnlistele.Name = "btnlistele"
        Me.btnlistele.Size = New System.Drawing.Size(100, 28)
        Me.btnlistele.Text = "Listele"
        Me.btnlistele.TabIndex = 8
        '
        'GroupSet2
        '
        Me.GroupSet2.Controls.Add(Me.Label4)
        Me.GroupSet2.Controls.Add(Me.txtbasfatno)
        Me.GroupSet2.Controls.Add(Me.Label5)
        Me.GroupSet2.Controls.Add(Me.dtfattarih)
        Me.GroupSet2.Controls.Add(Me.Label6)
        Me.GroupSet2.Controls.Add(Me.dtvade)
        Me.GroupSet2.Controls.Add(Me.btnolustur)
        Me.GroupSet2.Location = New System.Drawing.Point(344, 8)
        Me.GroupSet2.Name = "GroupSet2"
        Me.GroupSet2.Size = New System.Drawing.Size(330, 150)
        Me.GroupSet2.Text = "Fatura"
        Me.GroupSet2.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 20)
        Me.Label4.Text = "İlk Fatura No :"
        Me.Label4.TabIndex = 10
        '
        'txtbasfatno
        '
        Me.txtbasfatno.Location = New System.Drawing.Point(125, 19)
        Me.txtbasfatno.Name = "txtbasfatno"
        Me.txtbasfatno.Size = New System.Drawing.Size(190, 20)
        Me.txtbasfatno.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 20)
        Me.Label5.Text = "Fatura Tarihi :"
        Me.Label5.TabIndex = 12
        '
        'dtfattarih
        '
        Me.dtfattarih.Location = New System.Drawing.Point(125, 47)
        Me.dtfattarih.Name = "dtfattarih"
        Me.dtfattarih.Size = New System.Drawing.Size(120, 20)
        Me.dtfattarih.TabIndex = 13
        Me.dtfattarih.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 20)
        Me.Label6.Text = "Vade :"
        Me.Label6.TabIndex = 14
        '
        'dtvade
        '
        Me.dtvade.Location = New System.Drawing.Point(125, 75)
        Me.dtvade.Name = "dtvade"
        Me.dtvade.Size = New System.Drawing.Size(120, 20)
        Me.dtvade.TabIndex = 15
        Me.dtvade.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'btnolustur
        '
        Me.btnolustur.Location = New System.Drawing.Point(175, 110)
        Me.btnolustur.Name = "btnolustur"
        Me.btnolustur.Size = New System.Drawing.Size(140, 28)
        Me.btnolustur.Text = "Faturaları Oluştur"
        Me.btnolustur.TabIndex = 16
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xchkodx, Me.xchadx, Me.xfissayix, Me.xtoplamx, Me.xfatnox})
        Me.lv1.Location = New System.Drawing.Point(8, 164)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(666, 280)
        Me.lv1.TabIndex = 17
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        Me.lv1.CheckBoxes = True
        '
        'xchkodx
        '
        Me.xchkodx.Name = "xchkodx"
        Me.xchkodx.Text = "C/H Kodu"
        Me.xchkodx.Width = 90
        '
        'xchadx
        '
        Me.xchadx.Name = "xchadx"
        Me.xchadx.Text = "C/H Adı"
        Me.xchadx.Width = 250
        '
        'xfissayix
        '
        Me.xfissayix.Name = "xfissayix"
        Me.xfissayix.Text = "Fiş Sayısı"
        Me.xfissayix.Width = 80
        Me.xfissayix.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xtoplamx
        '
        Me.xtoplamx.Name = "xtoplamx"
        Me.xtoplamx.Text = "Fiş Toplamı"
        Me.xtoplamx.Width = 110
        Me.xtoplamx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xfatnox
        '
        Me.xfatnox.Name = "xfatnox"
        Me.xfatnox.Text = "Fatura No"
        Me.xfatnox.Width = 110
        '
        'prbar
        '
        Me.prbar.Location = New System.Drawing.Point(8, 452)
        Me.prbar.Name = "prbar"
        Me.prbar.Size = New System.Drawing.Size(450, 20)
        Me.prbar.TabIndex = 23
        '
        'btnkapat
        '
        Me.btnkapat.Location = New System.Drawing.Point(574, 450)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(100, 28)
        Me.btnkapat.Text = "Kapat"
        Me.btnkapat.TabIndex = 24
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Location = New System.Drawing.Point(8, 480)
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(666, 20)
        Me.tl_mesaj.Text = ".."
        Me.tl_mesaj.TabIndex = 25
        '
        'frm_chfislerdenyeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(682, 504)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.GroupSet2)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.prbar)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.tl_mesaj)
        Me.KeyPreview = True
        Me.Name = "frm_chfislerdenyeni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yeni Fişlerden Fatura"
        Me.GroupSet2.ResumeLayout(False)
        Me.GroupSet2.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbgrup As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbsinif As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dttarih1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dttarih2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnlistele As System.Windows.Forms.Button
    Friend WithEvents GroupSet2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtbasfatno As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtfattarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtvade As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnolustur As System.Windows.Forms.Button
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfissayix As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtoplamx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xfatnox As System.Windows.Forms.ColumnHeader
    Friend WithEvents prbar As System.Windows.Forms.ProgressBar
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents tl_mesaj As System.Windows.Forms.Label
End Class
