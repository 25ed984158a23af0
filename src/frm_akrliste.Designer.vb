<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_akrliste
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
        Me.tstrip = New System.Windows.Forms.ToolStrip()
        Me.btnkapat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnyeni = New System.Windows.Forms.ToolStripButton()
        Me.btndetay = New System.Windows.Forms.ToolStripButton()
        Me.btnhardok = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlli_mesaj = New System.Windows.Forms.ToolStripLabel()
        Me.tv1 = New System.Windows.Forms.TreeView()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.xgrpx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xstkadx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarltx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xmiktarkgx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkdvx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xalisx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsat1x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xsat2x = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xotvx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xkapasitex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xminmikx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xotokodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xprjkodx = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvtoplam = New System.Windows.Forms.ListView()
        Me.xxaciklama = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.xxtoplam = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblilk = New System.Windows.Forms.Label()
        Me.tstrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstrip
        '
        Me.tstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnkapat, Me.ToolStripSeparator1, Me.btnyeni, Me.btndetay, Me.btnhardok, Me.ToolStripSeparator2, Me.tlli_mesaj})
        Me.tstrip.Location = New System.Drawing.Point(0, 0)
        Me.tstrip.Name = "tstrip"
        Me.tstrip.Size = New System.Drawing.Size(984, 25)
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
        'btnyeni
        '
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Text = "Yeni Stok Kartı"
        '
        'btndetay
        '
        Me.btndetay.Name = "btndetay"
        Me.btndetay.Text = "Kart Detayı"
        '
        'btnhardok
        '
        Me.btnhardok.Name = "btnhardok"
        Me.btnhardok.Text = "Hareket Dökümü"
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
        'tv1
        '
        Me.tv1.Dock = System.Windows.Forms.DockStyle.Left
        Me.tv1.HideSelection = False
        Me.tv1.Location = New System.Drawing.Point(0, 25)
        Me.tv1.Name = "tv1"
        Me.tv1.Size = New System.Drawing.Size(200, 536)
        Me.tv1.TabIndex = 1
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xgrpx, Me.xkodx, Me.xstkadx, Me.xmiktarltx, Me.xmiktarkgx, Me.xkdvx, Me.xalisx, Me.xsat1x, Me.xsat2x, Me.xotvx, Me.xkapasitex, Me.xminmikx, Me.xotokodx, Me.xprjkodx})
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(200, 25)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(784, 436)
        Me.lv1.TabIndex = 2
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'columns
        '
        Me.xgrpx.Text = "Grup"
        Me.xgrpx.Width = 100
        Me.xkodx.Text = "Stok Kodu"
        Me.xkodx.Width = 80
        Me.xstkadx.Text = "Stok Adı"
        Me.xstkadx.Width = 160
        Me.xmiktarltx.Text = "Miktar (Lt)"
        Me.xmiktarltx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarltx.Width = 90
        Me.xmiktarkgx.Text = "Miktar (Kg)"
        Me.xmiktarkgx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xmiktarkgx.Width = 90
        Me.xkdvx.Text = "KDV %"
        Me.xkdvx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xalisx.Text = "Alış Fiyatı"
        Me.xalisx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xalisx.Width = 80
        Me.xsat1x.Text = "Satış Fiyatı 1"
        Me.xsat1x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsat1x.Width = 80
        Me.xsat2x.Text = "Satış Fiyatı 2"
        Me.xsat2x.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xsat2x.Width = 80
        Me.xotvx.Text = "Birim ÖTV"
        Me.xotvx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xkapasitex.Text = "Tank Kapasitesi"
        Me.xkapasitex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xkapasitex.Width = 90
        Me.xminmikx.Text = "Min.Miktar"
        Me.xminmikx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xotokodx.Text = "Otomasyon Kodu"
        Me.xotokodx.Width = 90
        Me.xprjkodx.Text = "Proje Kodu"
        '
        'lvtoplam
        '
        Me.lvtoplam.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.xxaciklama, Me.xxtoplam})
        Me.lvtoplam.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lvtoplam.FullRowSelect = True
        Me.lvtoplam.Location = New System.Drawing.Point(200, 461)
        Me.lvtoplam.Name = "lvtoplam"
        Me.lvtoplam.Size = New System.Drawing.Size(784, 100)
        Me.lvtoplam.TabIndex = 3
        Me.lvtoplam.UseCompatibleStateImageBehavior = False
        Me.lvtoplam.View = System.Windows.Forms.View.Details
        Me.xxaciklama.Text = "Açıklama"
        Me.xxaciklama.Width = 160
        Me.xxtoplam.Text = "Toplam"
        Me.xxtoplam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.xxtoplam.Width = 140
        '
        'lblilk
        '
        Me.lblilk.Location = New System.Drawing.Point(0, 0)
        Me.lblilk.Name = "lblilk"
        Me.lblilk.Size = New System.Drawing.Size(10, 10)
        Me.lblilk.Text = "0"
        Me.lblilk.Visible = False
        '
        'frm_akrliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.lv1)
        Me.Controls.Add(Me.lvtoplam)
        Me.Controls.Add(Me.tv1)
        Me.Controls.Add(Me.tstrip)
        Me.Controls.Add(Me.lblilk)
        Me.KeyPreview = True
        Me.Name = "frm_akrliste"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Akaryakıt Stok Listesi"
        Me.tstrip.ResumeLayout(False)
        Me.tstrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tstrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnkapat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnyeni As System.Windows.Forms.ToolStripButton
    Friend WithEvents btndetay As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnhardok As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlli_mesaj As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tv1 As System.Windows.Forms.TreeView
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents xgrpx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xstkadx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarltx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xmiktarkgx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkdvx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xalisx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsat1x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xsat2x As System.Windows.Forms.ColumnHeader
    Friend WithEvents xotvx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xkapasitex As System.Windows.Forms.ColumnHeader
    Friend WithEvents xminmikx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xotokodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents xprjkodx As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvtoplam As System.Windows.Forms.ListView
    Friend WithEvents xxaciklama As System.Windows.Forms.ColumnHeader
    Friend WithEvents xxtoplam As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblilk As System.Windows.Forms.Label
End Class
