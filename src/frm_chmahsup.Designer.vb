<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_chmahsup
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
        Me.cmbkart1 = New System.Windows.Forms.ComboBox()
        Me.btnxc1 = New System.Windows.Forms.Button()
        Me.lblkod1 = New System.Windows.Forms.Label()
        Me.lblbakiye1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbkart2 = New System.Windows.Forms.ComboBox()
        Me.btnxc2 = New System.Windows.Forms.Button()
        Me.lblkod2 = New System.Windows.Forms.Label()
        Me.lblbakiye2 = New System.Windows.Forms.Label()
        Me.GroupSet2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dttarih = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtbelgeno = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txttutar = New System.Windows.Forms.TextBox()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.tl_mesaj = New System.Windows.Forms.Label()
        Me.lblgrpint1 = New System.Windows.Forms.Label()
        Me.lblgrpint2 = New System.Windows.Forms.Label()
        Me.GroupSet1.SuspendLayout()
        Me.GroupSet2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.cmbkart1)
        Me.GroupSet1.Controls.Add(Me.btnxc1)
        Me.GroupSet1.Controls.Add(Me.lblkod1)
        Me.GroupSet1.Controls.Add(Me.lblbakiye1)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.cmbkart2)
        Me.GroupSet1.Controls.Add(Me.btnxc2)
        Me.GroupSet1.Controls.Add(Me.lblkod2)
        Me.GroupSet1.Controls.Add(Me.lblbakiye2)
        Me.GroupSet1.Location = New System.Drawing.Point(8, 8)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(440, 130)
        Me.GroupSet1.Text = "Hesaplar"
        Me.GroupSet1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.Text = "Borçlanacak C/H :"
        Me.Label1.TabIndex = 1
        '
        'cmbkart1
        '
        Me.cmbkart1.Location = New System.Drawing.Point(125, 19)
        Me.cmbkart1.Name = "cmbkart1"
        Me.cmbkart1.Size = New System.Drawing.Size(260, 21)
        Me.cmbkart1.TabIndex = 2
        Me.cmbkart1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbkart1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        '
        'btnxc1
        '
        Me.btnxc1.Location = New System.Drawing.Point(390, 18)
        Me.btnxc1.Name = "btnxc1"
        Me.btnxc1.Size = New System.Drawing.Size(30, 23)
        Me.btnxc1.Text = "..."
        Me.btnxc1.TabIndex = 3
        '
        'lblkod1
        '
        Me.lblkod1.Location = New System.Drawing.Point(125, 44)
        Me.lblkod1.Name = "lblkod1"
        Me.lblkod1.Size = New System.Drawing.Size(120, 20)
        Me.lblkod1.Text = ""
        Me.lblkod1.TabIndex = 4
        '
        'lblbakiye1
        '
        Me.lblbakiye1.Location = New System.Drawing.Point(250, 44)
        Me.lblbakiye1.Name = "lblbakiye1"
        Me.lblbakiye1.Size = New System.Drawing.Size(170, 20)
        Me.lblbakiye1.Text = ""
        Me.lblbakiye1.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.Text = "Alacaklanacak C/H :"
        Me.Label2.TabIndex = 6
        '
        'cmbkart2
        '
        Me.cmbkart2.Location = New System.Drawing.Point(125, 69)
        Me.cmbkart2.Name = "cmbkart2"
        Me.cmbkart2.Size = New System.Drawing.Size(260, 21)
        Me.cmbkart2.TabIndex = 7
        Me.cmbkart2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbkart2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        '
        'btnxc2
        '
        Me.btnxc2.Location = New System.Drawing.Point(390, 68)
        Me.btnxc2.Name = "btnxc2"
        Me.btnxc2.Size = New System.Drawing.Size(30, 23)
        Me.btnxc2.Text = "..."
        Me.btnxc2.TabIndex = 8
        '
        'lblkod2
        '
        Me.lblkod2.Location = New System.Drawing.Point(125, 94)
        Me.lblkod2.Name = "lblkod2"
        Me.lblkod2.Size = New System.Drawing.Size(120, 20)
        Me.lblkod2.Text = ""
        Me.lblkod2.TabIndex = 9
        '
        'lblbakiye2
        '
        Me.lblbakiye2.Location = New System.Drawing.Point(250, 94)
        Me.lblbakiye2.Name = "lblbakiye2"
        Me.lblbakiye2.Size = New System.Drawing.Size(170, 20)
        Me.lblbakiye2.Text = ""
        Me.lblbakiye2.TabIndex = 10
        '
        'GroupSet2
        '
        Me.GroupSet2.Controls.Add(Me.Label5)
        Me.GroupSet2.Controls.Add(Me.dttarih)
        Me.GroupSet2.Controls.Add(Me.Label6)
        Me.GroupSet2.Controls.Add(Me.txtbelgeno)
        Me.GroupSet2.Controls.Add(Me.Label7)
        Me.GroupSet2.Controls.Add(Me.txtaciklama)
        Me.GroupSet2.Controls.Add(Me.Label8)
        Me.GroupSet2.Controls.Add(Me.txttutar)
        Me.GroupSet2.Location = New System.Drawing.Point(8, 144)
        Me.GroupSet2.Name = "GroupSet2"
        Me.GroupSet2.Size = New System.Drawing.Size(440, 140)
        Me.GroupSet2.Text = "Belge"
        Me.GroupSet2.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 20)
        Me.Label5.Text = "Tarih :"
        Me.Label5.TabIndex = 12
        '
        'dttarih
        '
        Me.dttarih.Location = New System.Drawing.Point(125, 19)
        Me.dttarih.Name = "dttarih"
        Me.dttarih.Size = New System.Drawing.Size(150, 20)
        Me.dttarih.TabIndex = 13
        Me.dttarih.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 20)
        Me.Label6.Text = "Belge No :"
        Me.Label6.TabIndex = 14
        '
        'txtbelgeno
        '
        Me.txtbelgeno.Location = New System.Drawing.Point(125, 47)
        Me.txtbelgeno.Name = "txtbelgeno"
        Me.txtbelgeno.Size = New System.Drawing.Size(150, 20)
        Me.txtbelgeno.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 20)
        Me.Label7.Text = "Açıklama :"
        Me.Label7.TabIndex = 16
        '
        'txtaciklama
        '
        Me.txtaciklama.Location = New System.Drawing.Point(125, 75)
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(295, 20)
        Me.txtaciklama.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 20)
        Me.Label8.Text = "Tutar :"
        Me.Label8.TabIndex = 18
        '
        'txttutar
        '
        Me.txttutar.Location = New System.Drawing.Point(125, 103)
        Me.txttutar.Name = "txttutar"
        Me.txttutar.Size = New System.Drawing.Size(150, 20)
        Me.txttutar.TabIndex = 19
        Me.txttutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnyeni
        '
        Me.btnyeni.Location = New System.Drawing.Point(8, 292)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(105, 28)
        Me.btnyeni.Text = "Yeni"
        Me.btnyeni.TabIndex = 20
        '
        'btnkaydet
        '
        Me.btnkaydet.Location = New System.Drawing.Point(119, 292)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Size = New System.Drawing.Size(105, 28)
        Me.btnkaydet.Text = "Kaydet"
        Me.btnkaydet.TabIndex = 21
        '
        'btnvazgec
        '
        Me.btnvazgec.Location = New System.Drawing.Point(230, 292)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Size = New System.Drawing.Size(105, 28)
        Me.btnvazgec.Text = "Vazgeç"
        Me.btnvazgec.TabIndex = 22
        '
        'btnkapat
        '
        Me.btnkapat.Location = New System.Drawing.Point(341, 292)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(105, 28)
        Me.btnkapat.Text = "Kapat"
        Me.btnkapat.TabIndex = 23
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Location = New System.Drawing.Point(8, 328)
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(440, 20)
        Me.tl_mesaj.Text = "İşlem Bekleniyor.."
        Me.tl_mesaj.TabIndex = 24
        '
        'lblgrpint1
        '
        Me.lblgrpint1.Location = New System.Drawing.Point(0, 0)
        Me.lblgrpint1.Name = "lblgrpint1"
        Me.lblgrpint1.Size = New System.Drawing.Size(10, 20)
        Me.lblgrpint1.Text = "0"
        Me.lblgrpint1.TabIndex = 25
        Me.lblgrpint1.Visible = False
        '
        'lblgrpint2
        '
        Me.lblgrpint2.Location = New System.Drawing.Point(0, 0)
        Me.lblgrpint2.Name = "lblgrpint2"
        Me.lblgrpint2.Size = New System.Drawing.Size(10, 20)
        Me.lblgrpint2.Text = "0"
        Me.lblgrpint2.TabIndex = 26
        Me.lblgrpint2.Visible = False
        '
        'frm_chmahsup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(456, 352)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.GroupSet2)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.tl_mesaj)
        Me.Controls.Add(Me.lblgrpint1)
        Me.Controls.Add(Me.lblgrpint2)
        Me.KeyPreview = True
        Me.Name = "frm_chmahsup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "C/H Mahsup Fişi"
        Me.GroupSet2.ResumeLayout(False)
        Me.GroupSet2.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbkart1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnxc1 As System.Windows.Forms.Button
    Friend WithEvents lblkod1 As System.Windows.Forms.Label
    Friend WithEvents lblbakiye1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbkart2 As System.Windows.Forms.ComboBox
    Friend WithEvents btnxc2 As System.Windows.Forms.Button
    Friend WithEvents lblkod2 As System.Windows.Forms.Label
    Friend WithEvents lblbakiye2 As System.Windows.Forms.Label
    Friend WithEvents GroupSet2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dttarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtbelgeno As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txttutar As System.Windows.Forms.TextBox
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents tl_mesaj As System.Windows.Forms.Label
    Friend WithEvents lblgrpint1 As System.Windows.Forms.Label
    Friend WithEvents lblgrpint2 As System.Windows.Forms.Label
End Class
