<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_stokhrkfis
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
        Me.cmbstoktur = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbislem = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbdepo = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbkarsitur = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbkarsikart = New System.Windows.Forms.ComboBox()
        Me.lblkarsikod = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dttarih = New System.Windows.Forms.DateTimePicker()
        Me.txtbelgeno = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
        Me.GroupSet2 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbstok = New System.Windows.Forms.ComboBox()
        Me.lblstkkod = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtmiktar = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtbfiyat = New System.Windows.Forms.TextBox()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.lblguncelal = New System.Windows.Forms.Label()
        Me.lblguncelsat = New System.Windows.Forms.Label()
        Me.lblgrpint = New System.Windows.Forms.Label()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgalx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgsatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xgrpx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbltoplam = New System.Windows.Forms.Label()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.tl_mesaj = New System.Windows.Forms.Label()
        Me.lblfisid = New System.Windows.Forms.Label()
        Me.GroupSet1.SuspendLayout()
        Me.GroupSet2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.cmbstoktur)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.cmbislem)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.cmbdepo)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Controls.Add(Me.cmbkarsitur)
        Me.GroupSet1.Controls.Add(Me.Label5)
        Me.GroupSet1.Controls.Add(Me.cmbkarsikart)
        Me.GroupSet1.Controls.Add(Me.lblkarsikod)
        Me.GroupSet1.Controls.Add(Me.Label6)
        Me.GroupSet1.Controls.Add(Me.dttarih)
        Me.GroupSet1.Controls.Add(Me.txtbelgeno)
        Me.GroupSet1.Controls.Add(Me.Label7)
        Me.GroupSet1.Controls.Add(Me.txtaciklama)
        Me.GroupSet1.Location = New System.Drawing.Point(8, 8)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(430, 220)
        Me.GroupSet1.Text = "Fiş Bilgileri"
        Me.GroupSet1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Text = "Stok Türü :"
        Me.Label1.TabIndex = 1
        '
        'cmbstoktur
        '
        Me.cmbstoktur.Location = New System.Drawing.Point(115, 19)
        Me.cmbstoktur.Name = "cmbstoktur"
        Me.cmbstoktur.Size = New System.Drawing.Size(140, 21)
        Me.cmbstoktur.TabIndex = 2
        Me.cmbstoktur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.Text = "İşlem :"
        Me.Label2.TabIndex = 3
        '
        'cmbislem
        '
        Me.cmbislem.Location = New System.Drawing.Point(115, 47)
        Me.cmbislem.Name = "cmbislem"
        Me.cmbislem.Size = New System.Drawing.Size(140, 21)
        Me.cmbislem.TabIndex = 4
        Me.cmbislem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(265, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 20)
        Me.Label3.Text = "Depo :"
        Me.Label3.TabIndex = 5
        '
        'cmbdepo
        '
        Me.cmbdepo.Location = New System.Drawing.Point(320, 47)
        Me.cmbdepo.Name = "cmbdepo"
        Me.cmbdepo.Size = New System.Drawing.Size(95, 21)
        Me.cmbdepo.TabIndex = 6
        Me.cmbdepo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.Text = "Karşı Hesap Türü :"
        Me.Label4.TabIndex = 7
        '
        'cmbkarsitur
        '
        Me.cmbkarsitur.Location = New System.Drawing.Point(115, 75)
        Me.cmbkarsitur.Name = "cmbkarsitur"
        Me.cmbkarsitur.Size = New System.Drawing.Size(140, 21)
        Me.cmbkarsitur.TabIndex = 8
        Me.cmbkarsitur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.Text = "Karşı Hesap :"
        Me.Label5.TabIndex = 9
        '
        'cmbkarsikart
        '
        Me.cmbkarsikart.Location = New System.Drawing.Point(115, 103)
        Me.cmbkarsikart.Name = "cmbkarsikart"
        Me.cmbkarsikart.Size = New System.Drawing.Size(300, 21)
        Me.cmbkarsikart.TabIndex = 10
        Me.cmbkarsikart.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbkarsikart.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        '
        'lblkarsikod
        '
        Me.lblkarsikod.Location = New System.Drawing.Point(115, 127)
        Me.lblkarsikod.Name = "lblkarsikod"
        Me.lblkarsikod.Size = New System.Drawing.Size(150, 20)
        Me.lblkarsikod.Text = "0"
        Me.lblkarsikod.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.Text = "Tarih / Belge No :"
        Me.Label6.TabIndex = 12
        '
        'dttarih
        '
        Me.dttarih.Location = New System.Drawing.Point(115, 147)
        Me.dttarih.Name = "dttarih"
        Me.dttarih.Size = New System.Drawing.Size(140, 20)
        Me.dttarih.TabIndex = 13
        Me.dttarih.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'txtbelgeno
        '
        Me.txtbelgeno.Location = New System.Drawing.Point(265, 147)
        Me.txtbelgeno.Name = "txtbelgeno"
        Me.txtbelgeno.Size = New System.Drawing.Size(150, 20)
        Me.txtbelgeno.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 178)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.Text = "Açıklama :"
        Me.Label7.TabIndex = 15
        '
        'txtaciklama
        '
        Me.txtaciklama.Location = New System.Drawing.Point(115, 175)
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(300, 20)
        Me.txtaciklama.TabIndex = 16
        '
        'GroupSet2
        '
        Me.GroupSet2.Controls.Add(Me.Label8)
        Me.GroupSet2.Controls.Add(Me.cmbstok)
        Me.GroupSet2.Controls.Add(Me.lblstkkod)
        Me.GroupSet2.Controls.Add(Me.Label9)
        Me.GroupSet2.Controls.Add(Me.txtmiktar)
        Me.GroupSet2.Controls.Add(Me.Label10)
        Me.GroupSet2.Controls.Add(Me.txtbfiyat)
        Me.GroupSet2.Controls.Add(Me.btnekle)
        Me.GroupSet2.Controls.Add(Me.lblguncelal)
        Me.GroupSet2.Controls.Add(Me.lblguncelsat)
        Me.GroupSet2.Controls.Add(Me.lblgrpint)
        Me.GroupSet2.Location = New System.Drawing.Point(444, 8)
        Me.GroupSet2.Name = "GroupSet2"
        Me.GroupSet2.Size = New System.Drawing.Size(400, 220)
        Me.GroupSet2.Text = "Stok Satırı"
        Me.GroupSet2.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 20)
        Me.Label8.Text = "Stok :"
        Me.Label8.TabIndex = 18
        '
        'cmbstok
        '
        Me.cmbstok.Location = New System.Drawing.Point(105, 19)
        Me.cmbstok.Name = "cmbstok"
        Me.cmbstok.Size = New System.Drawing.Size(280, 21)
        Me.cmbstok.TabIndex = 19
        Me.cmbstok.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbstok.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        '
        'lblstkkod
        '
        Me.lblstkkod.Location = New System.Drawing.Point(105, 43)
        Me.lblstkkod.Name = "lblstkkod"
        Me.lblstkkod.Size = New System.Drawing.Size(150, 20)
        Me.lblstkkod.Text = "0"
        Me.lblstkkod.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 20)
        Me.Label9.Text = "Miktar :"
        Me.Label9.TabIndex = 21
        '
        'txtmiktar
        '
        Me.txtmiktar.Location = New System.Drawing.Point(105, 65)
        Me.txtmiktar.Name = "txtmiktar"
        Me.txtmiktar.Size = New System.Drawing.Size(120, 20)
        Me.txtmiktar.TabIndex = 22
        Me.txtmiktar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 20)
        Me.Label10.Text = "Birim Fiyat :"
        Me.Label10.TabIndex = 23
        '
        'txtbfiyat
        '
        Me.txtbfiyat.Location = New System.Drawing.Point(105, 93)
        Me.txtbfiyat.Name = "txtbfiyat"
        Me.txtbfiyat.Size = New System.Drawing.Size(120, 20)
        Me.txtbfiyat.TabIndex = 24
        Me.txtbfiyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnekle
        '
        Me.btnekle.Location = New System.Drawing.Point(270, 180)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(115, 28)
        Me.btnekle.Text = "Satır Ekle"
        Me.btnekle.TabIndex = 25
        '
        'lblguncelal
        '
        Me.lblguncelal.Location = New System.Drawing.Point(0, 0)
        Me.lblguncelal.Name = "lblguncelal"
        Me.lblguncelal.Size = New System.Drawing.Size(10, 20)
        Me.lblguncelal.Text = "0"
        Me.lblguncelal.TabIndex = 26
        Me.lblguncelal.Visible = False
        '
        'lblguncelsat
        '
        Me.lblguncelsat.Location = New System.Drawing.Point(0, 0)
        Me.lblguncelsat.Name = "lblguncelsat"
        Me.lblguncelsat.Size = New System.Drawing.Size(10, 20)
        Me.lblguncelsat.Text = "0"
        Me.lblguncelsat.TabIndex = 27
        Me.lblguncelsat.Visible = False
        '
        'lblgrpint
        '
        Me.lblgrpint.Location = New System.Drawing.Point(0, 0)
        Me.lblgrpint.Name = "lblgrpint"
        Me.lblgrpint.Size = New System.Drawing.Size(10, 20)
        Me.lblgrpint.Text = "0"
        Me.lblgrpint.TabIndex = 28
        Me.lblgrpint.Visible = False
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xkodx, Me.xadx, Me.xmiktarx, Me.xbfiyatx, Me.xtutarx, Me.xgalx, Me.xgsatx, Me.xgrpx})
        Me.lv1.Location = New System.Drawing.Point(8, 234)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(836, 200)
        Me.lv1.TabIndex = 29
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        Me.lv1.MultiSelect = False
        '
        'xkodx
        '
        Me.xkodx.Name = "xkodx"
        Me.xkodx.Text = "Stok Kodu"
        Me.xkodx.Width = 90
        '
        'xadx
        '
        Me.xadx.Name = "xadx"
        Me.xadx.Text = "Stok Adı"
        Me.xadx.Width = 220
        '
        'xmiktarx
        '
        Me.xmiktarx.Name = "xmiktarx"
        Me.xmiktarx.Text = "Miktar"
        Me.xmiktarx.Width = 80
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xbfiyatx
        '
        Me.xbfiyatx.Name = "xbfiyatx"
        Me.xbfiyatx.Text = "Birim Fiyat"
        Me.xbfiyatx.Width = 90
        Me.xbfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xtutarx
        '
        Me.xtutarx.Name = "xtutarx"
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.Width = 90
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xgalx
        '
        Me.xgalx.Name = "xgalx"
        Me.xgalx.Text = "Güncel Alış"
        Me.xgalx.Width = 80
        Me.xgalx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xgsatx
        '
        Me.xgsatx.Name = "xgsatx"
        Me.xgsatx.Text = "Güncel Satış"
        Me.xgsatx.Width = 80
        Me.xgsatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xgrpx
        '
        Me.xgrpx.Name = "xgrpx"
        Me.xgrpx.Text = "Grup"
        Me.xgrpx.Width = 50
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(600, 442)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 20)
        Me.Label11.Text = "Toplam :"
        Me.Label11.TabIndex = 38
        '
        'lbltoplam
        '
        Me.lbltoplam.Location = New System.Drawing.Point(705, 442)
        Me.lbltoplam.Name = "lbltoplam"
        Me.lbltoplam.Size = New System.Drawing.Size(139, 20)
        Me.lbltoplam.Text = "0,00"
        Me.lbltoplam.TabIndex = 39
        Me.lbltoplam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnyeni
        '
        Me.btnyeni.Location = New System.Drawing.Point(8, 442)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(100, 28)
        Me.btnyeni.Text = "Yeni"
        Me.btnyeni.TabIndex = 40
        '
        'btnkaydet
        '
        Me.btnkaydet.Location = New System.Drawing.Point(114, 442)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Size = New System.Drawing.Size(100, 28)
        Me.btnkaydet.Text = "Kaydet"
        Me.btnkaydet.TabIndex = 41
        '
        'btnvazgec
        '
        Me.btnvazgec.Location = New System.Drawing.Point(220, 442)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Size = New System.Drawing.Size(100, 28)
        Me.btnvazgec.Text = "Vazgeç"
        Me.btnvazgec.TabIndex = 42
        '
        'btnkapat
        '
        Me.btnkapat.Location = New System.Drawing.Point(326, 442)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(100, 28)
        Me.btnkapat.Text = "Kapat"
        Me.btnkapat.TabIndex = 43
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Location = New System.Drawing.Point(8, 478)
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(600, 20)
        Me.tl_mesaj.Text = ".."
        Me.tl_mesaj.TabIndex = 44
        '
        'lblfisid
        '
        Me.lblfisid.Location = New System.Drawing.Point(0, 0)
        Me.lblfisid.Name = "lblfisid"
        Me.lblfisid.Size = New System.Drawing.Size(10, 20)
        Me.lblfisid.Text = "0"
        Me.lblfisid.TabIndex = 45
        Me.lblfisid.Visible = False
        '
        'frm_stokhrkfis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(852, 502)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.GroupSet2)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lbltoplam)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.tl_mesaj)
        Me.Controls.Add(Me.lblfisid)
        Me.KeyPreview = True
        Me.Name = "frm_stokhrkfis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stok Hareket Fişi"
        Me.GroupSet2.ResumeLayout(False)
        Me.GroupSet2.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbstoktur As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbislem As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbdepo As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbkarsitur As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbkarsikart As System.Windows.Forms.ComboBox
    Friend WithEvents lblkarsikod As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dttarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtbelgeno As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
    Friend WithEvents GroupSet2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbstok As System.Windows.Forms.ComboBox
    Friend WithEvents lblstkkod As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtmiktar As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtbfiyat As System.Windows.Forms.TextBox
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents lblguncelal As System.Windows.Forms.Label
    Friend WithEvents lblguncelsat As System.Windows.Forms.Label
    Friend WithEvents lblgrpint As System.Windows.Forms.Label
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgalx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgsatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xgrpx As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbltoplam As System.Windows.Forms.Label
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents tl_mesaj As System.Windows.Forms.Label
    Friend WithEvents lblfisid As System.Windows.Forms.Label
End Class
