<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_mavardtahgel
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
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbtur = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbkart = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblkod = New System.Windows.Forms.Label()
        Me.lblbakiye = New System.Windows.Forms.Label()
        Me.GroupSet2 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtbelgeno = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtaciklama = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txttutar = New System.Windows.Forms.TextBox()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.tl_mesaj = New System.Windows.Forms.Label()
        Me.lblislemid = New System.Windows.Forms.Label()
        Me.lblvkasa = New System.Windows.Forms.Label()
        Me.lblvpersonel = New System.Windows.Forms.Label()
        Me.lblvrdid = New System.Windows.Forms.Label()
        Me.lblprskod = New System.Windows.Forms.Label()
        Me.lblne = New System.Windows.Forms.Label()
        Me.GroupSet1.SuspendLayout()
        Me.GroupSet2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.Label10)
        Me.GroupSet1.Controls.Add(Me.cmbtur)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.cmbkart)
        Me.GroupSet1.Controls.Add(Me.Label5)
        Me.GroupSet1.Controls.Add(Me.lblkod)
        Me.GroupSet1.Controls.Add(Me.lblbakiye)
        Me.GroupSet1.Location = New System.Drawing.Point(8, 8)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(410, 110)
        Me.GroupSet1.Text = "İşlem"
        Me.GroupSet1.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 20)
        Me.Label10.Text = "İşlem Türü :"
        Me.Label10.TabIndex = 1
        '
        'cmbtur
        '
        Me.cmbtur.Location = New System.Drawing.Point(115, 19)
        Me.cmbtur.Name = "cmbtur"
        Me.cmbtur.Size = New System.Drawing.Size(170, 21)
        Me.cmbtur.TabIndex = 2
        Me.cmbtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.Text = "Kart :"
        Me.Label3.TabIndex = 3
        '
        'cmbkart
        '
        Me.cmbkart.Location = New System.Drawing.Point(115, 47)
        Me.cmbkart.Name = "cmbkart"
        Me.cmbkart.Size = New System.Drawing.Size(280, 21)
        Me.cmbkart.TabIndex = 4
        Me.cmbkart.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbkart.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.Text = "Kod / Bakiye :"
        Me.Label5.TabIndex = 5
        '
        'lblkod
        '
        Me.lblkod.Location = New System.Drawing.Point(115, 78)
        Me.lblkod.Name = "lblkod"
        Me.lblkod.Size = New System.Drawing.Size(120, 20)
        Me.lblkod.Text = "0"
        Me.lblkod.TabIndex = 6
        '
        'lblbakiye
        '
        Me.lblbakiye.Location = New System.Drawing.Point(240, 78)
        Me.lblbakiye.Name = "lblbakiye"
        Me.lblbakiye.Size = New System.Drawing.Size(150, 20)
        Me.lblbakiye.Text = "0"
        Me.lblbakiye.TabIndex = 7
        '
        'GroupSet2
        '
        Me.GroupSet2.Controls.Add(Me.Label15)
        Me.GroupSet2.Controls.Add(Me.txtbelgeno)
        Me.GroupSet2.Controls.Add(Me.Label12)
        Me.GroupSet2.Controls.Add(Me.txtaciklama)
        Me.GroupSet2.Controls.Add(Me.Label14)
        Me.GroupSet2.Controls.Add(Me.txttutar)
        Me.GroupSet2.Location = New System.Drawing.Point(8, 124)
        Me.GroupSet2.Name = "GroupSet2"
        Me.GroupSet2.Size = New System.Drawing.Size(410, 110)
        Me.GroupSet2.Text = "Belge"
        Me.GroupSet2.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(10, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 20)
        Me.Label15.Text = "Belge No :"
        Me.Label15.TabIndex = 9
        '
        'txtbelgeno
        '
        Me.txtbelgeno.Location = New System.Drawing.Point(115, 19)
        Me.txtbelgeno.Name = "txtbelgeno"
        Me.txtbelgeno.Size = New System.Drawing.Size(150, 20)
        Me.txtbelgeno.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(10, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 20)
        Me.Label12.Text = "Açıklama :"
        Me.Label12.TabIndex = 11
        '
        'txtaciklama
        '
        Me.txtaciklama.Location = New System.Drawing.Point(115, 47)
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(280, 20)
        Me.txtaciklama.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 78)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 20)
        Me.Label14.Text = "Tutar :"
        Me.Label14.TabIndex = 13
        '
        'txttutar
        '
        Me.txttutar.Location = New System.Drawing.Point(115, 75)
        Me.txttutar.Name = "txttutar"
        Me.txttutar.Size = New System.Drawing.Size(150, 20)
        Me.txttutar.TabIndex = 14
        Me.txttutar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnkaydet
        '
        Me.btnkaydet.Location = New System.Drawing.Point(212, 242)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Size = New System.Drawing.Size(100, 28)
        Me.btnkaydet.Text = "Kaydet"
        Me.btnkaydet.TabIndex = 15
        '
        'btnkapat
        '
        Me.btnkapat.Location = New System.Drawing.Point(318, 242)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(100, 28)
        Me.btnkapat.Text = "Kapat"
        Me.btnkapat.TabIndex = 16
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Location = New System.Drawing.Point(8, 278)
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(410, 20)
        Me.tl_mesaj.Text = ".."
        Me.tl_mesaj.TabIndex = 17
        '
        'lblislemid
        '
        Me.lblislemid.Location = New System.Drawing.Point(0, 0)
        Me.lblislemid.Name = "lblislemid"
        Me.lblislemid.Size = New System.Drawing.Size(10, 20)
        Me.lblislemid.Text = "0"
        Me.lblislemid.TabIndex = 18
        Me.lblislemid.Visible = False
        '
        'lblvkasa
        '
        Me.lblvkasa.Location = New System.Drawing.Point(0, 0)
        Me.lblvkasa.Name = "lblvkasa"
        Me.lblvkasa.Size = New System.Drawing.Size(10, 20)
        Me.lblvkasa.Text = "0"
        Me.lblvkasa.TabIndex = 19
        Me.lblvkasa.Visible = False
        '
        'lblvpersonel
        '
        Me.lblvpersonel.Location = New System.Drawing.Point(0, 0)
        Me.lblvpersonel.Name = "lblvpersonel"
        Me.lblvpersonel.Size = New System.Drawing.Size(10, 20)
        Me.lblvpersonel.Text = "0"
        Me.lblvpersonel.TabIndex = 20
        Me.lblvpersonel.Visible = False
        '
        'lblvrdid
        '
        Me.lblvrdid.Location = New System.Drawing.Point(0, 0)
        Me.lblvrdid.Name = "lblvrdid"
        Me.lblvrdid.Size = New System.Drawing.Size(10, 20)
        Me.lblvrdid.Text = "0"
        Me.lblvrdid.TabIndex = 21
        Me.lblvrdid.Visible = False
        '
        'lblprskod
        '
        Me.lblprskod.Location = New System.Drawing.Point(0, 0)
        Me.lblprskod.Name = "lblprskod"
        Me.lblprskod.Size = New System.Drawing.Size(10, 20)
        Me.lblprskod.Text = "0"
        Me.lblprskod.TabIndex = 22
        Me.lblprskod.Visible = False
        '
        'lblne
        '
        Me.lblne.Location = New System.Drawing.Point(0, 0)
        Me.lblne.Name = "lblne"
        Me.lblne.Size = New System.Drawing.Size(10, 20)
        Me.lblne.Text = "CH"
        Me.lblne.TabIndex = 23
        Me.lblne.Visible = False
        '
        'frm_mavardtahgel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(426, 300)
        Me.Controls.Add(Me.GroupSet1)
        Me.Controls.Add(Me.GroupSet2)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.tl_mesaj)
        Me.Controls.Add(Me.lblislemid)
        Me.Controls.Add(Me.lblvkasa)
        Me.Controls.Add(Me.lblvpersonel)
        Me.Controls.Add(Me.lblvrdid)
        Me.Controls.Add(Me.lblprskod)
        Me.Controls.Add(Me.lblne)
        Me.KeyPreview = True
        Me.Name = "frm_mavardtahgel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Market Vardiyası Tahsilat ve Gelir"
        Me.GroupSet2.ResumeLayout(False)
        Me.GroupSet2.PerformLayout()
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbtur As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbkart As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblkod As System.Windows.Forms.Label
    Friend WithEvents lblbakiye As System.Windows.Forms.Label
    Friend WithEvents GroupSet2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtbelgeno As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtaciklama As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txttutar As System.Windows.Forms.TextBox
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents tl_mesaj As System.Windows.Forms.Label
    Friend WithEvents lblislemid As System.Windows.Forms.Label
    Friend WithEvents lblvkasa As System.Windows.Forms.Label
    Friend WithEvents lblvpersonel As System.Windows.Forms.Label
    Friend WithEvents lblvrdid As System.Windows.Forms.Label
    Friend WithEvents lblprskod As System.Windows.Forms.Label
    Friend WithEvents lblne As System.Windows.Forms.Label
End Class
