<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_kasaislem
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
        Me.lblkasa = New System.Windows.Forms.Label()
        Me.lbldoviz = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbislem = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbtur = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbkart = New System.Windows.Forms.ComboBox()
        Me.btnxc1 = New System.Windows.Forms.Button()
        Me.lblkod1 = New System.Windows.Forms.Label()
        Me.lblbakiye = New System.Windows.Forms.Label()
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
        Me.lblgrpint = New System.Windows.Forms.Label()
        Me.labelGon = New System.Windows.Forms.Label()
        Me.GroupSet1.SuspendLayout()
        Me.GroupSet2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.lblkasa)
        Me.GroupSet1.Controls.Add(Me.lbldoviz)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.cmbislem)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.cmbtur)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Controls.Add(Me.cmbkart)
        Me.GroupSet1.Controls.Add(Me.btnxc1)
        Me.GroupSet1.Controls.Add(Me.lblkod1)
        Me.GroupSet1.Controls.Add(Me.lblbakiye)
        Me.GroupSet1.Location = New System.Drawing.Point(8, 8)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(420, 150)
        Me.GroupSet1.Text = "İşlem"
        Me.GroupSet1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.Text = "Kasa :"
        Me.Label1.TabIndex = 1
        '
        'lblkasa
        '
        Me.lblkasa.Location = New System.Drawing.Point(125, 22)
        Me.lblkasa.Name = "lblkasa"
        Me.lblkasa.Size = New System.Drawing.Size(150, 20)
        Me.lblkasa.Text = "0"
        Me.lblkasa.TabIndex = 2
        '
        'lbldoviz
        '
        Me.lbldoviz.Location = New System.Drawing.Point(280, 22)
        Me.lbldoviz.Name = "lbldoviz"
        Me.lbldoviz.Size = New System.Drawing.Size(60, 20)
        Me.lbldoviz.Text = "TL"
        Me.lbldoviz.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.Text = "İşlem :"
        Me.Label2.TabIndex = 4
        '
        'cmbislem
        '
        Me.cmbislem.Location = New System.Drawing.Point(125, 47)
        Me.cmbislem.Name = "cmbislem"
        Me.cmbislem.Size = New System.Drawing.Size(150, 21)
        Me.cmbislem.TabIndex = 5
        Me.cmbislem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.Label3.Text = "Karşı Hesap Türü :"
        Me.Label3.TabIndex = 6
        '
        'cmbtur
        '
        Me.cmbtur.Location = New System.Drawing.Point(125, 75)
        Me.cmbtur.Name = "cmbtur"
        Me.cmbtur.Size = New System.Drawing.Size(150, 21)
        Me.cmbtur.TabIndex = 7
        Me.cmbtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 20)
        Me.Label4.Text = "Karşı Hesap :"
        Me.Label4.TabIndex = 8
        '
        'cmbkart
        '
        Me.cmbkart.Location = New System.Drawing.Point(125, 103)
        Me.cmbkart.Name = "cmbkart"
        Me.cmbkart.Size = New System.Drawing.Size(240, 21)
        Me.cmbkart.TabIndex = 9
        Me.cmbkart.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbkart.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        '
        'btnxc1
        '
        Me.btnxc1.Location = New System.Drawing.Point(370, 102)
        Me.btnxc1.Name = "btnxc1"
        Me.btnxc1.Size = New System.Drawing.Size(30, 23)
        Me.btnxc1.Text = "..."
        Me.btnxc1.TabIndex = 10
        '
        'lblkod1
        '
        Me.lblkod1.Location = New System.Drawing.Point(125, 128)
        Me.lblkod1.Name = "lblkod1"
        Me.lblkod1.Size = New System.Drawing.Size(120, 20)
        Me.lblkod1.Text = ""
        Me.lblkod1.TabIndex = 11
        '
        'lblbakiye
        '
        Me.lblbakiye.Location = New System.Drawing.Point(250, 128)
        Me.lblbakiye.Name = "lblbakiye"
        Me.lblbakiye.Size = New System.Drawing.Size(150, 20)
        Me.lblbakiye.Text = ""
        Me.lblbakiye.TabIndex = 12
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
        Me.GroupSet2.Location = New System.Drawing.Point(8, 164)
        Me.GroupSet2.Name = "GroupSet2"
        Me.GroupSet2.Size = New System.Drawing.Size(420, 140)
        Me.GroupSet2.Text = "Belge"
        Me.GroupSet2.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 20)
        Me.Label5.Text = "Tarih :"
        Me.Label5.TabIndex = 14
        '
        'dttarih
        '
        Me.dttarih.Location = New System.Drawing.Point(125, 19)
        Me.dttarih.Name = "dttarih"
        Me.dttarih.Size = New System.Drawing.Size(150, 20)
        Me.dttarih.TabIndex = 15
        Me.dttarih.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 20)
        Me.Label6.Text = "Belge No :"
        Me.Label6.TabIndex = 16
        '
        'txtbelgeno
        '
        Me.txtbelgeno.Location = New System.Drawing.Point(125, 47)
        Me.txtbelgeno.Name = "txtbelgeno"
        Me.txtbelgeno.Size = New System.Drawing.Size(150, 20)
        Me.txtbelgeno.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 20)
        Me.Label7.Text = "Açıklama :"
        Me.Label7.TabIndex = 18
        '
        'txtaciklama
        '
        Me.txtaciklama.Location = New System.Drawing.Point(125, 75)
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(275, 20)
        Me.txtaciklama.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 20)
        Me.Label8.Text = "Tutar :"
        Me.Label8.TabIndex = 20
        '
        'txttutar
        '
        Me.txttutar.Location = New System.Drawing.Point(125, 103)
        Me.txttutar.Name = "txttutar"
        Me.txttutar.Size = New System.Drawing.Size(150, 20)
        Me.txttutar.TabIndex = 21
        Me.txttutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnyeni
        '
        Me.btnyeni.Location = New System.Drawing.Point(8, 312)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(100, 28)
        Me.btnyeni.Text = "Yeni"
        Me.btnyeni.TabIndex = 22
        '
        'btnkaydet
        '
        Me.btnkaydet.Location = New System.Drawing.Point(114, 312)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Size = New System.Drawing.Size(100, 28)
        Me.btnkaydet.Text = "Kaydet"
        Me.btnkaydet.TabIndex = 23
        '
        'btnvazgec
        '
        Me.btnvazgec.Location = New System.Drawing.Point(220, 312)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Size = New System.Drawing.Size(100, 28)
        Me.btnvazgec.Text = "Vazgeç"
        Me.btnvazgec.TabIndex = 24
        '
        'btnkapat
        '
        Me.btnkapat.Location = New System.Drawing.Point(326, 312)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(100, 28)
        Me.btnkapat.Text = "Kapat"
        Me.btnkapat.TabIndex = 25
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Location = New System.Drawing.Point(8, 348)
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(420, 20)
        Me.tl_mesaj.Text = "İşlem Bekleniyor.."
        Me.tl_mesaj.TabIndex = 26
        '
        'lblgrpint
        '
        Me.lblgrpint.Location = New System.Drawing.Point(0, 0)
        Me.lblgrpint.Name = "lblgrpint"
        Me.lblgrpint.Size = New System.Drawing.Size(10, 20)
        Me.lblgrpint.Text = "0"
        Me.lblgrpint.TabIndex = 27
        Me.lblgrpint.Visible = False
        '
        'labelGon
        '
        Me.labelGon.Location = New System.Drawing.Point(0, 0)
        Me.labelGon.Name = "labelGon"
        Me.labelGon.Size = New System.Drawing.Size(10, 20)
        Me.labelGon.Text = "0"
        Me.labelGon.TabIndex = 28
        Me.labelGon.Visible = False
        '
        'frm_kasaislem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(436, 372)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.GroupSet2)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.tl_mesaj)
        Me.Controls.Add(Me.lblgrpint)
        Me.Controls.Add(Me.labelGon)
        Me.KeyPreview = True
        Me.Name = "frm_kasaislem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kasa İşlemi"
        Me.GroupSet2.ResumeLayout(False)
        Me.GroupSet2.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblkasa As System.Windows.Forms.Label
    Friend WithEvents lbldoviz As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbislem As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbtur As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbkart As System.Windows.Forms.ComboBox
    Friend WithEvents btnxc1 As System.Windows.Forms.Button
    Friend WithEvents lblkod1 As System.Windows.Forms.Label
    Friend WithEvents lblbakiye As System.Windows.Forms.Label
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
    Friend WithEvents lblgrpint As System.Windows.Forms.Label
    Friend WithEvents labelGon As System.Windows.Forms.Label
End Class
