<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_akrkaranal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_akrkaranal))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tlmesaj1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbdonem = New System.Windows.Forms.ComboBox()
        Me.cmbgrp = New System.Windows.Forms.ComboBox()
        Me.btnyazdir = New System.Windows.Forms.Button()
        Me.btnhazirla = New System.Windows.Forms.Button()
        Me.btnkapat = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.img24 = New System.Windows.Forms.ImageList(Me.components)
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xturx = New System.Windows.Forms.ColumnHeader()
        Me.xa1x = New System.Windows.Forms.ColumnHeader()
        Me.xa2x = New System.Windows.Forms.ColumnHeader()
        Me.xa3x = New System.Windows.Forms.ColumnHeader()
        Me.xa4x = New System.Windows.Forms.ColumnHeader()
        Me.dt1 = New System.Windows.Forms.DateTimePicker()
        Me.dt2 = New System.Windows.Forms.DateTimePicker()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlmesaj1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 489)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(772, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tlmesaj1
        '
        Me.tlmesaj1.Name = "tlmesaj1"
        Me.tlmesaj1.Size = New System.Drawing.Size(103, 17)
        Me.tlmesaj1.Text = "Analiz Bekleniyor.."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbdonem)
        Me.GroupBox1.Controls.Add(Me.cmbgrp)
        Me.GroupBox1.Controls.Add(Me.btnyazdir)
        Me.GroupBox1.Controls.Add(Me.btnhazirla)
        Me.GroupBox1.Controls.Add(Me.btnkapat)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(758, 45)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'cmbdonem
        '
        Me.cmbdonem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbdonem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbdonem.FormattingEnabled = True
        Me.cmbdonem.Location = New System.Drawing.Point(269, 14)
        Me.cmbdonem.Name = "cmbdonem"
        Me.cmbdonem.Size = New System.Drawing.Size(119, 22)
        Me.cmbdonem.TabIndex = 211
        '
        'cmbgrp
        '
        Me.cmbgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgrp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbgrp.FormattingEnabled = True
        Me.cmbgrp.Location = New System.Drawing.Point(103, 14)
        Me.cmbgrp.Name = "cmbgrp"
        Me.cmbgrp.Size = New System.Drawing.Size(161, 22)
        Me.cmbgrp.TabIndex = 209
        '
        'btnyazdir
        '
        Me.btnyazdir.Image = CType(resources.GetObject("btnyazdir.Image"), System.Drawing.Image)
        Me.btnyazdir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyazdir.Location = New System.Drawing.Point(589, 11)
        Me.btnyazdir.Name = "btnyazdir"
        Me.btnyazdir.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnyazdir.Size = New System.Drawing.Size(84, 28)
        Me.btnyazdir.TabIndex = 207
        Me.btnyazdir.Text = "&Excell"
        Me.btnyazdir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyazdir.UseVisualStyleBackColor = True
        '
        'btnhazirla
        '
        Me.btnhazirla.Image = CType(resources.GetObject("btnhazirla.Image"), System.Drawing.Image)
        Me.btnhazirla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnhazirla.Location = New System.Drawing.Point(502, 11)
        Me.btnhazirla.Name = "btnhazirla"
        Me.btnhazirla.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnhazirla.Size = New System.Drawing.Size(84, 28)
        Me.btnhazirla.TabIndex = 205
        Me.btnhazirla.Text = "&Hazırla"
        Me.btnhazirla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnhazirla.UseVisualStyleBackColor = True
        '
        'btnkapat
        '
        Me.btnkapat.Image = CType(resources.GetObject("btnkapat.Image"), System.Drawing.Image)
        Me.btnkapat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkapat.Location = New System.Drawing.Point(676, 11)
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.btnkapat.Size = New System.Drawing.Size(77, 28)
        Me.btnkapat.TabIndex = 206
        Me.btnkapat.Text = "Kapa&t"
        Me.btnkapat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkapat.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(9, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 17)
        Me.Label4.TabIndex = 200
        Me.Label4.Text = "Grup/Dönem :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'img24
        '
        Me.img24.ImageStream = CType(resources.GetObject("img24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img24.TransparentColor = System.Drawing.Color.Transparent
        Me.img24.Images.SetKeyName(0, "p7_doc_import.png")
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xturx, Me.xa1x, Me.xa2x, Me.xa3x, Me.xa4x})
        Me.lv1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(7, 52)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(758, 427)
        Me.lv1.SmallImageList = Me.img24
        Me.lv1.TabIndex = 4
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'xturx
        '
        Me.xturx.Text = "Tür"
        Me.xturx.Width = 0
        '
        'xa1x
        '
        Me.xa1x.Text = "Açıklama"
        Me.xa1x.Width = 260
        '
        'xa2x
        '
        Me.xa2x.Text = "Miktar"
        Me.xa2x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xa2x.Width = 130
        '
        'xa3x
        '
        Me.xa3x.Text = "Tutar"
        Me.xa3x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xa3x.Width = 130
        '
        'xa4x
        '
        Me.xa4x.Text = "Alış Fiyatı"
        Me.xa4x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xa4x.Width = 130
        '
        'dt1
        '
        Me.dt1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt1.Location = New System.Drawing.Point(248, 401)
        Me.dt1.Name = "dt1"
        Me.dt1.Size = New System.Drawing.Size(86, 23)
        Me.dt1.TabIndex = 200
        Me.dt1.Visible = False
        '
        'dt2
        '
        Me.dt2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dt2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt2.Location = New System.Drawing.Point(340, 401)
        Me.dt2.Name = "dt2"
        Me.dt2.Size = New System.Drawing.Size(86, 23)
        Me.dt2.TabIndex = 201
        Me.dt2.Visible = False
        '
        'frm_akrkaranal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(772, 511)
        Me.Controls.Add(Me.dt2)
        Me.Controls.Add(Me.dt1)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_akrkaranal"
        Me.Text = "Akaryakıt Kar Analizi"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tlmesaj1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnyazdir As System.Windows.Forms.Button
    Friend WithEvents btnhazirla As System.Windows.Forms.Button
    Friend WithEvents btnkapat As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbgrp As System.Windows.Forms.ComboBox
    Friend WithEvents cmbdonem As System.Windows.Forms.ComboBox
    Friend WithEvents img24 As System.Windows.Forms.ImageList
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xa1x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xa2x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xa3x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xa4x As System.Windows.Forms.ColumnHeader
    Friend WithEvents dt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt2 As System.Windows.Forms.DateTimePicker
End Class
