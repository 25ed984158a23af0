''' <summary>
''' Lists a firm's branches from TBL_FRMSBE in lv1 and lets the user pick one by button or
''' double-click. start loads the list for a firm number, then focuses it. subeleryukle fills each
''' row with the name, subesira and subeakt columns, and reports either the count or the error in
''' tl_mesaj. firsec checks that a row is selected through seimtamammi, copies the row's subesira
''' and name to MDI1 labels, calls sube_isiklandir and closes the form.
''' </summary>
Public Class frm_subedeg
    Dim CmdAc1 As System.Data.OleDb.OleDbCommand
    Dim CmdAc2 As System.Data.OleDb.OleDbCommand
    Dim cmdACDEL As System.Data.OleDb.OleDbCommand
    Dim DreadAC1 As System.Data.OleDb.OleDbDataReader
    Dim DreadAC2 As System.Data.OleDb.OleDbDataReader
    Dim ingCount As Integer
    Private Sub frm_subedeg_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Width = 296
        Me.Height = 295
    End Sub
    Sub start(firmano_ As String)
        subeleryukle(firmano_)
        Try

            lv1.Focus()
        Catch ex As Exception

        End Try

    End Sub
    Sub subeleryukle(firmano_)
        lv1.Items.Clear()
        ' ingCount indexes the row just added, so it must restart at zero along with the cleared
        ' list.
        ingCount = 0
        Try
            CmdAc2 = New OleDb.OleDbCommand("Select * From TBL_FRMSBE where fids = ? order by subesira", conAC)
            ' OleDb binds ? placeholders by position, so the parameter order matters, not its
            ' name.
            CmdAc2.Parameters.AddWithValue("@fids", Convert.ToString(firmano_))
            DreadAC2 = CmdAc2.ExecuteReader

            Do While DreadAC2.Read

                lv1.Items.Add(DreadAC2.Item("subead").ToString, 0)
                ' Sub-item 1 holds subesira, which firsec later copies to MDI1.lb_sube.
                lv1.Items(ingCount).SubItems.Add(DreadAC2.Item("subesira").ToString)
                lv1.Items(ingCount).SubItems.Add(DreadAC2.Item("subeakt").ToString)

                ingCount += 1
            Loop
            DreadAC2.Close()
            CmdAc2.Dispose()

        Catch ex As Exception

            If DreadAC2 IsNot Nothing Then DreadAC2.Close()
            CmdAc2.Dispose()
            tl_mesaj.Text = ex.Message
            Return
        End Try
        tl_mesaj.Text = lv1.Items.Count & " Şube Listelendi."
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        firsec()
    End Sub
    Sub firsec()
        If lv1.Items.Count = 0 Then
            Return
        End If
        mm = 0
        ' mm becomes 1 only when a row is selected; otherwise it stays 0 and the method stops.
        seimtamammi()
        If mm = 0 Then
            tl_mesaj.Text = "Seçim Yapınız !"
            Return
        End If

        MDI1.lb_sube.Text = lv1.SelectedItems(0).SubItems.Item(1).Text
        MDI1.lb_subead.Text = lv1.SelectedItems(0).Text
        MDI1.sube_isiklandir()
        xmesaj(Me.Text, "Şube Değiştirildi..", False)
        Me.Close()
    End Sub
    Sub seimtamammi()
        Try
            ' With no selected row, SelectedItems(0) throws, so mm = 1 is skipped.
            Modgenel.kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            Modgenel.mm = 0
        End Try
    End Sub
    Private Sub lv1_DoubleClick(sender As Object, e As EventArgs) Handles lv1.DoubleClick
        firsec()
    End Sub
End Class
