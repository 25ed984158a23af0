Imports System.Data.SqlClient
''' <summary>
''' Every transaction of one market shift (tbl_mrkdet rows keyed by till and shift id), filtered
''' by kind, with the sold items of the selected sale (tbl_mrkdetdet) below the list.
''' </summary>
Public Class frm_mavardisliste
    ''' <summary>
    ''' Row counter used to index lv1.Items while one load runs. It is reset to 0 in listeyukle so
    ''' that each row's subitems go onto the item just added.
    ''' </summary>
    Private ingCount As Integer
    ''' <summary>
    ''' The three running totals are held as strings and summed through numeric conversion (value *
    ''' 1). They restart at "0" on every load.
    ''' </summary>
    Private topsatis As String
    Private topiade As String
    Private topdiger As String

    ''' <summary>
    ''' The order of these entries matters because listeyukle tests cmbtur.SelectedIndex by number:
    ''' 0 lists all rows, 1 sales, 2 returns and 3 everything else.
    ''' </summary>
    Private Sub frm_mavardisliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbtur.Items.Clear()
        cmbtur.Items.Add("Tüm İşlemler")
        cmbtur.Items.Add("Satışlar")
        cmbtur.Items.Add("İadeler")
        cmbtur.Items.Add("Ödeme ve Tahsilatlar")
        cmbtur.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Takes the shift id, cashier code and name, till and status from frm_mavardislem and lists
    ''' the shift.
    ''' </summary>
    Sub belirle(ByVal vrdid_ As String, ByVal prskod_ As String, ByVal prsad_ As String, ByVal kasa_ As String, ByVal vrddurum_ As String)
        lblvrdid.Text = vrdid_
        lblkasa.Text = kasa_
        lblvrddurum.Text = vrddurum_
        Me.Text = "Market Vardiyası İşlemleri : " & kasa_ & " / " & vrdid_ & " (" & prsad_ & ")"
        listeyukle()
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub
    Private Sub btnyenile_Click(sender As Object, e As EventArgs) Handles btnyenile.Click
        listeyukle()
    End Sub
    Sub listeyukle()
        lv1.Items.Clear()
        lvdetay.Items.Clear()
        lvtoplam.Items.Clear()
        ingCount = 0
        topsatis = "0"
        topiade = "0"
        topdiger = "0"
        ' mvrksaid is the till text followed directly by the shift id. For example, till "K1" and
        ' shift "25" are matched as "K125".
        sqlex = "SELECT * From tbl_mrkdet where sbid = @sbid and mvrksaid = @mvrksaid"
        If cmbtur.SelectedIndex = 1 Then
            sqlex = sqlex & " and islemtur = 'Standart Satış'"
        ElseIf cmbtur.SelectedIndex = 2 Then
            sqlex = sqlex & " and islemtur = 'İade İşlemi'"
        ElseIf cmbtur.SelectedIndex = 3 Then
            ' Index 3 excludes both sale and return kinds. That matches the Else branch below,
            ' which sums those rows into topdiger.
            sqlex = sqlex & " and islemtur <> 'Standart Satış' and islemtur <> 'İade İşlemi'"
        End If
        sqlex = sqlex & " order by tarih"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            ' The branch label text is multiplied by 1 and then passed to CInt, so it must hold a
            ' number.
            cmd2.Parameters.AddWithValue("@sbid", CInt(MDI1.lb_sube.Text * 1))
            cmd2.Parameters.AddWithValue("@mvrksaid", lblkasa.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                lv1.Items.Add(dread2("islemtur").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("odemetur").ToString)
                ' Only the first 16 characters of the date's string form are shown.
                lv1.Items(ingCount).SubItems.Add(Microsoft.VisualBasic.Left(dread2("tarih").ToString, 16))
                lv1.Items(ingCount).SubItems.Add(dread2("chkod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("chad").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("gg_adi").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("tutar").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2("prsad").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                ' islemid ends up at SubItems(9), counting the item text as index 0.
                ' lv1_SelectedIndexChanged reads it back from that position, so adding or
                ' reordering columns above must keep it there.
                lv1.Items(ingCount).SubItems.Add(dread2("islemid").ToString)
                If dread2("islemtur").ToString = "Standart Satış" Then
                    ' Each row adds to exactly one total, chosen by islemtur. For example, sales
                    ' of 10 and 5 leave topsatis holding 15, stored back as a string.
                    topsatis = topsatis * 1 + dread2("tutar").ToString * 1
                ElseIf dread2("islemtur").ToString = "İade İşlemi" Then
                    topiade = topiade * 1 + dread2("tutar").ToString * 1
                    lv1.Items(ingCount).BackColor = Color.FromArgb(250, 230, 230)
                Else
                    topdiger = topdiger * 1 + dread2("tutar").ToString * 1
                    lv1.Items(ingCount).BackColor = Color.LavenderBlush
                End If
                ingCount += 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            ' On an error, the rows already added stay in the list and the totals cover only those
            ' rows. The inner Try absorbs a second error if the reader was never opened.
            Try
                dread2.Close()
                cmd2.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
        ' The count and the total rows are written even when the read failed part way.
        tlli_mesaj.Text = lv1.Items.Count & " İşlem Listelendi."
        ' The count is passed with parami_ False, while the three sums pass True for paraformat's
        ' third argument.
        toplamliekle("İşlem Sayısı", lv1.Items.Count, False)
        toplamliekle("Satışlar", topsatis, True)
        toplamliekle("İadeler", topiade, True)
        toplamliekle("Ödeme/Tahsilat/Gelir/Gider", topdiger, True)
    End Sub
    ''' <summary>
    ''' Adds the label row first, then attaches the formatted amount to the row just added at Count
    ''' - 1.
    ''' </summary>
    Sub toplamliekle(ByVal ne_ As String, ByVal tutar_ As String, ByVal parami_ As Boolean)
        lvtoplam.Items.Add(ne_)
        lvtoplam.Items(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub
    ''' <summary>
    ''' Sold items of the selected sale or return, matched by its islemid.
    ''' </summary>
    Sub detaydoldur(ByVal islemid_ As String)
        ' The detail list is rebuilt from scratch for each selection, and sira indexes the rows as
        ' they are added.
        lvdetay.Items.Clear()
        Dim sira As Integer = 0
        Try
            cmd3 = New SqlCommand("SELECT * From tbl_mrkdetdet where islemid = @islemid", conS)
            cmd3.Parameters.AddWithValue("@islemid", islemid_)
            dread3 = cmd3.ExecuteReader
            Do While dread3.Read
                lvdetay.Items.Add(dread3("detkod").ToString)
                lvdetay.Items(sira).SubItems.Add(dread3("detad").ToString)
                ' Quantity is formatted with False; unit price and line total use True.
                lvdetay.Items(sira).SubItems.Add(paraformat(dread3("detmiktar").ToString, "2", False))
                lvdetay.Items(sira).SubItems.Add(dread3("detbirim").ToString)
                lvdetay.Items(sira).SubItems.Add(paraformat(dread3("detbirimfiyat").ToString, "2", True))
                lvdetay.Items(sira).SubItems.Add(paraformat(dread3("dettutar").ToString, "2", True))
                sira += 1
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
    End Sub
    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged
        ' This event also fires when the selection is cleared. Exiting on zero selected items
        ' keeps SelectedItems(0) from being indexed on an empty collection.
        If lv1.SelectedItems.Count = 0 Then Exit Sub
        detaydoldur(lv1.SelectedItems(0).SubItems(9).Text)
    End Sub
    Private Sub lv1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lv1.ColumnClick
        ' Sorts lv1 by the clicked column.
        SortMyListView(lv1, e.Column, False, True)
    End Sub
    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        ' Character 27 is Esc, which closes the form.
        If e.KeyChar = Chr(27) Then e.Handled = True : Me.Close()
    End Sub
End Class
