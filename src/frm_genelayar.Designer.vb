<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_genelayar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_genelayar))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btnfirmaekle = New System.Windows.Forms.Button()
        Me.btndevir = New System.Windows.Forms.Button()
        Me.btnlisans = New System.Windows.Forms.Button()
        Me.btnaktive = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.btnhakkinda = New System.Windows.Forms.Button()
        Me.lbldiskno = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 232)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(550, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(113, 17)
        Me.ToolStripStatusLabel1.Text = "Örnek Bilişim"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(165, 17)
        Me.ToolStripStatusLabel3.Text = "0555 010 00 01 - 010 00 02"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel4.Text = "|"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(114, 17)
        Me.ToolStripStatusLabel5.Text = "www.ornekbilisim.example"
        '
        'btnfirmaekle
        '
        Me.btnfirmaekle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnfirmaekle.Location = New System.Drawing.Point(8, 88)
        Me.btnfirmaekle.Name = "btnfirmaekle"
        Me.btnfirmaekle.Size = New System.Drawing.Size(175, 50)
        Me.btnfirmaekle.TabIndex = 2
        Me.btnfirmaekle.Text = "Firma Ekle / Kaldır"
        Me.btnfirmaekle.UseVisualStyleBackColor = True
        '
        'btndevir
        '
        Me.btndevir.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btndevir.Location = New System.Drawing.Point(188, 88)
        Me.btndevir.Name = "btndevir"
        Me.btndevir.Size = New System.Drawing.Size(175, 50)
        Me.btndevir.TabIndex = 3
        Me.btndevir.Text = "Devir İşlemleri"
        Me.btndevir.UseVisualStyleBackColor = True
        '
        'btnlisans
        '
        Me.btnlisans.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnlisans.Location = New System.Drawing.Point(368, 88)
        Me.btnlisans.Name = "btnlisans"
        Me.btnlisans.Size = New System.Drawing.Size(175, 50)
        Me.btnlisans.TabIndex = 4
        Me.btnlisans.Text = "Lisans İşlemleri"
        Me.btnlisans.UseVisualStyleBackColor = True
        '
        'btnaktive
        '
        Me.btnaktive.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnaktive.Location = New System.Drawing.Point(8, 149)
        Me.btnaktive.Name = "btnaktive"
        Me.btnaktive.Size = New System.Drawing.Size(175, 50)
        Me.btnaktive.TabIndex = 5
        Me.btnaktive.Text = "Aktivasyon"
        Me.btnaktive.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnkapat.Location = New System.Drawing.Point(368, 149)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Size = New System.Drawing.Size(175, 50)
        Me.btnkapat.TabIndex = 9
        Me.btnkapat.Text = "Kapat"
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'btnhakkinda
        '
        Me.btnhakkinda.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnhakkinda.Location = New System.Drawing.Point(188, 149)
        Me.btnhakkinda.Name = "btnhakkinda"
        Me.btnhakkinda.Size = New System.Drawing.Size(175, 50)
        Me.btnhakkinda.TabIndex = 8
        Me.btnhakkinda.Text = "Örnek Petworks-6 Ürünü Hakkında"
        Me.btnhakkinda.UseVisualStyleBackColor = True
        '
        'lbldiskno
        '
        Me.lbldiskno.AutoSize = True
        Me.lbldiskno.Location = New System.Drawing.Point(72, 206)
        Me.lbldiskno.Name = "lbldiskno"
        Me.lbldiskno.Size = New System.Drawing.Size(13, 13)
        Me.lbldiskno.TabIndex = 10
        Me.lbldiskno.Text = "0"
        Me.lbldiskno.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(550, 61)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'frm_genelayar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 254)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbldiskno)
        Me.Controls.Add(Me.btnkapat)
        Me.Controls.Add(Me.btnhakkinda)
        Me.Controls.Add(Me.btnaktive)
        Me.Controls.Add(Me.btnlisans)
        Me.Controls.Add(Me.btndevir)
        Me.Controls.Add(Me.btnfirmaekle)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_genelayar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Örnek Petworks-6 / Genel Ayarlar"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnfirmaekle As System.Windows.Forms.Button
    Friend WithEvents btndevir As System.Windows.Forms.Button
    Friend WithEvents btnlisans As System.Windows.Forms.Button
    Friend WithEvents btnaktive As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents btnhakkinda As System.Windows.Forms.Button
    Friend WithEvents lbldiskno As System.Windows.Forms.Label
End Class
