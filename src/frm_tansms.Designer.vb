<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_tansms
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_tansms))
        Me.GroupSet1 = New System.Windows.Forms.GroupBox()
        Me.chksfr = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtgsm = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtdestekkod = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtsunucu = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtsunucuad = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtsifre = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtkulad = New System.Windows.Forms.TextBox()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tl_mesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupSet1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupSet1
        '
        Me.GroupSet1.Controls.Add(Me.chksfr)
        Me.GroupSet1.Controls.Add(Me.Label6)
        Me.GroupSet1.Controls.Add(Me.txtgsm)
        Me.GroupSet1.Controls.Add(Me.Label4)
        Me.GroupSet1.Controls.Add(Me.txtdestekkod)
        Me.GroupSet1.Controls.Add(Me.Label3)
        Me.GroupSet1.Controls.Add(Me.txtsunucu)
        Me.GroupSet1.Controls.Add(Me.Label2)
        Me.GroupSet1.Controls.Add(Me.txtsunucuad)
        Me.GroupSet1.Controls.Add(Me.Label1)
        Me.GroupSet1.Controls.Add(Me.txtsifre)
        Me.GroupSet1.Controls.Add(Me.Label20)
        Me.GroupSet1.Controls.Add(Me.txtkulad)
        Me.GroupSet1.Location = New System.Drawing.Point(7, 4)
        Me.GroupSet1.Name = "GroupSet1"
        Me.GroupSet1.Size = New System.Drawing.Size(378, 230)
        Me.GroupSet1.TabIndex = 11
        Me.GroupSet1.TabStop = False
        '
        'chksfr
        '
        Me.chksfr.AutoSize = True
        Me.chksfr.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.chksfr.Location = New System.Drawing.Point(90, 206)
        Me.chksfr.Name = "chksfr"
        Me.chksfr.Size = New System.Drawing.Size(90, 18)
        Me.chksfr.TabIndex = 157
        Me.chksfr.Text = "Şifre Göster"
        Me.chksfr.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(5, 178)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 17)
        Me.Label6.TabIndex = 156
        Me.Label6.Text = "Yetkili GSM :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtgsm
        '
        Me.txtgsm.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtgsm.Location = New System.Drawing.Point(90, 175)
        Me.txtgsm.MaxLength = 11
        Me.txtgsm.Name = "txtgsm"
        Me.txtgsm.Size = New System.Drawing.Size(276, 22)
        Me.txtgsm.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(5, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 17)
        Me.Label4.TabIndex = 154
        Me.Label4.Text = "Dst.Kodu :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtdestekkod
        '
        Me.txtdestekkod.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtdestekkod.Location = New System.Drawing.Point(90, 143)
        Me.txtdestekkod.MaxLength = 20
        Me.txtdestekkod.Name = "txtdestekkod"
        Me.txtdestekkod.Size = New System.Drawing.Size(276, 22)
        Me.txtdestekkod.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(5, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 17)
        Me.Label3.TabIndex = 152
        Me.Label3.Text = "Sunucu :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtsunucu
        '
        Me.txtsunucu.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsunucu.Location = New System.Drawing.Point(90, 111)
        Me.txtsunucu.MaxLength = 40
        Me.txtsunucu.Name = "txtsunucu"
        Me.txtsunucu.Size = New System.Drawing.Size(276, 22)
        Me.txtsunucu.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(5, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 17)
        Me.Label2.TabIndex = 150
        Me.Label2.Text = "Sunucu Adı :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtsunucuad
        '
        Me.txtsunucuad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsunucuad.Location = New System.Drawing.Point(90, 79)
        Me.txtsunucuad.MaxLength = 40
        Me.txtsunucuad.Name = "txtsunucuad"
        Me.txtsunucuad.Size = New System.Drawing.Size(276, 22)
        Me.txtsunucuad.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(5, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 17)
        Me.Label1.TabIndex = 148
        Me.Label1.Text = "Şifre :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtsifre
        '
        Me.txtsifre.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsifre.Location = New System.Drawing.Point(90, 47)
        Me.txtsifre.MaxLength = 40
        Me.txtsifre.Name = "txtsifre"
        Me.txtsifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtsifre.Size = New System.Drawing.Size(276, 22)
        Me.txtsifre.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(5, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 17)
        Me.Label20.TabIndex = 146
        Me.Label20.Text = "Kullanıcı :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtkulad
        '
        Me.txtkulad.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkulad.Location = New System.Drawing.Point(90, 15)
        Me.txtkulad.MaxLength = 40
        Me.txtkulad.Name = "txtkulad"
        Me.txtkulad.Size = New System.Drawing.Size(276, 22)
        Me.txtkulad.TabIndex = 0
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(226, 240)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkaydet.Size = New System.Drawing.Size(79, 30)
        Me.btnkaydet.TabIndex = 6
        Me.btnkaydet.Text = "&Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(311, 240)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnkapat.Size = New System.Drawing.Size(74, 30)
        Me.btnkapat.TabIndex = 7
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_mesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 277)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(392, 22)
        Me.StatusStrip1.TabIndex = 14
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tl_mesaj
        '
        Me.tl_mesaj.Name = "tl_mesaj"
        Me.tl_mesaj.Size = New System.Drawing.Size(67, 17)
        Me.tl_mesaj.Text = "Tanım yok."
        '
        'frm_tansms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(392, 299)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnkaydet)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupSet1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_tansms"
        Me.Text = "SMS Tanımları"
        Me.GroupSet1.ResumeLayout(False)
        Me.GroupSet1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupSet1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtkulad As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtgsm As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtdestekkod As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtsunucu As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtsunucuad As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtsifre As System.Windows.Forms.TextBox
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tl_mesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents chksfr As System.Windows.Forms.CheckBox
End Class
