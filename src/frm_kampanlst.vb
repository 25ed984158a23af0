''' <summary>
''' Shows the rows of tbl_prmmst, ordered by prom_ad, in the list view lv1, and sends new, edit and
''' delete commands from it to frm_kampanyeni and delete_kampanMST. listeyukle fills the list, and
''' the delete path calls it again so the list matches the table. Edit and delete first call
''' secilimixx, which sets the shared flag mm that they then test before touching SelectedItems(0).
''' </summary>
Public Class frm_kampanLst
    Dim ingCount As Integer
    Private Sub frm_kampanLst_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 840
        Me.Height = 522
    End Sub


    Private Sub tl_kapat_Click(sender As Object, e As EventArgs) Handles tl_kapat.Click
        Call xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the list and resets ingCount together, so ingCount always indexes the row just added
    ''' and its six subitems attach to that row.
    ''' </summary>
    Public Sub listeyukle()
        lv1.Items.Clear()
        ingCount = 0

        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_prmmst order by prom_ad", conS)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read = True
                ' The row text is prm_id and uses image index 0, and the subitems follow in the
                ' order marked 1 to 6.
                lv1.Items.Add(dread2S("prm_id").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2S("prm_no").ToString)     '1
                lv1.Items(ingCount).SubItems.Add(dread2S("prom_ad").ToString) '2
                lv1.Items(ingCount).SubItems.Add(dread2S("puanlama").ToString) '3
                ' A date shorter than 10 characters, such as a DBNull read as empty text, makes
                ' Substring throw, and the Catch keeps only the rows already added and shows the error.
                lv1.Items(ingCount).SubItems.Add(dread2S("baslamatrh").ToString.Substring(0, 10)) '4
                lv1.Items(ingCount).SubItems.Add(dread2S("bitistrh").ToString.Substring(0, 10)) '5
                lv1.Items(ingCount).SubItems.Add(dread2S("aktivite").ToString) '6
                ingCount += 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
            ' The status text counts list rows, so it matches the number of records loaded.
            tl_mesaj.Text = lv1.Items.Count & " Tanım "
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
            tl_mesaj.Text = lv1.Items.Count & " Tanım "
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub tl_yeni_Click(sender As Object, e As EventArgs) Handles tl_yeni.Click
        frm_kampanyeni.Show()
        frm_kampanyeni.set_yeni()
    End Sub

    Private Sub cmmyen_Click(sender As Object, e As EventArgs) Handles cmmyen.Click
        frm_kampanyeni.Show()
        frm_kampanyeni.set_yeni()
    End Sub

    Private Sub cmmduzelt_Click(sender As Object, e As EventArgs) Handles cmmduzelt.Click
        If lv1.Items.Count = 0 Then Exit Sub
        Call secilimixx()
        If mm = 0 Then MsgBox("Kayıt Seçiniz !", MsgBoxStyle.Exclamation) : Exit Sub
        frm_kampanyeni.Show()
        ' Hands prm_no and prom_ad, subitems 1 and 2, to the edit form.
        frm_kampanyeni.belirleDUZELT(lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(2).Text)
    End Sub
    Public Sub secilimixx()
        Try
            ' Item(0) throws when nothing is selected, and the Catch turns that into mm = 0, so
            ' callers test mm instead of checking the selection.
            kk = lv1.SelectedItems.Item(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub cmmsil_Click(sender As Object, e As EventArgs) Handles cmmsil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        Call secilimixx()
        If mm = 0 Then MsgBox("Kayıt Seçiniz !", MsgBoxStyle.Exclamation) : Exit Sub
        ans = MsgBox("Kayıt " & lv1.SelectedItems(0).Text & lv1.SelectedItems(0).SubItems(1).Text & " Silinsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbNo Then Exit Sub

        ' The delete uses prm_no, not the prm_id shown in the first column, and the reload then
        ' drops the removed row.
        Call delete_kampanMST(lv1.SelectedItems(0).SubItems(1).Text, False)
        Call listeyukle()
    End Sub

    Private Sub lv1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv1.ColumnClick
        Call SortMyListView(lv1, e.Column, False, True)
        Call xmesaj(Me.Text, "Sıralama " & lv1.Columns(e.Column).Text & " Olarak Değiştirildi !", False)
    End Sub

    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        ' Chr(27) is Escape, and Handled stops further processing of the key.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
End Class
