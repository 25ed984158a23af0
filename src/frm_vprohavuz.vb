' Lists the point transactions in tbl_pchhrk for a chosen date range, optionally filtered by
' transaction type, and totals the used (borc) and earned (alacak) amounts. Load fills the type
' list and a default range, and the refresh button runs listeyukle through conS, cmd2S and
' dread2S.
Imports System.Windows.Forms
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Public Class frm_vprohavuz
    Dim sqlscr1 As String
    Dim xtopkazan As String
    Dim xtopkul As String
    Dim ingCount As Integer
    Private Sub frm_vprohavuz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 1024
        Me.Height = 605
        cmbtur.Items.Clear()
        cmbtur.Items.Add("Tüm İşlemler")
        cmbtur.Items.Add("Puan Kazanma")
        cmbtur.Items.Add("Transfer")
        cmbtur.Items.Add("Puan Kullanma")
        cmbtur.SelectedIndex = 0
        Try
            ' Sets the end picker to today at 23:59 by building a date string; if the conversion
            ' fails, the designer value stays.
            dt2.Value = Date.Today.ToShortDateString & " 23:59"
        Catch ex As Exception
        End Try
        Try
            ' With an end of today 23:59, the start is 23:58:59 thirty days earlier; only dates
            ' are queried, so 31 days are covered.
            dt1.Value = dt2.Value.AddDays(-30).AddSeconds(-1)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Only delegates to listeyukle.
    ''' </summary>
    Sub belirle()
        Call listeyukle()
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", True)
        Me.Close()
    End Sub
    Sub listeyukle()
        lv1.Items.Clear()
        ' Index 0 ("Tüm İşlemler") drops the type filter; any other choice matches islemtur
        ' against the combo box's visible text.
        If cmbtur.SelectedIndex = 0 Then
            sqlscr1 = "Select * From tbl_pchhrk where tarih >= @tarih1 and tarih < @tarih2  order by tarih"
        Else
            sqlscr1 = "Select * From tbl_pchhrk where islemtur = @islemtur and tarih >= @tarih1 and tarih < @tarih2  order by tarih"
        End If
        ' Totals and the row index are reset on each load, so repeated refreshes never add to
        ' earlier figures.
        ingCount = 0 : xtopkul = "0" : xtopkazan = "0"
        Try
            cmd2S = New SqlClient.SqlCommand(sqlscr1, conS)
            ' Only the date parts are used, so the range runs from the start of dt1's day up to,
            ' but not including, the start of the day after dt2's day.
            cmd2S.Parameters.AddWithValue("@tarih1", dt1.Value.Date)
            cmd2S.Parameters.AddWithValue("@tarih2", dt2.Value.Date.AddDays(1))
            ' Added even when the query has no @islemtur; then it has no effect.
            cmd2S.Parameters.AddWithValue("@islemtur", cmbtur.Text)
            dread2S = cmd2S.ExecuteReader()
            While dread2S.Read
                ' The totals are strings multiplied by 1 to force numeric conversion. An empty or
                ' non-numeric value throws, which ends the load with the rows read so far and the
                ' old status text, and shows the error.
                xtopkul = xtopkul * 1 + dread2S("borc").ToString * 1
                xtopkazan = xtopkazan * 1 + dread2S("alacak").ToString * 1
                ' Keeps the first 16 characters of the date's text form; a shorter string throws
                ' and ends the load.
                lv1.Items.Add(dread2S("tarih").ToString().Substring(0, 16), 0)
                ' ingCount equals the new item's index because the list was cleared first, so
                ' sub-items attach to that row.
                lv1.Items(ingCount).SubItems.Add(dread2S("pch_kod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("kartno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("kullanici").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("belgeno").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("borc").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("alacak").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2S("islemtur").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("stkad").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("miktar").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("birimfiyat").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("tutar").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2S("plaka").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("curuser").ToString)
                ingCount += 1
            End While
            dread2S.Close() : cmd2S.Dispose()
            ' Counts come from the list itself, and both totals are formatted the same way as the
            ' row amounts.
            tl_mesaj.Text = lv1.Items.Count & " İşlem. Kullanılan : " & paraformat(xtopkul, "2", True) & " , Kazanılan : " & paraformat(xtopkazan, "2", True)
        Catch ex As Exception
            ' The reader is closed on failure so the shared connection can run later commands.
            If dread2S IsNot Nothing Then dread2S.Close()
            cmd2S.Dispose()
            MessageBox.Show(ex.Message, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads with the current type and date choices.
    ''' </summary>
    Private Sub btnyenile2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyenile2.Click
        Call listeyukle()
    End Sub
End Class
