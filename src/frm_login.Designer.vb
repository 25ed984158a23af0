<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_login
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_login))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkBH = New System.Windows.Forms.CheckBox()
        Me.cmbayargrp = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtsifre = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtkullanici = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbfirma = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tl_devam = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tl_kapat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tl_ayarlar = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlmesaj = New System.Windows.Forms.ToolStripLabel()
        Me.Labeldi = New System.Windows.Forms.Label()
        Me.Labeldisk = New System.Windows.Forms.Label()
        Me.lblsifrelen = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Panel1.Controls.Add(Me.chkBH)
        Me.Panel1.Controls.Add(Me.cmbayargrp)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtsifre)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtkullanici)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cmbfirma)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Location = New System.Drawing.Point(20, 114)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(464, 220)
        Me.Panel1.TabIndex = 0
        '
        'chkBH
        '
        Me.chkBH.AutoSize = True
        Me.chkBH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkBH.Location = New System.Drawing.Point(380, 159)
        Me.chkBH.Name = "chkBH"
        Me.chkBH.Size = New System.Drawing.Size(41, 17)
        Me.chkBH.TabIndex = 3
        Me.chkBH.Text = "BH"
        Me.chkBH.UseVisualStyleBackColor = True
        '
        'cmbayargrp
        '
        Me.cmbayargrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbayargrp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbayargrp.FormattingEnabled = True
        Me.cmbayargrp.Location = New System.Drawing.Point(103, 32)
        Me.cmbayargrp.Name = "cmbayargrp"
        Me.cmbayargrp.Size = New System.Drawing.Size(133, 24)
        Me.cmbayargrp.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(17, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 21)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Grup :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsifre
        '
        Me.txtsifre.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtsifre.Location = New System.Drawing.Point(103, 130)
        Me.txtsifre.Name = "txtsifre"
        Me.txtsifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtsifre.Size = New System.Drawing.Size(318, 23)
        Me.txtsifre.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(17, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 21)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Şifre :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtkullanici
        '
        Me.txtkullanici.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtkullanici.Location = New System.Drawing.Point(103, 98)
        Me.txtkullanici.Name = "txtkullanici"
        Me.txtkullanici.Size = New System.Drawing.Size(318, 23)
        Me.txtkullanici.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(17, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 21)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Kullanıcı :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbfirma
        '
        Me.cmbfirma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbfirma.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbfirma.FormattingEnabled = True
        Me.cmbfirma.Location = New System.Drawing.Point(103, 65)
        Me.cmbfirma.Name = "cmbfirma"
        Me.cmbfirma.Size = New System.Drawing.Size(318, 24)
        Me.cmbfirma.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(17, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Firma :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.tl_devam, Me.ToolStripSeparator2, Me.tl_kapat, Me.ToolStripSeparator3, Me.ToolStripDropDownButton1, Me.tlmesaj})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 189)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(464, 31)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.TabStop = True
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'tl_devam
        '
        Me.tl_devam.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tl_devam.Image = CType(resources.GetObject("tl_devam.Image"), System.Drawing.Image)
        Me.tl_devam.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tl_devam.Name = "tl_devam"
        Me.tl_devam.Size = New System.Drawing.Size(72, 28)
        Me.tl_devam.Text = "Devam"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'tl_kapat
        '
        Me.tl_kapat.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tl_kapat.Image = CType(resources.GetObject("tl_kapat.Image"), System.Drawing.Image)
        Me.tl_kapat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tl_kapat.Name = "tl_kapat"
        Me.tl_kapat.Size = New System.Drawing.Size(65, 28)
        Me.tl_kapat.Text = "Kapat"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tl_ayarlar})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(37, 28)
        Me.ToolStripDropDownButton1.Text = "ToolStripDropDownButton1"
        '
        'tl_ayarlar
        '
        Me.tl_ayarlar.Image = CType(resources.GetObject("tl_ayarlar.Image"), System.Drawing.Image)
        Me.tl_ayarlar.Name = "tl_ayarlar"
        Me.tl_ayarlar.Size = New System.Drawing.Size(144, 22)
        Me.tl_ayarlar.Text = "Genel Ayarlar"
        '
        'tlmesaj
        '
        Me.tlmesaj.Name = "tlmesaj"
        Me.tlmesaj.Size = New System.Drawing.Size(20, 28)
        Me.tlmesaj.Text = "V6"
        '
        'Labeldi
        '
        Me.Labeldi.AutoSize = True
        Me.Labeldi.Location = New System.Drawing.Point(76, 92)
        Me.Labeldi.Name = "Labeldi"
        Me.Labeldi.Size = New System.Drawing.Size(13, 13)
        Me.Labeldi.TabIndex = 1
        Me.Labeldi.Text = "0"
        Me.Labeldi.Visible = False
        '
        'Labeldisk
        '
        Me.Labeldisk.AutoSize = True
        Me.Labeldisk.Location = New System.Drawing.Point(113, 90)
        Me.Labeldisk.Name = "Labeldisk"
        Me.Labeldisk.Size = New System.Drawing.Size(13, 13)
        Me.Labeldisk.TabIndex = 2
        Me.Labeldisk.Text = "0"
        Me.Labeldisk.Visible = False
        '
        'lblsifrelen
        '
        Me.lblsifrelen.AutoSize = True
        Me.lblsifrelen.Location = New System.Drawing.Point(164, 80)
        Me.lblsifrelen.Name = "lblsifrelen"
        Me.lblsifrelen.Size = New System.Drawing.Size(13, 13)
        Me.lblsifrelen.TabIndex = 3
        Me.lblsifrelen.Text = "0"
        Me.lblsifrelen.Visible = False
        '
        'frm_login
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(496, 343)
        Me.Controls.Add(Me.lblsifrelen)
        Me.Controls.Add(Me.Labeldisk)
        Me.Controls.Add(Me.Labeldi)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zeta Petworks-6"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents tl_devam As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents tl_kapat As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton1 As ToolStripDropDownButton
    Friend WithEvents tl_ayarlar As ToolStripMenuItem
    Friend WithEvents chkBH As CheckBox
    Friend WithEvents cmbayargrp As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtsifre As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtkullanici As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbfirma As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents tlmesaj As ToolStripLabel
    Friend WithEvents Labeldi As Label
    Friend WithEvents Labeldisk As Label
    Friend WithEvents lblsifrelen As Label
End Class
