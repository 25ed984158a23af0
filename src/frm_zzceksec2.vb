''' <summary>
''' Collects an entry from cmbch and a date range, then opens frm_report3 with them. Load fills
''' cmbch and presets the dates; btngoster's click maps the text to a code, passes code, dates and
''' Rd1's state, then closes the form.
''' </summary>
Public Class frm_zzceksec2

    Private Sub frm_zzceksec2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 392
        Me.Height = 222

        cmbch.Items.Clear()
        Call Mod_combo.cmb_yuklechkmst(cmbch)

        Try
            dt2.Value = Date.Today()
        Catch ex As Exception

        End Try
        Try
            ' dt2 is today at midnight, so dt1 lands at 23:59 on the day 31 days back.
            dt1.Value = dt2.Value.AddDays(-30).AddMinutes(-1)
        Catch ex As Exception

        End Try
    End Sub
    Public Sub start()
        Try
            cmbch.Focus()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub btngoster_Click(sender As System.Object, e As System.EventArgs) Handles btngoster.Click

        If cmbch.Text = "" Then MsgBox("C/H Seçiniz..", vbExclamation) : Exit Sub

        lblchkod.Text = get_chkod_addan(cmbch.Text)
        ' Codes shorter than two characters count as no match.
        If Len(lblchkod.Text) < 2 Then MsgBox("C/H Seçiniz..", vbExclamation) : Exit Sub


        frm_report3.Show()
        If Rd1.Checked Then
            frm_report3.rapor_ceksecimli2(lblchkod.Text, dt1.Value.ToString, dt2.Value.ToString, True)
        Else
            frm_report3.rapor_ceksecimli2(lblchkod.Text, dt1.Value.ToString, dt2.Value.ToString, False)
        End If


        Me.Close()



    End Sub

End Class
