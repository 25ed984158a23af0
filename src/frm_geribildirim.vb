''' <summary>
''' Switches between a browsing state and an editing state. On load it sets a fixed size, fills
''' cmbtur with four numbered categories, and opens in browsing state. xyeniset unlocks the input
''' group, save and cancel while locking lv1; xacilisset reverses each of those settings.
''' </summary>
Public Class frm_geribildirim

    Private Sub frm_geribildirim_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.Width = 758
        Me.Height = 448

        cmbtur.Items.Clear()
        cmbtur.Items.Add("01-Yazılım Geliştirme")
        cmbtur.Items.Add("02-Satış")
        cmbtur.Items.Add("03-Satış Sonrası Destek")
        cmbtur.Items.Add("04-Diğer")
        ' Preselects the first category, so cmbtur never starts empty.
        cmbtur.SelectedIndex = 0

        cmbiltur.Items.Clear()

        xacilisset()

    End Sub

    Public Sub xyeniset()
        btnkaydet.Enabled = True
        btnyeni.Enabled = False
        lv1.Enabled = False
        Groupset.Enabled = True
        btnvazgec.Enabled = True
        ' Any exception from moving focus is swallowed, so the state switch above still completes.
        Try
            cmbtur.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub xacilisset()
        btnkaydet.Enabled = False
        btnyeni.Enabled = True
        lv1.Enabled = True
        Groupset.Enabled = False
        btnvazgec.Enabled = False

    End Sub

    Private Sub btnkapat_Click(sender As System.Object, e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()

    End Sub
End Class
