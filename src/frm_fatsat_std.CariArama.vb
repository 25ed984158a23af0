' Handles two events of the frm_fatsat_std form: one button opens frm_aracari and hands it
' "FATSAT" through belirle, and pressing Enter in txtaciklama2 moves focus to cmbplaka.
Imports C1.Win.C1Report
Partial Public Class frm_fatsat_std
    Inherits System.Windows.Forms.Form

    Private Sub btnxc1_Click(sender As Object, e As EventArgs) Handles btnxc1.Click
        frm_aracari.Show()
        ' Show runs first, so the form is loaded before belirle receives the string.
        frm_aracari.belirle("FATSAT")
    End Sub

    Private Sub txtaciklama2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtaciklama2.KeyPress
        ' Chr(13) is the Enter key; marking it handled stops the text box from processing it
        ' further.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbplaka.Focus()
        End If
    End Sub
End Class
