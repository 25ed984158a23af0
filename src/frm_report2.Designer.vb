<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_report2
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
        Me.C1R = New C1.Win.C1Report.C1Report()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblrapmesaj = New System.Windows.Forms.ToolStripStatusLabel()
        Me.C1PrintPreviewControl1 = New C1.Win.C1Preview.C1PrintPreviewControl()
        Me.lbislemtur = New System.Windows.Forms.Label()
        CType(Me.C1R, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.C1PrintPreviewControl1.PreviewPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1PrintPreviewControl1.PreviewPane.SuspendLayout()
        Me.C1PrintPreviewControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'C1R
        '
        Me.C1R.ReportName = "C1R"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblrapmesaj})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 537)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(886, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblrapmesaj
        '
        Me.lblrapmesaj.Name = "lblrapmesaj"
        Me.lblrapmesaj.Size = New System.Drawing.Size(0, 17)
        '
        'C1PrintPreviewControl1
        '
        Me.C1PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1PrintPreviewControl1.Location = New System.Drawing.Point(0, 0)
        Me.C1PrintPreviewControl1.Name = "C1PrintPreviewControl1"
        Me.C1PrintPreviewControl1.NavigationPanelVisible = False
        Me.C1PrintPreviewControl1.OutlineViewCaption = "Çıktı"
        Me.C1PrintPreviewControl1.ThumbnailViewCaption = "Sayfalar"
        '
        '
        '
        Me.C1PrintPreviewControl1.PreviewPane.Controls.Add(Me.lbislemtur)
        Me.C1PrintPreviewControl1.PreviewPane.IntegrateExternalTools = True
        Me.C1PrintPreviewControl1.PreviewPane.TabIndex = 0
        Me.C1PrintPreviewControl1.PreviewPane.ZoomMode = CType(0, C1.Win.C1Preview.ZoomModeEnum)
        Me.C1PrintPreviewControl1.Size = New System.Drawing.Size(886, 537)
        Me.C1PrintPreviewControl1.TabIndex = 2
        Me.C1PrintPreviewControl1.Text = "Zeta Rapor"
        '
        'lbislemtur
        '
        Me.lbislemtur.AutoSize = True
        Me.lbislemtur.Location = New System.Drawing.Point(74, 50)
        Me.lbislemtur.Name = "lbislemtur"
        Me.lbislemtur.Size = New System.Drawing.Size(13, 13)
        Me.lbislemtur.TabIndex = 4
        Me.lbislemtur.Text = "0"
        Me.lbislemtur.Visible = False
        '
        'frm_report2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(886, 559)
        Me.Controls.Add(Me.C1PrintPreviewControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "frm_report2"
        Me.Text = "Rapor"
        CType(Me.C1R, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.C1PrintPreviewControl1.PreviewPane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1PrintPreviewControl1.PreviewPane.ResumeLayout(False)
        Me.C1PrintPreviewControl1.PreviewPane.PerformLayout()
        Me.C1PrintPreviewControl1.ResumeLayout(False)
        Me.C1PrintPreviewControl1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1R As C1.Win.C1Report.C1Report
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblrapmesaj As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents C1PrintPreviewControl1 As C1.Win.C1Preview.C1PrintPreviewControl
    Friend WithEvents lbislemtur As System.Windows.Forms.Label
End Class
