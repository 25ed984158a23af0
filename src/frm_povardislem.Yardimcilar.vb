' Helpers for a form that works on one shift record, keyed everywhere by joining the texts of
' lblada and lblvrdid. sayac_tara reads that record's counter rows for the current branch and
' pushes each counter, adding its stock code only when it is not already listed. vrdaciver sets
' the record back to 'Açık' and clears its excess fields. The remaining handlers start a search,
' open a report, or put the person selected in lvprs into cmbkart.
Partial Public Class frm_povardislem
    Inherits System.Windows.Forms.Form

    Sub sayac_tara()
        Try
            ' The branch id comes from MDI1.lb_sube.Text through a numeric multiply and CInt, so
            ' non-numeric text throws and ends in the Catch below.
            sqlex = "SELECT *  From tbl_pvrdsyc where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvradaid =@pvradaid order by sykod"
            cmd2 = New SqlClient.SqlCommand(sqlex, conV)
            cmd2.Parameters.AddWithValue("@pvradaid", Me.lblada.Text & Me.lblvrdid.Text)
            dread2 = cmd2.ExecuteReader

            Do While dread2.Read = True

                push_sayac(dread2("sykod").ToString)
                ' DoEvents runs once per row, keeping the form responsive while rows are pushed.
                System.Windows.Forms.Application.DoEvents()

                ' The check skips stock codes already listed, so a code shared by several counters
                ' is added once.
                If listedevarST(dread2("stkkod").ToString) = False Then
                    push_akrkart(dread2("stkkod").ToString, "*")
                End If

            Loop
            dread2.Close()
            cmd2.Dispose()

        Catch ex As Exception
            xmesaj("SEL tbl_pvrdsyc", Err.Description, False)
            dread2.Close()
            cmd2.Dispose()

        End Try
    End Sub

    Sub vrdaciver()
        ' Zeroes acikfazla and resets its code and name fields along with the status.
        b2sql = "UPDATE tbl_pvrdada SET pvdurum ='Açık' , acikfazla =0,acfzkrskod ='0',acfzkrsad ='-' where pvradaid =@pvradaid"
        Try
            cmdR1 = New SqlClient.SqlCommand(b2sql, conS)
            cmdR1.Parameters.AddWithValue("@pvradaid", Me.lblada.Text & Me.lblvrdid.Text)
            cmdR1.ExecuteNonQuery()


        Catch ex As Exception

            xmesaj("UPT tbl_pvrdada IPTL", Err.Description, False)

        End Try
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        perislemtara()

    End Sub


    Private Sub btn_vrapor_Click(sender As System.Object, e As System.EventArgs) Handles btn_vrapor.Click

        frm_report2.Show()
        frm_report2.pvardiya_rapor(Me.lblada.Text & Me.lblvrdid.Text)

    End Sub


    Private Sub cmbkart_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkart.KeyPress
        Select Case e.KeyChar
            Case Chr(13)
                ' Marking Enter handled keeps the combo box from acting on it before focus moves
                ' to the save button.
                e.Handled = True
                btnkaydet.Focus()
        End Select
    End Sub



    Private Sub cmmsorperdeg_Click(sender As Object, e As System.EventArgs) Handles cmmsorperdeg.Click

        If lvprs.Items.Count = 0 Then Exit Sub

        ' mm is reset so lprssecildimi alone decides whether a selection exists.
        mm = 0
        lprssecildimi()
        If mm = 0 Then
            Exit Sub
        End If

        lblsprskod.Text = lvprs.SelectedItems(0).Text
        lblsprsad.Text = lvprs.SelectedItems(0).SubItems(1).Text
        cmbkart.Items.Clear()
        cmbkart.Items.Add(lblsprsad.Text)

        cmbkart.SelectedIndex = 0
        lbldgttur.Text = "ADA"
        afperkod = lblsprskod.Text

        cemesajekle("Açık Fazla Türü : 2-Vardiya Sorumlusu Olarak Değiştirildi.")
    End Sub

    Sub lprssecildimi()

        Try
            ' SelectedItems(0) throws when nothing is selected, and the Catch turns that into mm =
            ' 0.
            kk = lvprs.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try

    End Sub


End Class
