' Lists batch records from TBL_CHFFABMST in a ListView and deletes a chosen batch together with
' the rows tied to it. Refreshing runs fisfatmasteryukle, which reads either all batches or only
' the current month's through conS and adds one row per record. Deleting first checks the
' selection through uygusecilimi, which reports back through mm, and then asks for confirmation.
' It then runs chfisnormal, fatumastersil and uygfisisil on conR, calls
' delete_chhareketyazarkasano and reloads the list. The command and reader fields are shared by
' these methods, so each call replaces what the previous one left in them.
Imports System.Data.SqlClient

Public Class frm_chfisfat
    Dim sqlex, ans, strSqlx As String
    Dim ingCount As Integer
    Dim cmd2, cmdrx, cmdDEL As System.Data.SqlClient.SqlCommand
    Dim dread2 As SqlDataReader
    Private Sub frm_chfisfat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 900
        Me.Height = 597
        cmbdonem2.Items.Clear()
        cmbdonem2.Items.Add("Bu Ay")
        cmbdonem2.Items.Add("Tüm Dönemler")
        ' Index 1 is "Tüm Dönemler", so the list defaults to all periods; this handler does not
        ' fill the list, which happens when btnyenile is clicked.
        cmbdonem2.SelectedIndex = 1
    End Sub
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    Private Sub btnyenile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyenile.Click
        fisfatmasteryukle()
    End Sub
    Sub fisfatmasteryukle()
        lv4.Items.Clear()
        ' Any other text, including "Bu Ay", takes the current-month branch.
        If cmbdonem2.Text = "Tüm Dönemler" Then
            sqlex = "Select * From TBL_CHFFABMST order by fffattarih"
        Else
            ' The month number and the year of fffattarih are compared, so only this month's
            ' batches are listed.
            sqlex = "Select * From TBL_CHFFABMST where ffext3 =" & CInt(DateTime.Today.Month.ToString * 1) & " and YEAR(fffattarih) =" & DateTime.Today.Year & " order by fffattarih"
        End If
        ingCount = 0
        Try
            ingCount = 0
            cmd2 = New SqlCommand(sqlex, conS)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                ' ingCount is the index of the item just added: after Clear the first record goes
                ' to index 0 and the second to 1, so the SubItems land on the right row.
                lv4.Items.Add(dread2.Item("ffkimlik").ToString, 1)
                lv4.Items(ingCount).SubItems.Add(dread2.Item("ffgrup").ToString)
                lv4.Items(ingCount).SubItems.Add(dread2.Item("ffsinif").ToString)
                ' Substring(0, 10) keeps the first ten characters of each date text. A shorter
                ' value, such as a DBNull that gives an empty string, throws and ends the loop in
                ' the Catch, while the rows already added stay.
                lv4.Items(ingCount).SubItems.Add(dread2.Item("fftarih1").ToString.Substring(0, 10) & " / " & dread2.Item("fftarih2").ToString.Substring(0, 10))
                lv4.Items(ingCount).SubItems.Add(dread2.Item("ffbasfatno").ToString)
                lv4.Items(ingCount).SubItems.Add(dread2.Item("fffattarih").ToString.Substring(0, 10))
                ingCount = ingCount + 1
            Loop
            dread2.Close()
            cmd2.Dispose()
            tlwmesaj.Text = lv4.Items.Count & " Uygulama Listelendi."
        Catch ex As Exception
            MsgBox(Err.Description)
            ' The reader may be Nothing or already closed here, so errors from this cleanup are
            ' swallowed.
            Try
                dread2.Close()
                cmd2.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub
    Private Sub toolyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolyeni.Click
        frm_chfislerdenyeni.Show()
    End Sub
    Sub uygusecilimi()
        Try
            ' SelectedItems(0) throws when nothing is selected, and that is how mm becomes 0;
            ' otherwise kk gets the batch id text.
            kk = lv4.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub cmugerivesil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmugerivesil.Click
        If lv4.Items.Count = 0 Then Exit Sub
        mm = 0
        uygusecilimi()
        If mm = 0 Then MsgBox("Seçim Yapınız..", MsgBoxStyle.Exclamation) : Exit Sub

        ans = MsgBox("Uygulama ve Detayları Silinecek. Devam Edilsin mi ?", MsgBoxStyle.YesNo, "Silme Onayı")
        If ans = vbNo Then
            Exit Sub
        End If

        ' The slips are restored first, matched by crocekid equal to the batch id, then the
        ' invoices and the batch rows are removed. A failed step stops the rest and is shown, and
        ' the batch stays in the list so that the delete can be run again.
        Try
            chfisnormal(lv4.SelectedItems(0).Text)
            fatumastersil(lv4.SelectedItems(0).Text)
            uygfisisil(lv4.SelectedItems(0).Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            Exit Sub
        End Try
        ' Runs only after all three steps succeed, and it has no error handler of its own here.
        delete_chhareketyazarkasano(lv4.SelectedItems(0).Text)
        MsgBox("Silme Başarılı !", MsgBoxStyle.Exclamation)
        lv4.Items.Clear()
        fisfatmasteryukle()
    End Sub
    Sub uygfisisil(ByVal kimlik_ As String)
        ' An error is passed on to the caller, which stops there.
        Try
            ' Detail rows are removed before the master row with the same ffkimlik.
            cmdDEL = New SqlCommand("delete from TBL_CHFFABDET where ffkimlik = @kimlik", conR)
            cmdDEL.Parameters.AddWithValue("@kimlik", kimlik_)
            cmdDEL.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        End Try
        Try
            cmdDEL = New SqlCommand("delete from TBL_CHFFABMST where ffkimlik = @kimlik", conR)
            cmdDEL.Parameters.AddWithValue("@kimlik", kimlik_)
            cmdDEL.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Sub fatumastersil(ByVal kimlik_ As String)
        Try
            ' Invoice masters are matched on ftr_ozelkod and their detail rows on fisno, both
            ' equal to the batch id.
            cmdDEL = New SqlCommand("delete from tbl_ftsstdmst where ftr_ozelkod = @kimlik", conR)
            cmdDEL.Parameters.AddWithValue("@kimlik", kimlik_)
            cmdDEL.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        End Try
        Try
            cmdDEL = New SqlCommand("delete from tbl_ftsstddty where fisno = @kimlik", conR)
            cmdDEL.Parameters.AddWithValue("@kimlik", kimlik_)
            cmdDEL.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Sub chfisnormal(ByVal kimlik_ As String)
        Try
            ' Setting crocekid and ftrno to '0' unlinks these rows from the batch, so a second run
            ' for the same id updates nothing.
            strSqlx = " UPDATE tbl_chhrk SET islemtur='Borç Fişi' ,crocekid ='0', ftrno ='0' "
            strSqlx = strSqlx & " WHERE crocekid = @kimlik"
            cmdrx = New SqlCommand(strSqlx, conR)
            cmdrx.Parameters.AddWithValue("@kimlik", kimlik_)
            cmdrx.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub tbtbfis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtbfis.Click
        frm_chfisfat_kontrol.Show()
    End Sub

    Private Sub lv4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv4.KeyPress
        ' Chr(27) is the Escape key; Handled stops the key from being processed further.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
End Class
