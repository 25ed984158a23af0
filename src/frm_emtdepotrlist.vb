' Lists stock depot transfers from tbl_emtdptrn in lv1, and clicking a row loads that transfer's
' stock movements from tbl_emthrk into lvidetay inside a slide-out detail panel. The clicked row's
' belgeid is stored in lblsecid, and Button1 uses it with the loaded detail rows to delete the
' transfer and then rebuild the list. Both queries share the cmd2S/dread2S command and reader over
' conS, so each reader is closed before the next query runs.
Imports System.Data.SqlClient
Public Class frm_emtdepotrlist
    ''' <summary>
    ''' Running row indexes that address the item just added, so each is reset to zero whenever its
    ''' list is cleared.
    ''' </summary>
    Dim ingCount, infCount As Decimal

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    Public Sub listeyukle()
        lv1.Items.Clear()
        ingCount = 0

        Try
            ' Rows come in date order, so lv1's order follows tarih.
            cmd2S = New SqlCommand("Select * From tbl_emtdptrn order by tarih", conS)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read

                ' This keeps the first 10 characters of the date text; a shorter value is kept
                ' whole.
                lv1.Items.Add(Strings.Left(dread2S("tarih").ToString, 10), 0)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("belgeno").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("gnddpo").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alndpo").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("prsad").ToString)
                ' belgeid sits at sub-item 5, which lv1_Click reads as the karsikod key for the
                ' detail query.
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("belgeid").ToString)
                ingCount = ingCount + 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
            tlli_mesaj.Text = lv1.Items.Count & " İşlem Listelendi."
        Catch ex As Exception
            ' On failure the reader and command are still released, and the list keeps whatever
            ' rows were added before the error.
            dread2S.Close()
            cmd2S.Dispose()
        End Try

    End Sub

    Private Sub frm_emtdepotrlist_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Panel2.Width = 24
        panelkapali()

    End Sub
    Sub panelkapali()
        ' Collapsed, the panel sits 40 pixels from the right edge; for a form 1000 wide, Left is
        ' 960 here against 588 in pan_acik.
        PanelDetay.Left = Me.Width - 40
        PanelDetay.Top = Me.Height - 320
        PanelDetay.Height = 60
        bt_ac.Visible = True
        bt_kapat.Visible = False
    End Sub

    Private Sub bt_kapat_Click(sender As Object, e As EventArgs) Handles bt_kapat.Click
        panelkapali()

    End Sub
    Public Sub pan_acik()
        PanelDetay.Left = Me.Width - 412
        bt_ac.Visible = False
        bt_kapat.Visible = True
        PanelDetay.Top = Me.Height - 320
        PanelDetay.Height = 232
    End Sub


    Private Sub bt_ac_Click(sender As Object, e As EventArgs) Handles bt_ac.Click
        pan_acik()
    End Sub

    Private Sub lv1_Click(sender As Object, e As EventArgs) Handles lv1.Click
        If lv1.Items.Count = 0 Then Exit Sub

        ' islemsecilimi sets mm to 1 only when a row is selected, so a click on empty space leaves
        ' mm at 0 and exits here.
        mm = 0
        islemsecilimi()
        If mm = 0 Then Exit Sub
        Button1.Enabled = True

        ' The id is passed to the detail query and also kept in lblsecid for the delete button.
        detaydoldur(lv1.SelectedItems(0).SubItems(5).Text)
        lblsecid.Text = lv1.SelectedItems(0).SubItems(5).Text

    End Sub
    Public Sub detaydoldur(trnid_ As String)
        lvidetay.Items.Clear()
        infCount = 0

        Try
            cmd2S = New SqlCommand("Select * From tbl_emthrk where karsikod = @karsikod order by tarih", conS)
            cmd2S.Parameters.AddWithValue("@karsikod", trnid_)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                lvidetay.Items.Add(dread2S("stk_kod").ToString)
                ' This sub-item starts as the stock code and is replaced by its name in the loop
                ' below.
                lvidetay.Items(CInt(infCount)).SubItems.Add(dread2S("stk_kod").ToString)
                ' Net quantity is giren minus cikan; for example, giren 0 and cikan 5 shows -5. A
                ' value that does not convert leaves the quantity blank for that row.
                Try
                    lvidetay.Items(CInt(infCount)).SubItems.Add(CDbl(dread2S("giren").ToString) * 1 - CDbl(dread2S("cikan").ToString) * 1)
                Catch
                    lvidetay.Items(CInt(infCount)).SubItems.Add("")
                End Try
                infCount = infCount + 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try

        If lvidetay.Items.Count > 0 Then
            For i As Integer = 0 To lvidetay.Items.Count - 1

                ' Names are looked up in a second pass, only after the reader has been closed.
                lvidetay.Items(i).SubItems(1).Text = get_EmtadKoddan(lvidetay.Items(i).Text)
            Next

        End If
    End Sub

    Sub islemsecilimi()

        Try


            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try

    End Sub

    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        ' Escape closes the form.
        If e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If

    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If lvidetay.Items.Count = 0 Then Exit Sub

        ans = MsgBox("Stok Depo Transferi Silinsin mi ?", MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then Exit Sub
        ' Disabling the button blocks a second delete, and it stays off until another row is
        ' clicked.
        Button1.Enabled = False
        Application.DoEvents()

        ' Movement rows go first, then each stock code is passed to push_emtkart with the branch
        ' from MDI1, and the transfer record is deleted last.
        Moddelete.delete_emthrk_karsikod(lblsecid.Text)
        For i As Integer = 0 To lvidetay.Items.Count - 1
            push_emtkart(lvidetay.Items(i).Text, "*", CDbl(MDI1.lb_sube.Text) * 1)

        Next

        Application.DoEvents()
        Moddelete.delete_emdepotrans(lblsecid.Text)

        lvidetay.Items.Clear()

        panelkapali()
        ' The list is reloaded so the deleted transfer disappears and the row indexes start again
        ' from zero.
        listeyukle()


    End Sub
End Class
