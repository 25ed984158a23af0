<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_aktivite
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_aktivite))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Labelbilgi = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btndogrula = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtak2 = New System.Windows.Forms.TextBox()
        Me.txtak1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblak = New System.Windows.Forms.Label()
        Me.lbldiskno = New System.Windows.Forms.Label()
        Me.lblzaman = New System.Windows.Forms.Label()
        Me.cmbfirma = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmmpaylas = New System.Windows.Forms.Button()
        Me.rdsun1 = New System.Windows.Forms.RadioButton()
        Me.rdsun2 = New System.Windows.Forms.RadioButton()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(103, 283)
        Me.PictureBox1.TabIndex = 199
        Me.PictureBox1.TabStop = False
        '
        'Labelbilgi
        '
        Me.Labelbilgi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Labelbilgi.Location = New System.Drawing.Point(122, 11)
        Me.Labelbilgi.Name = "Labelbilgi"
        Me.Labelbilgi.Size = New System.Drawing.Size(367, 45)
        Me.Labelbilgi.TabIndex = 201
        Me.Labelbilgi.Text = "Aktivasyon İşlemi İle"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(103, 261)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(395, 22)
        Me.StatusStrip1.TabIndex = 202
        Me.StatusStrip1.Text = "Aktivasyon"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(69, 17)
        Me.ToolStripStatusLabel1.Text = " Aktivasyon"
        '
        'btndogrula
        '
        Me.btndogrula.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btndogrula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btndogrula.Image = CType(resources.GetObject("btndogrula.Image"), System.Drawing.Image)
        Me.btndogrula.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btndogrula.Location = New System.Drawing.Point(321, 224)
        Me.btndogrula.Name = "btndogrula"
        Me.btndogrula.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btndogrula.Size = New System.Drawing.Size(88, 33)
        Me.btndogrula.TabIndex = 205
        Me.btndogrula.Text = "&Doğrula"
        Me.btndogrula.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btndogrula.UseVisualStyleBackColor = False
        '
        'btnkapat
        '
        Me.btnkapat.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(415, 223)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.btnkapat.Size = New System.Drawing.Size(75, 34)
        Me.btnkapat.TabIndex = 206
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtak2)
        Me.GroupBox2.Controls.Add(Me.txtak1)
        Me.GroupBox2.Location = New System.Drawing.Point(125, 148)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(365, 53)
        Me.GroupBox2.TabIndex = 204
        Me.GroupBox2.TabStop = False
        '
        'txtak2
        '
        Me.txtak2.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtak2.Location = New System.Drawing.Point(188, 13)
        Me.txtak2.Name = "txtak2"
        Me.txtak2.Size = New System.Drawing.Size(147, 31)
        Me.txtak2.TabIndex = 1
        '
        'txtak1
        '
        Me.txtak1.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtak1.Location = New System.Drawing.Point(35, 13)
        Me.txtak1.Name = "txtak1"
        Me.txtak1.Size = New System.Drawing.Size(147, 31)
        Me.txtak1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblak)
        Me.GroupBox1.Location = New System.Drawing.Point(125, 94)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(365, 53)
        Me.GroupBox1.TabIndex = 203
        Me.GroupBox1.TabStop = False
        '
        'lblak
        '
        Me.lblak.Font = New System.Drawing.Font("Courier New", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblak.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblak.Location = New System.Drawing.Point(10, 14)
        Me.lblak.Name = "lblak"
        Me.lblak.Size = New System.Drawing.Size(345, 30)
        Me.lblak.TabIndex = 0
        Me.lblak.Text = "00000-00000"
        Me.lblak.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbldiskno
        '
        Me.lbldiskno.AutoSize = True
        Me.lbldiskno.Location = New System.Drawing.Point(140, 227)
        Me.lbldiskno.Name = "lbldiskno"
        Me.lbldiskno.Size = New System.Drawing.Size(13, 13)
        Me.lbldiskno.TabIndex = 207
        Me.lbldiskno.Text = "0"
        Me.lbldiskno.Visible = False
        '
        'lblzaman
        '
        Me.lblzaman.AutoSize = True
        Me.lblzaman.Location = New System.Drawing.Point(159, 227)
        Me.lblzaman.Name = "lblzaman"
        Me.lblzaman.Size = New System.Drawing.Size(13, 13)
        Me.lblzaman.TabIndex = 208
        Me.lblzaman.Text = "0"
        Me.lblzaman.Visible = False
        '
        'cmbfirma
        '
        Me.cmbfirma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbfirma.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbfirma.FormattingEnabled = True
        Me.cmbfirma.Location = New System.Drawing.Point(125, 69)
        Me.cmbfirma.Name = "cmbfirma"
        Me.cmbfirma.Size = New System.Drawing.Size(299, 24)
        Me.cmbfirma.TabIndex = 209
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(430, 68)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 26)
        Me.Button1.TabIndex = 210
        Me.Button1.Text = "Devam"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmmpaylas
        '
        Me.cmmpaylas.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmmpaylas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmmpaylas.Image = CType(resources.GetObject("cmmpaylas.Image"), System.Drawing.Image)
        Me.cmmpaylas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmmpaylas.Location = New System.Drawing.Point(125, 224)
        Me.cmmpaylas.Name = "cmmpaylas"
        Me.cmmpaylas.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.cmmpaylas.Size = New System.Drawing.Size(88, 33)
        Me.cmmpaylas.TabIndex = 211
        Me.cmmpaylas.Text = "Paylaş"
        Me.cmmpaylas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmmpaylas.UseVisualStyleBackColor = False
        '
        'rdsun1
        '
        Me.rdsun1.AutoSize = True
        Me.rdsun1.Checked = True
        Me.rdsun1.Location = New System.Drawing.Point(128, 204)
        Me.rdsun1.Name = "rdsun1"
        Me.rdsun1.Size = New System.Drawing.Size(71, 17)
        Me.rdsun1.TabIndex = 212
        Me.rdsun1.TabStop = True
        Me.rdsun1.Text = "Sunucu-1"
        Me.rdsun1.UseVisualStyleBackColor = True
        '
        'rdsun2
        '
        Me.rdsun2.AutoSize = True
        Me.rdsun2.Location = New System.Drawing.Point(205, 204)
        Me.rdsun2.Name = "rdsun2"
        Me.rdsun2.Size = New System.Drawing.Size(71, 17)
        Me.rdsun2.TabIndex = 213
        Me.rdsun2.Text = "Sunucu-2"
        Me.rdsun2.UseVisualStyleBackColor = True
        '
        'frm_aktivite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(498, 283)
        Me.Controls.Add(Me.rdsun2)
        Me.Controls.Add(Me.rdsun1)
        Me.Controls.Add(Me.cmmpaylas)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cmbfirma)
        Me.Controls.Add(Me.lblzaman)
        Me.Controls.Add(Me.lbldiskno)
        Me.Controls.Add(Me.btndogrula)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Labelbilgi)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_aktivite"
        Me.Text = "Norvale Aktivasyon"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Labelbilgi As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btndogrula As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtak2 As System.Windows.Forms.TextBox
    Friend WithEvents txtak1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblak As System.Windows.Forms.Label
    Friend WithEvents lbldiskno As System.Windows.Forms.Label
    Friend WithEvents lblzaman As System.Windows.Forms.Label
    Friend WithEvents cmbfirma As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmmpaylas As System.Windows.Forms.Button
    Friend WithEvents rdsun1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdsun2 As System.Windows.Forms.RadioButton
End Class
