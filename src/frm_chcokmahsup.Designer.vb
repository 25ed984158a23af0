<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_chcokmahsup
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
        Me.cmbtur = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbkart = New System.Windows.Forms.ComboBox()
        Me.lblkod = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtborc = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtalacak = New System.Windows.Forms.TextBox()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.btnsatirsil = New System.Windows.Forms.Button()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.GroupSet2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dttarih = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtbelgeno = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblborctop = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblalacaktop = New System.Windows.Forms.Label()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.tl_mesaj = New System.Windows.Forms.Label()
        Me.lblgrpint = New System.Windows.Forms.Label()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.GroupSet1.SuspendLayout()
        Me.GroupSet2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.cmbtur)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.cmbkart)
        Me.GroupSet1.Controls.Add(Me.lblkod)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.txtborc)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Controls.Add(Me.txtalacak)
        Me.GroupSet1.Controls.Add(Me.btnekle)
        Me.GroupSet1.Controls.Add(Me.btnsatirsil)
        Me.GroupSet1.Location = New System.Drawing.Point(8, 8)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(600, 104)
        Me.GroupSet1.Text = "Satır"
        Me.GroupSet1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.Text = "Hesap Türü :"
        Me.Label1.TabIndex = 1
        '
        'cmbtur
        '
        Me.cmbtur.Location = New System.Drawing.Point(95, 19)
        Me.cmbtur.Name = "cmbtur"
        Me.cmbtur.Size = New System.Drawing.Size(140, 21)
        Me.cmbtur.TabIndex = 2
        Me.cmbtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(245, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 20)
        Me.Label2.Text = "Hesap :"
        Me.Label2.TabIndex = 3
        '
        'cmbkart
        '
        Me.cmbkart.Location = New System.Drawing.Point(300, 19)
        Me.cmbkart.Name = "cmbkart"
        Me.cmbkart.Size = New System.Drawing.Size(290, 21)
        Me.cmbkart.TabIndex = 4
        Me.cmbkart.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbkart.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        '
        'lblkod
        '
        Me.lblkod.Location = New System.Drawing.Point(300, 44)
        Me.lblkod.Name = "lblkod"
        Me.lblkod.Size = New System.Drawing.Size(120, 20)
        Me.lblkod.Text = ""
        Me.lblkod.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.Text = "Borç :"
        Me.Label3.TabIndex = 6
        '
        'txtborc
        '
        Me.txtborc.Location = New System.Drawing.Point(95, 69)
        Me.txtborc.Name = "txtborc"
        Me.txtborc.Size = New System.Drawing.Size(110, 20)
        Me.txtborc.TabIndex = 7
        Me.txtborc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(215, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 20)
        Me.Label4.Text = "Alacak :"
        Me.Label4.TabIndex = 8
        '
        'txtalacak
        '
        Me.txtalacak.Location = New System.Drawing.Point(270, 69)
        Me.txtalacak.Name = "txtalacak"
        Me.txtalacak.Size = New System.Drawing.Size(110, 20)
        Me.txtalacak.TabIndex = 9
        Me.txtalacak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnekle
        '
        Me.btnekle.Location = New System.Drawing.Point(390, 67)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(95, 25)
        Me.btnekle.Text = "Ekle"
        Me.btnekle.TabIndex = 10
        '
        'btnsatirsil
        '
        Me.btnsatirsil.Location = New System.Drawing.Point(490, 67)
        Me.btnsatirsil.Name = "btnsatirsil"
        Me.btnsatirsil.Size = New System.Drawing.Size(100, 25)
        Me.btnsatirsil.Text = "Satırı Sil"
        Me.btnsatirsil.TabIndex = 11
        '
        'lv1
        '
        Me.lv1.Location = New System.Drawing.Point(8, 118)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(600, 180)
        Me.lv1.TabIndex = 12
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.MultiSelect = False
        Me.lv1.View = System.Windows.Forms.View.Details
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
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
        Me.GroupSet2.Controls.Add(Me.lblborctop)
        Me.GroupSet2.Controls.Add(Me.Label9)
        Me.GroupSet2.Controls.Add(Me.lblalacaktop)
        Me.GroupSet2.Location = New System.Drawing.Point(8, 304)
        Me.GroupSet2.Name = "GroupSet2"
        Me.GroupSet2.Size = New System.Drawing.Size(600, 104)
        Me.GroupSet2.Text = "Fiş"
        Me.GroupSet2.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 20)
        Me.Label5.Text = "Tarih :"
        Me.Label5.TabIndex = 14
        '
        'dttarih
        '
        Me.dttarih.Location = New System.Drawing.Point(95, 19)
        Me.dttarih.Name = "dttarih"
        Me.dttarih.Size = New System.Drawing.Size(120, 20)
        Me.dttarih.TabIndex = 15
        Me.dttarih.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(225, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 20)
        Me.Label6.Text = "Belge No :"
        Me.Label6.TabIndex = 16
        '
        'txtbelgeno
        '
        Me.txtbelgeno.Location = New System.Drawing.Point(300, 19)
        Me.txtbelgeno.Name = "txtbelgeno"
        Me.txtbelgeno.Size = New System.Drawing.Size(150, 20)
        Me.txtbelgeno.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 20)
        Me.Label7.Text = "Açıklama :"
        Me.Label7.TabIndex = 18
        '
        'txtaciklama
        '
        Me.txtaciklama.Location = New System.Drawing.Point(95, 45)
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(490, 20)
        Me.txtaciklama.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 20)
        Me.Label8.Text = "Borç Toplam :"
        Me.Label8.TabIndex = 20
        '
        'lblborctop
        '
        Me.lblborctop.Location = New System.Drawing.Point(95, 74)
        Me.lblborctop.Name = "lblborctop"
        Me.lblborctop.Size = New System.Drawing.Size(120, 20)
        Me.lblborctop.Text = "0,00"
        Me.lblborctop.TabIndex = 21
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(225, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 20)
        Me.Label9.Text = "Alacak Toplam :"
        Me.Label9.TabIndex = 22
        '
        'lblalacaktop
        '
        Me.lblalacaktop.Location = New System.Drawing.Point(320, 74)
        Me.lblalacaktop.Name = "lblalacaktop"
        Me.lblalacaktop.Size = New System.Drawing.Size(120, 20)
        Me.lblalacaktop.Text = "0,00"
        Me.lblalacaktop.TabIndex = 23
        '
        'btnyeni
        '
        Me.btnyeni.Location = New System.Drawing.Point(8, 416)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(105, 28)
        Me.btnyeni.Text = "Yeni"
        Me.btnyeni.TabIndex = 24
        '
        'btnkaydet
        '
        Me.btnkaydet.Location = New System.Drawing.Point(118, 416)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Size = New System.Drawing.Size(105, 28)
        Me.btnkaydet.Text = "Kaydet"
        Me.btnkaydet.TabIndex = 25
        '
        'btnvazgec
        '
        Me.btnvazgec.Location = New System.Drawing.Point(228, 416)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Size = New System.Drawing.Size(105, 28)
        Me.btnvazgec.Text = "Vazgeç"
        Me.btnvazgec.TabIndex = 26
        '
        'btnkapat
        '
        Me.btnkapat.Location = New System.Drawing.Point(503, 416)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(105, 28)
        Me.btnkapat.Text = "Kapat"
        Me.btnkapat.TabIndex = 27
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Location = New System.Drawing.Point(8, 450)
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(600, 20)
        Me.tl_mesaj.Text = "İşlem Bekleniyor.."
        Me.tl_mesaj.TabIndex = 28
        '
        'lblgrpint
        '
        Me.lblgrpint.Location = New System.Drawing.Point(0, 0)
        Me.lblgrpint.Name = "lblgrpint"
        Me.lblgrpint.Size = New System.Drawing.Size(10, 20)
        Me.lblgrpint.Text = "0"
        Me.lblgrpint.TabIndex = 29
        Me.lblgrpint.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Hesap Türü"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Kod"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Hesap"
        Me.ColumnHeader3.Width = 200
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Borç"
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Alacak"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "grpint"
        Me.ColumnHeader6.Width = 0
        '
        'frm_chcokmahsup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(616, 474)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.GroupSet2)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.tl_mesaj)
        Me.Controls.Add(Me.lblgrpint)
        Me.Name = "frm_chcokmahsup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Çoklu Mahsup Fişi"
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.GroupSet2.ResumeLayout(False)
        Me.GroupSet2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbtur As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbkart As System.Windows.Forms.ComboBox
    Friend WithEvents lblkod As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtborc As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtalacak As System.Windows.Forms.TextBox
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents btnsatirsil As System.Windows.Forms.Button
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents GroupSet2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dttarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtbelgeno As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblborctop As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblalacaktop As System.Windows.Forms.Label
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents tl_mesaj As System.Windows.Forms.Label
    Friend WithEvents lblgrpint As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
End Class
