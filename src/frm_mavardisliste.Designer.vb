<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_mavardisliste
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
        Me.tstrip = New System.Windows.Forms.ToolStrip()
        Me.btnkapat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmbtur = New System.Windows.Forms.ToolStripComboBox()
        Me.btnyenile = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlli_mesaj = New System.Windows.Forms.ToolStripLabel()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xislemturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xodemeturx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtarihx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xchadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xggadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xprsadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xaciklamax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xislemidx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvdetay = New System.Windows.Forms.ListView()
        Me.xdkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdmiktarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdbirimx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdbfiyatx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xdtutarx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvtoplam = New System.Windows.Forms.ListView()
        Me.xxaciklama = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxtoplam = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblvrdid = New System.Windows.Forms.Label()
        Me.lblkasa = New System.Windows.Forms.Label()
        Me.lblvrddurum = New System.Windows.Forms.Label()
        Me.tstrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstrip
        '
        Me.tstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnkapat, Me.ToolStripSeparator1, Me.cmbtur, Me.btnyenile, Me.ToolStripSeparator2, Me.tlli_mesaj})
        Me.tstrip.Name = "tstrip"
        Me.tstrip.TabIndex = 0
        '
        'btnkapat
        '
        Me.btnkapat.Name = "btnkapat"
        Me.btnkapat.Text = "Kapat"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'cmbtur
        '
        Me.cmbtur.Name = "cmbtur"
        Me.cmbtur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtur.Size = New System.Drawing.Size(160, 25)
        '
        'btnyenile
        '
        Me.btnyenile.Name = "btnyenile"
        Me.btnyenile.Text = "Listele"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'tlli_mesaj
        '
        Me.tlli_mesaj.Name = "tlli_mesaj"
        Me.tlli_mesaj.Text = "..."
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xislemturx, Me.xodemeturx, Me.xtarihx, Me.xchkodx, Me.xchadx, Me.xggadx, Me.xtutarx, Me.xprsadx, Me.xaciklamax, Me.xislemidx})
        Me.lv1.Name = "lv1"
        Me.lv1.TabIndex = 7
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.MultiSelect = False
        '
        'xislemturx
        '
        Me.xislemturx.Name = "xislemturx"
        Me.xislemturx.Text = "İşlem Türü"
        Me.xislemturx.Width = 110
        '
        'xodemeturx
        '
        Me.xodemeturx.Name = "xodemeturx"
        Me.xodemeturx.Text = "Ödeme Türü"
        Me.xodemeturx.Width = 90
        '
        'xtarihx
        '
        Me.xtarihx.Name = "xtarihx"
        Me.xtarihx.Text = "Tarih"
        Me.xtarihx.Width = 110
        '
        'xchkodx
        '
        Me.xchkodx.Name = "xchkodx"
        Me.xchkodx.Text = "C/H Kodu"
        Me.xchkodx.Width = 70
        '
        'xchadx
        '
        Me.xchadx.Name = "xchadx"
        Me.xchadx.Text = "C/H Adı"
        Me.xchadx.Width = 150
        '
        'xggadx
        '
        Me.xggadx.Name = "xggadx"
        Me.xggadx.Text = "Gelir/Gider"
        Me.xggadx.Width = 110
        '
        'xtutarx
        '
        Me.xtutarx.Name = "xtutarx"
        Me.xtutarx.Text = "Tutar"
        Me.xtutarx.Width = 80
        Me.xtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xprsadx
        '
        Me.xprsadx.Name = "xprsadx"
        Me.xprsadx.Text = "Personel"
        Me.xprsadx.Width = 100
        '
        'xaciklamax
        '
        Me.xaciklamax.Name = "xaciklamax"
        Me.xaciklamax.Text = "Açıklama"
        Me.xaciklamax.Width = 150
        '
        'xislemidx
        '
        Me.xislemidx.Name = "xislemidx"
        Me.xislemidx.Text = "İşlem No"
        Me.xislemidx.Width = 90
        '
        'lvdetay
        '
        Me.lvdetay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xdkodx, Me.xdadx, Me.xdmiktarx, Me.xdbirimx, Me.xdbfiyatx, Me.xdtutarx})
        Me.lvdetay.Name = "lvdetay"
        Me.lvdetay.Size = New System.Drawing.Size(880, 110)
        Me.lvdetay.TabIndex = 18
        Me.lvdetay.FullRowSelect = True
        Me.lvdetay.GridLines = True
        Me.lvdetay.HideSelection = False
        Me.lvdetay.UseCompatibleStateImageBehavior = False
        Me.lvdetay.View = System.Windows.Forms.View.Details
        Me.lvdetay.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'xdkodx
        '
        Me.xdkodx.Name = "xdkodx"
        Me.xdkodx.Text = "Stok Kodu"
        Me.xdkodx.Width = 80
        '
        'xdadx
        '
        Me.xdadx.Name = "xdadx"
        Me.xdadx.Text = "Stok Adı"
        Me.xdadx.Width = 200
        '
        'xdmiktarx
        '
        Me.xdmiktarx.Name = "xdmiktarx"
        Me.xdmiktarx.Text = "Miktar"
        Me.xdmiktarx.Width = 70
        Me.xdmiktarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xdbirimx
        '
        Me.xdbirimx.Name = "xdbirimx"
        Me.xdbirimx.Text = "Birim"
        Me.xdbirimx.Width = 60
        '
        'xdbfiyatx
        '
        Me.xdbfiyatx.Name = "xdbfiyatx"
        Me.xdbfiyatx.Text = "Birim Fiyat"
        Me.xdbfiyatx.Width = 80
        Me.xdbfiyatx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'xdtutarx
        '
        Me.xdtutarx.Name = "xdtutarx"
        Me.xdtutarx.Text = "Tutar"
        Me.xdtutarx.Width = 80
        Me.xdtutarx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lvtoplam
        '
        Me.lvtoplam.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxaciklama, Me.xxtoplam})
        Me.lvtoplam.Name = "lvtoplam"
        Me.lvtoplam.Size = New System.Drawing.Size(880, 100)
        Me.lvtoplam.TabIndex = 25
        Me.lvtoplam.FullRowSelect = True
        Me.lvtoplam.GridLines = True
        Me.lvtoplam.HideSelection = False
        Me.lvtoplam.UseCompatibleStateImageBehavior = False
        Me.lvtoplam.View = System.Windows.Forms.View.Details
        Me.lvtoplam.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'xxaciklama
        '
        Me.xxaciklama.Name = "xxaciklama"
        Me.xxaciklama.Text = "Açıklama"
        Me.xxaciklama.Width = 160
        '
        'xxtoplam
        '
        Me.xxtoplam.Name = "xxtoplam"
        Me.xxtoplam.Text = "Toplam"
        Me.xxtoplam.Width = 140
        Me.xxtoplam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblvrdid
        '
        Me.lblvrdid.Location = New System.Drawing.Point(0, 0)
        Me.lblvrdid.Name = "lblvrdid"
        Me.lblvrdid.Size = New System.Drawing.Size(10, 10)
        Me.lblvrdid.Text = "0"
        Me.lblvrdid.TabIndex = 28
        Me.lblvrdid.Visible = False
        '
        'lblkasa
        '
        Me.lblkasa.Location = New System.Drawing.Point(0, 0)
        Me.lblkasa.Name = "lblkasa"
        Me.lblkasa.Size = New System.Drawing.Size(10, 10)
        Me.lblkasa.Text = "0"
        Me.lblkasa.TabIndex = 29
        Me.lblkasa.Visible = False
        '
        'lblvrddurum
        '
        Me.lblvrddurum.Location = New System.Drawing.Point(0, 0)
        Me.lblvrddurum.Name = "lblvrddurum"
        Me.lblvrddurum.Size = New System.Drawing.Size(10, 10)
        Me.lblvrddurum.Text = "A"
        Me.lblvrddurum.TabIndex = 30
        Me.lblvrddurum.Visible = False
        '
        'frm_mavardisliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(880, 560)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.tstrip)
        Me.Controls.Add(Me.lvdetay)
        Me.Controls.Add(Me.lvtoplam)
        Me.Controls.Add(Me.lblvrdid)
        Me.Controls.Add(Me.lblkasa)
        Me.Controls.Add(Me.lblvrddurum)
        Me.KeyPreview = True
        Me.Name = "frm_mavardisliste"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Market Vardiyası İşlemler Listesi"
        Me.tstrip.ResumeLayout(False)
        Me.tstrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tstrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnkapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmbtur As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents btnyenile As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlli_mesaj As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xislemturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xodemeturx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtarihx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xchadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xggadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprsadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xaciklamax As System.Windows.Forms.ColumnHeader
    Friend WithEvents xislemidx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvdetay As System.Windows.Forms.ListView
    Friend WithEvents xdkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdmiktarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdbirimx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdbfiyatx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xdtutarx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvtoplam As System.Windows.Forms.ListView
    Friend WithEvents xxaciklama As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxtoplam As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblvrdid As System.Windows.Forms.Label
    Friend WithEvents lblkasa As System.Windows.Forms.Label
    Friend WithEvents lblvrddurum As System.Windows.Forms.Label
End Class
