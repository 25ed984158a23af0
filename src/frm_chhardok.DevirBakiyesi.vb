Imports System.Data.SqlClient
Partial Public Class frm_chhardok
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The statement for the date range in dt1..dt2 (query in sqlex): the period's movements are
    ''' listed as usual, a first row carries the debit, credit and balance brought forward from
    ''' before dt1 (same account, and the same plate when one is chosen), and the running balance
    ''' of every period row and of the totals row starts from that balance.
    ''' </summary>
    Sub ontarihbakiyeal()
        Dim devir As Double
        Dim konnekt As New SqlConnection(MDI1.lblstrCN.Text)
        Dim cmdOT As SqlCommand
        Dim dreadOT As SqlDataReader
        oncekiborc = "0"
        oncekialacak = "0"
        mysql = "SELECT sum(borc) as borclar, sum(alacak) as alacaklar FROM tbl_chhrk where ch_kod = @ch_kod and tarih < convert(datetime,@tarih,103)"
        If cmbplaka.Text <> "Tüm Plakalar" Then mysql = mysql & " and ch_plaka = @ch_plaka"
        Try
            konnekt.Open()
            cmdOT = New SqlCommand(mysql, konnekt)
            cmdOT.Parameters.AddWithValue("@ch_kod", lblkod.Text)
            cmdOT.Parameters.AddWithValue("@tarih", dt1.Value.ToShortDateString & " 00:00")
            cmdOT.Parameters.AddWithValue("@ch_plaka", cmbplaka.Text)
            dreadOT = cmdOT.ExecuteReader
            If dreadOT.Read Then
                If Not IsDBNull(dreadOT("borclar")) Then oncekiborc = dreadOT("borclar").ToString
                If Not IsDBNull(dreadOT("alacaklar")) Then oncekialacak = dreadOT("alacaklar").ToString
            End If
            dreadOT.Close()
            cmdOT.Dispose()
            konnekt.Close()
        Catch ex As Exception
            xmesaj(Me.Text, "LST ONTARIH " & Err.Description, False)
            konnekt.Close()
        End Try
        devir = CDbl(oncekiborc) - CDbl(oncekialacak)

        listedoldur(False, sqlex)

        ' Period rows carry the account code; the first row without it is the spacer before the
        ' totals row.
        Dim i As Integer = 0
        Do While i < lv1.Items.Count
            If lv1.Items(i).Text = "" Then Exit Do
            lv1.Items(i).SubItems(6).Text = paraformat(CDbl(lv1.Items(i).SubItems(6).Text) + devir, "2", True)
            i += 1
        Loop
        If i + 1 < lv1.Items.Count Then
            lv1.Items(i + 1).SubItems(6).Text = paraformat(CDbl(lv1.Items(i + 1).SubItems(6).Text) + devir, "2", False)
        End If

        Dim li As New ListViewItem(lblkod.Text, 0)
        li.SubItems.Add(dt1.Value.ToShortDateString & " 00:00")
        li.SubItems.Add("-")
        li.SubItems.Add("Önceki Dönemden Devir")
        li.SubItems.Add(paraformat(oncekiborc, "2", True))
        li.SubItems.Add(paraformat(oncekialacak, "2", True))
        li.SubItems.Add(paraformat(devir, "2", True))
        li.SubItems.Add("Devir")
        Do While li.SubItems.Count < lv1.Columns.Count
            li.SubItems.Add("0")
        Loop
        li.BackColor = System.Drawing.Color.LightYellow
        lv1.Items.Insert(0, li)
    End Sub
End Class
