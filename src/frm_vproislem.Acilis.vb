' On load, sizes the form to 720 by 500, hides PanPic2, calls otoayaroku, then fills Comboodeme
' with three payment types.
Partial Class frm_vproislem
    Inherits System.Windows.Forms.Form

    Private Sub frm_vproislem_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Width = 720
        Me.Height = 500
        PanPic2.Visible = False
        otoayaroku()
        Comboodeme.Items.Clear()
        Comboodeme.Items.Add("Nakit")
        Comboodeme.Items.Add("Kredi Kartı")
        Comboodeme.Items.Add("Veresiye")
        ' Index 0 preselects Nakit, the first item added.
        Comboodeme.SelectedIndex = 0

    End Sub

End Class
