Imports System.Data.SqlClient
''' <summary>
''' Unpaid debit slips ("Ödenmemiş Borç Fişleri"): every "Borç Fişi" of tbl_chhrk whose kalan is
''' still above zero, optionally for one account group, with the account name from tbl_chmst.
''' </summary>
Public Class frm_zzchbekleyenfis
    ''' <summary>
    ''' Index of the row being filled. listeyukle resets it to 0 right after clearing lv1, so
    ''' Items(ingCount) always addresses the row just added.
    ''' </summary>
    Private ingCount As Integer
    ''' <summary>
    ''' The running totals are kept as text. Each row converts them with "* 1", adds to them and
    ''' stores the sum back, so rows with borc 100 and 250 leave "350".
    ''' </summary>
    Private topborc As String
    Private topkalan As String

    Private Sub frm_zzchbekleyenfis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbgrup.Items.Clear()
        cmbgrup.Items.Add("Tüm Gruplar")
        Try
            cmd3 = New SqlCommand("Select ch_grp from tbl_chgrp order by ch_grp", conS)
            dread3 = cmd3.ExecuteReader
            Do While dread3.Read
                cmbgrup.Items.Add(dread3("ch_grp").ToString)
            Loop
            dread3.Close()
            cmd3.Dispose()
        Catch ex As Exception
            Try
                dread3.Close()
                cmd3.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
        ' Index 0 is "Tüm Gruplar", added before the query, so this selection holds even when no
        ' groups load. The list then defaults to all groups.
        cmbgrup.SelectedIndex = 0
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    Private Sub btnyenile_Click(sender As Object, e As EventArgs) Handles btnyenile.Click
        listeyukle()
    End Sub
    ''' <summary>
    ''' Oldest slips first within each account.
    ''' </summary>
    Sub listeyukle()
        lv1.Items.Clear()
        lvtoplam.Items.Clear()
        ingCount = 0
        topborc = "0"
        topkalan = "0"
        sqlex = "Select h.*, m.ch_ad From tbl_chhrk h inner join tbl_chmst m on m.ch_kod = h.ch_kod where h.islemtur = 'Borç Fişi' and h.kalan > 0"
        ' The group filter is added only for a real group name. An empty box or "Tüm Gruplar"
        ' lists every group.
        If cmbgrup.Text <> "" And cmbgrup.Text <> "Tüm Gruplar" Then
            sqlex = sqlex & " and m.ch_grp = @grp"
        End If
        sqlex = sqlex & " order by m.ch_ad, h.tarih"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            ' @grp is added in both cases. Without the filter, the SQL text simply does not refer
            ' to it.
            cmd2.Parameters.AddWithValue("@grp", cmbgrup.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                lv1.Items.Add(dread2("ch_kod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("ch_ad").ToString)
                ' Left keeps date and time to minutes and, unlike Substring, does not throw on
                ' shorter text.
                lv1.Items(ingCount).SubItems.Add(Microsoft.VisualBasic.Left(dread2("tarih").ToString, 16))
                lv1.Items(ingCount).SubItems.Add(dread2("belgeno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("ch_plaka").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                lv1.Items(ingCount).SubItems.Add(Microsoft.VisualBasic.Left(dread2("vadetarih").ToString, 10))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("borc").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("odenen").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("kalan").ToString, "2", True))
                ' An empty borc or kalan turns into "" here, and "" * 1 throws. The outer catch
                ' then ends the listing, keeping the rows and totals gathered so far.
                topborc = topborc * 1 + dread2("borc").ToString * 1
                topkalan = topkalan * 1 + dread2("kalan").ToString * 1
                ' A slip past its due date is marked.
                Try
                    ' CDate throws on an empty or unreadable due date. The inner catch skips only
                    ' the marking, so the row still counts.
                    If CDate(dread2("vadetarih").ToString) < Date.Today Then
                        lv1.Items(ingCount).BackColor = Color.FromArgb(250, 230, 230)
                    End If
                Catch ex As Exception
                End Try
                ingCount += 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            Try
                dread2.Close()
                cmd2.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
        ' These lines run after the try, so the count and totals appear even when the query failed
        ' or stopped early.
        tlli_mesaj.Text = lv1.Items.Count & " Fiş Listelendi."
        toplamliekle("Fiş Sayısı", lv1.Items.Count, False)
        toplamliekle("Borç Toplamı", topborc, True)
        toplamliekle("Kalan Toplamı", topkalan, True)
    End Sub
    ''' <summary>
    ''' Adds one label and formatted value to lvtoplam. The slip count passes False, so it is
    ''' formatted without the money style used for the totals.
    ''' </summary>
    Sub toplamliekle(ByVal ne_ As String, ByVal tutar_ As String, ByVal parami_ As Boolean)
        lvtoplam.Items.Add(ne_)
        lvtoplam.Items(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub
    Private Sub lv1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv1.ColumnClick
        SortMyListView(lv1, e.Column, False, True)
    End Sub
    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then e.Handled = True : Me.Close()
    End Sub
End Class
