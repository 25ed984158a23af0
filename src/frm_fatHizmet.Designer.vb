<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_fatHizmet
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
        Me.cmbch = New System.Windows.Forms.ComboBox()
        Me.lblchkod = New System.Windows.Forms.Label()
        Me.lblchbakiye = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtfatno = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtozelkod = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dttarih = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtvade = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
        Me.GroupSet2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbgg = New System.Windows.Forms.ComboBox()
        Me.lblggkod = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtsatiraciklama = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtmiktar = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtbfiyat = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtkdv = New System.Windows.Forms.TextBox()
        Me.btnekle = New System.Windows.Forms.Button()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xggkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xggadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaciklamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xbfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkdvx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkdvtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblaratoplam = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblkdvtoplam = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblgeneltoplam = New System.Windows.Forms.Label()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnvazgec = New System.Windows.Forms.Button()
        Me.btnsil = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.tl_mesaj = New System.Windows.Forms.Label()
        Me.lblfatid = New System.Windows.Forms.Label()
        Me.lblilkchkod = New System.Windows.Forms.Label()
        Me.lblchgrpint = New System.Windows.Forms.Label()
        Me.lbldurum = New System.Windows.Forms.Label()
        Me.GroupSet1.SuspendLayout()
        Me.GroupSet2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.cmbch)
        Me.GroupSet1.Controls.Add(Me.lblchkod)
        Me.GroupSet1.Controls.Add(Me.lblchbakiye)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.txtfatno)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.txtozelkod)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Controls.Add(Me.dttarih)
        Me.GroupSet1.Controls.Add(Me.Label5)
        Me.GroupSet1.Controls.Add(Me.dtvade)
        Me.GroupSet1.Controls.Add(Me.Label6)
        Me.GroupSet1.Controls.Add(Me.txtaciklama)
        Me.GroupSet1.Location = New System.Drawing.Point(8, 8)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(430, 190)
        Me.GroupSet1.Text = "Fatura Bilgileri"
        Me.GroupSet1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.Text = "Satıcı C/H :"
        Me.Label1.TabIndex = 1
        '
        'cmbch
        '
        Me.cmbch.Location = New System.Drawing.Point(105, 19)
        Me.cmbch.Name = "cmbch"
        Me.cmbch.Size = New System.Drawing.Size(310, 21)
        Me.cmbch.TabIndex = 2
        Me.cmbch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        '
        'lblchkod
        '
        Me.lblchkod.Location = New System.Drawing.Point(105, 43)
        Me.lblchkod.Name = "lblchkod"
        Me.lblchkod.Size = New System.Drawing.Size(120, 20)
        Me.lblchkod.Text = "0"
        Me.lblchkod.TabIndex = 3
        '
        'lblchbakiye
        '
        Me.lblchbakiye.Location = New System.Drawing.Point(230, 43)
        Me.lblchbakiye.Name = "lblchbakiye"
        Me.lblchbakiye.Size = New System.Drawing.Size(185, 20)
        Me.lblchbakiye.Text = "0"
        Me.lblchbakiye.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 20)
        Me.Label2.Text = "Fatura No :"
        Me.Label2.TabIndex = 5
        '
        'txtfatno
        '
        Me.txtfatno.Location = New System.Drawing.Point(105, 65)
        Me.txtfatno.Name = "txtfatno"
        Me.txtfatno.Size = New System.Drawing.Size(120, 20)
        Me.txtfatno.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(230, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 20)
        Me.Label3.Text = "Özel Kod :"
        Me.Label3.TabIndex = 7
        '
        'txtozelkod
        '
        Me.txtozelkod.Location = New System.Drawing.Point(300, 65)
        Me.txtozelkod.Name = "txtozelkod"
        Me.txtozelkod.Size = New System.Drawing.Size(115, 20)
        Me.txtozelkod.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 20)
        Me.Label4.Text = "Fatura Tarihi :"
        Me.Label4.TabIndex = 9
        '
        'dttarih
        '
        Me.dttarih.Location = New System.Drawing.Point(105, 93)
        Me.dttarih.Name = "dttarih"
        Me.dttarih.Size = New System.Drawing.Size(120, 20)
        Me.dttarih.TabIndex = 10
        Me.dttarih.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(230, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 20)
        Me.Label5.Text = "Vade :"
        Me.Label5.TabIndex = 11
        '
        'dtvade
        '
        Me.dtvade.Location = New System.Drawing.Point(300, 93)
        Me.dtvade.Name = "dtvade"
        Me.dtvade.Size = New System.Drawing.Size(115, 20)
        Me.dtvade.TabIndex = 12
        Me.dtvade.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 20)
        Me.Label6.Text = "Açıklama :"
        Me.Label6.TabIndex = 13
        '
        'txtaciklama
        '
        Me.txtaciklama.Location = New System.Drawing.Point(105, 121)
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(310, 20)
        Me.txtaciklama.TabIndex = 14
        '
        'GroupSet2
        '
        Me.GroupSet2.Controls.Add(Me.Label7)
        Me.GroupSet2.Controls.Add(Me.cmbgg)
        Me.GroupSet2.Controls.Add(Me.lblggkod)
        Me.GroupSet2.Controls.Add(Me.Label8)
        Me.GroupSet2.Controls.Add(Me.txtsatiraciklama)
        Me.GroupSet2.Controls.Add(Me.Label9)
        Me.GroupSet2.Controls.Add(Me.txtmiktar)
        Me.GroupSet2.Controls.Add(Me.Label10)
        Me.GroupSet2.Controls.Add(Me.txtbfiyat)
        Me.GroupSet2.Controls.Add(Me.Label11)
        Me.GroupSet2.Controls.Add(Me.txtkdv)
        Me.GroupSet2.Controls.Add(Me.btnekle)
        Me.GroupSet2.Location = New System.Drawing.Point(444, 8)
        Me.GroupSet2.Name = "GroupSet2"
        Me.GroupSet2.Size = New System.Drawing.Size(430, 190)
        Me.GroupSet2.Text = "Hizmet Satırı"
        Me.GroupSet2.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 20)
        Me.Label7.Text = "Gider Kartı :"
        Me.Label7.TabIndex = 16
        '
        'cmbgg
        '
        Me.cmbgg.Location = New System.Drawing.Point(105, 19)
        Me.cmbgg.Name = "cmbgg"
        Me.cmbgg.Size = New System.Drawing.Size(310, 21)
        Me.cmbgg.TabIndex = 17
        Me.cmbgg.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbgg.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        '
        'lblggkod
        '
        Me.lblggkod.Location = New System.Drawing.Point(105, 43)
        Me.lblggkod.Name = "lblggkod"
        Me.lblggkod.Size = New System.Drawing.Size(120, 20)
        Me.lblggkod.Text = "0"
        Me.lblggkod.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 20)
        Me.Label8.Text = "Açıklama :"
        Me.Label8.TabIndex = 19
        '
        'txtsatiraciklama
        '
        Me.txtsatiraciklama.Location = New System.Drawing.Point(105, 65)
        Me.txtsatiraciklama.Name = "txtsatiraciklama"
        Me.txtsatiraciklama.Size = New System.Drawing.Size(310, 20)
        Me.txtsatiraciklama.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 20)
        Me.Label9.Text = "Miktar :"
        Me.Label9.TabIndex = 21
        '
        'txtmiktar
        '
        Me.txtmiktar.Location = New System.Drawing.Point(105, 93)
        Me.txtmiktar.Name = "txtmiktar"
        Me.txtmiktar.Size = New System.Drawing.Size(100, 20)
        Me.txtmiktar.TabIndex = 22
        Me.txtmiktar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(215, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 20)
        Me.Label10.Text = "Birim Fiyat :"
        Me.Label10.TabIndex = 23
        '
        'txtbfiyat
        '
        Me.txtbfiyat.Location = New System.Drawing.Point(300, 93)
        Me.txtbfiyat.Name = "txtbfiyat"
        Me.txtbfiyat.Size = New System.Drawing.Size(115, 20)
        Me.txtbfiyat.TabIndex = 24
        Me.txtbfiyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 124)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 20)
        Me.Label11.Text = "KDV % :"
        Me.Label11.TabIndex = 25
        '
        'txtkdv
        '
        Me.txtkdv.Location = New System.Drawing.Point(105, 121)
        Me.txtkdv.Name = "txtkdv"
        Me.txtkdv.Size = New System.Drawing.Size(100, 20)
        Me.txtkdv.TabIndex = 26
        Me.txtkdv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnekle
        '
        Me.btnekle.Location = New System.Drawing.Point(300, 150)
        Me.btnekle.Name = "btnekle"
        Me.btnekle.Size = New System.Drawing.Size(115, 28)
        Me.btnekle.Text = "Satır Ekle"
        Me.btnekle.TabIndex = 27
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xggkodx, Me.xggadx, Me.xaciklamax, Me.xmiktarx, Me.xbfiyatx, Me.xkdvx, Me.xtutarx, Me.xkdvtutarx})
        Me.lv1.Location = New System.Drawing.Point(8, 204)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(866, 200)
        Me.lv1.TabIndex = 28
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        Me.lv1.MultiSelect = False
        '
        'xggkodx
        '
        Me.xggkodx.Name = "xggkodx"
        Me.xggkodx.Text = "Gider Kodu"
        Me.xggkodx.Width = 80
        '
        'xggadx
        '
        Me.xggadx.Name = "xggadx"
        Me.xggadx.Text = "Gider Kartı"
        Me.xggadx.Width = 180
        '
        'xaciklamax
        '
        Me.xaciklamax.Name = "xaciklamax"
        Me.xaciklamax.Text = "Açıklama"
        Me.xaciklamax.Width = 200
        '
        'xmiktarx
        '
        Me.xmiktarx.Name = "xmiktarx"
        Me.xmiktarx.Text = "Miktar"
        Me.xmiktarx.Width = 70
        Me.xmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xbfiyatx
        '
        Me.xbfiyatx.Name = "xbfiyatx"
        Me.xbfiyatx.Text = "Birim Fiyat"
        Me.xbfiyatx.Width = 90
        Me.xbfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xkdvx
        '
        Me.xkdvx.Name = "xkdvx"
        Me.xkdvx.Text = "KDV %"
        Me.xkdvx.Width = 60
        Me.xkdvx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xtutarx
        '
        Me.xtutarx.Name = "xtutarx"
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.Width = 90
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xkdvtutarx
        '
        Me.xkdvtutarx.Name = "xkdvtutarx"
        Me.xkdvtutarx.Text = "KDV"
        Me.xkdvtutarx.Width = 80
        Me.xkdvtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(560, 412)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Text = "Ara Toplam :"
        Me.Label12.TabIndex = 37
        '
        'lblaratoplam
        '
        Me.lblaratoplam.Location = New System.Drawing.Point(715, 412)
        Me.lblaratoplam.Name = "lblaratoplam"
        Me.lblaratoplam.Size = New System.Drawing.Size(155, 20)
        Me.lblaratoplam.Text = "0,00"
        Me.lblaratoplam.TabIndex = 38
        Me.lblaratoplam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(560, 436)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.Text = "KDV Toplam :"
        Me.Label13.TabIndex = 39
        '
        'lblkdvtoplam
        '
        Me.lblkdvtoplam.Location = New System.Drawing.Point(715, 436)
        Me.lblkdvtoplam.Name = "lblkdvtoplam"
        Me.lblkdvtoplam.Size = New System.Drawing.Size(155, 20)
        Me.lblkdvtoplam.Text = "0,00"
        Me.lblkdvtoplam.TabIndex = 40
        Me.lblkdvtoplam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(560, 460)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.Text = "Genel Toplam :"
        Me.Label14.TabIndex = 41
        '
        'lblgeneltoplam
        '
        Me.lblgeneltoplam.Location = New System.Drawing.Point(715, 460)
        Me.lblgeneltoplam.Name = "lblgeneltoplam"
        Me.lblgeneltoplam.Size = New System.Drawing.Size(155, 20)
        Me.lblgeneltoplam.Text = "0,00"
        Me.lblgeneltoplam.TabIndex = 42
        Me.lblgeneltoplam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnyeni
        '
        Me.btnyeni.Location = New System.Drawing.Point(8, 412)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(95, 28)
        Me.btnyeni.Text = "Yeni"
        Me.btnyeni.TabIndex = 43
        '
        'btnkaydet
        '
        Me.btnkaydet.Location = New System.Drawing.Point(108, 412)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Size = New System.Drawing.Size(95, 28)
        Me.btnkaydet.Text = "Kaydet"
        Me.btnkaydet.TabIndex = 44
        '
        'btnvazgec
        '
        Me.btnvazgec.Location = New System.Drawing.Point(208, 412)
        Me.btnvazgec.Name = "btnvazgec"
        Me.btnvazgec.Size = New System.Drawing.Size(95, 28)
        Me.btnvazgec.Text = "Vazgeç"
        Me.btnvazgec.TabIndex = 45
        '
        'btnsil
        '
        Me.btnsil.Location = New System.Drawing.Point(308, 412)
        Me.btnsil.Name = "btnsil"
        Me.btnsil.Size = New System.Drawing.Size(95, 28)
        Me.btnsil.Text = "Sil"
        Me.btnsil.TabIndex = 46
        '
        'btnkapat
        '
        Me.btnkapat.Location = New System.Drawing.Point(408, 412)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(95, 28)
        Me.btnkapat.Text = "Kapat"
        Me.btnkapat.TabIndex = 47
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Location = New System.Drawing.Point(8, 460)
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(500, 20)
        Me.tl_mesaj.Text = ".."
        Me.tl_mesaj.TabIndex = 48
        '
        'lblfatid
        '
        Me.lblfatid.Location = New System.Drawing.Point(0, 0)
        Me.lblfatid.Name = "lblfatid"
        Me.lblfatid.Size = New System.Drawing.Size(10, 20)
        Me.lblfatid.Text = "0"
        Me.lblfatid.TabIndex = 49
        Me.lblfatid.Visible = False
        '
        'lblilkchkod
        '
        Me.lblilkchkod.Location = New System.Drawing.Point(0, 0)
        Me.lblilkchkod.Name = "lblilkchkod"
        Me.lblilkchkod.Size = New System.Drawing.Size(10, 20)
        Me.lblilkchkod.Text = "0"
        Me.lblilkchkod.TabIndex = 50
        Me.lblilkchkod.Visible = False
        '
        'lblchgrpint
        '
        Me.lblchgrpint.Location = New System.Drawing.Point(0, 0)
        Me.lblchgrpint.Name = "lblchgrpint"
        Me.lblchgrpint.Size = New System.Drawing.Size(10, 20)
        Me.lblchgrpint.Text = "0"
        Me.lblchgrpint.TabIndex = 51
        Me.lblchgrpint.Visible = False
        '
        'lbldurum
        '
        Me.lbldurum.Location = New System.Drawing.Point(0, 0)
        Me.lbldurum.Name = "lbldurum"
        Me.lbldurum.Size = New System.Drawing.Size(10, 20)
        Me.lbldurum.Text = "-"
        Me.lbldurum.TabIndex = 52
        Me.lbldurum.Visible = False
        '
        'frm_fatHizmet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(882, 490)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.GroupSet2)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lblaratoplam)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lblkdvtoplam)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblgeneltoplam)
        Me.Controls.Add(Me.btnyeni)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnvazgec)
        Me.Controls.Add(Me.btnsil)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.tl_mesaj)
        Me.Controls.Add(Me.lblfatid)
        Me.Controls.Add(Me.lblilkchkod)
        Me.Controls.Add(Me.lblchgrpint)
        Me.Controls.Add(Me.lbldurum)
        Me.KeyPreview = True
        Me.Name = "frm_fatHizmet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hizmet Alış Faturası"
        Me.GroupSet2.ResumeLayout(False)
        Me.GroupSet2.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbch As System.Windows.Forms.ComboBox
    Friend WithEvents lblchkod As System.Windows.Forms.Label
    Friend WithEvents lblchbakiye As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtfatno As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtozelkod As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dttarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtvade As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
    Friend WithEvents GroupSet2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbgg As System.Windows.Forms.ComboBox
    Friend WithEvents lblggkod As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtsatiraciklama As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtmiktar As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtbfiyat As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtkdv As System.Windows.Forms.TextBox
    Friend WithEvents btnekle As System.Windows.Forms.Button
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xggkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xggadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaciklamax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xbfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkdvx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkdvtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblaratoplam As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblkdvtoplam As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblgeneltoplam As System.Windows.Forms.Label
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnvazgec As System.Windows.Forms.Button
    Friend WithEvents btnsil As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents tl_mesaj As System.Windows.Forms.Label
    Friend WithEvents lblfatid As System.Windows.Forms.Label
    Friend WithEvents lblilkchkod As System.Windows.Forms.Label
    Friend WithEvents lblchgrpint As System.Windows.Forms.Label
    Friend WithEvents lbldurum As System.Windows.Forms.Label
End Class
