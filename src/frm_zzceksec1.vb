''' <summary>
''' Collects a category from cmbtur, a date range and a date-type choice, then hands them to
''' frm_report3 and closes. Load fills the list and defaults the range; btngoster_Click reads the
''' selections in one pass.
''' </summary>
Public Class frm_zzceksec1
    ''' <summary>
    ''' Date-type filter passed to the report, set on each show click.
    ''' </summary>
    Dim tarihtipi As String
    Private Sub frm_zzceksec1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 292
        Me.Height = 222

        cmbtur.Items.Clear()
        cmbtur.Items.Add("Portföy")
        cmbtur.Items.Add("Verilen Yeni")
        cmbtur.Items.Add("Verilen Eski")
        cmbtur.Items.Add("Takasta")
        cmbtur.Items.Add("Ciro Edilen")
        cmbtur.Items.Add("Tahsil Edilen")
        cmbtur.Items.Add("Karşılıksız")
        ' Preselecting the first item keeps cmbtur.Text non-empty if the user never opens the
        ' list.
        cmbtur.SelectedIndex = 0
        Try
            dt2.Value = Date.Today
        Catch ex As Exception
        End Try
        Try
            ' Date.Today is midnight, so dt1 lands at 23:59 thirty-one days back; today the 31st
            ' gives dt1 = 30th of the previous month at 23:59.
            dt1.Value = dt2.Value.AddDays(-30).AddMinutes(-1)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub start()
        Try
            cmbtur.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Call xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub

    Private Sub btngoster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngoster.Click

        tarihtipi = "hepsi"
        ' Radios are checked in order Rd1, Rd2, Rd3; with none checked "hepsi" stays.
        If Rd1.Checked = True Then
            tarihtipi = "islem"
        ElseIf Rd2.Checked = True Then
            tarihtipi = "vade"
        ElseIf Rd3.Checked = True Then
            tarihtipi = "takas"
        End If

        frm_report3.Show()
        ' Dates go as culture-formatted strings from ToString.
        frm_report3.rapor_ceksecimli(cmbtur.Text, dt1.Value.ToString, dt2.Value.ToString, tarihtipi)
        Me.Close()

    End Sub

End Class
