Imports System.Data.SqlClient
Partial Public Class frm_chliste
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the account list from the query in sqlex (set by listeyukle or aramaemri) on conS.
    ''' Columns: 0 group, 1 class, 2 code, 3 TTS code, 4 name, 5 special code, 6 accounting code
    ''' (ozelkod2), 7 slip balance, 8 account balance, 9 last movement, 10 credit, 11 debit,
    ''' 12 phone, 13 GSM, 14 UET balance, 15 cheque balance, 16 risk (account + cheques),
    ''' 17 contact, 18 e-mail, 19 district, 20 city, 21 tax office, 22 tax number. With
    ''' bakiyevar_ False the balance columns and totals stay at zero.
    ''' </summary>
    Public Sub listedoldur(ByVal bakiyevar_ As Boolean)
        Dim li As ListViewItem
        Dim bkch, bkvf, bkcek, bkalc, bkbrc, bkuet As String
        lv1.Items.Clear() : lvtoplam.Items.Clear()
        ingCount = 0 : lblilk.Text = "1"
        topchbak = "0" : topalabak = "0" : topbobak = "0" : topcekbak = "0"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            dread2 = cmd2.ExecuteReader()
            Do While dread2.Read
                If bakiyevar_ = True Then
                    bkch = sifirsa(dread2("bakiyech").ToString) : bkvf = sifirsa(dread2("bakiyevrsfis").ToString)
                    bkcek = sifirsa(dread2("bakiyeceksenet").ToString) : bkuet = sifirsa(dread2("uet_bky").ToString)
                    bkalc = sifirsa(dread2("bky_alc").ToString) : bkbrc = sifirsa(dread2("bky_brc").ToString)
                Else
                    bkch = "0" : bkvf = "0" : bkcek = "0" : bkuet = "0" : bkalc = "0" : bkbrc = "0"
                End If
                li = lv1.Items.Add(dread2("ch_grp").ToString, 0)
                li.SubItems.Add(dread2("ch_snf").ToString)
                li.SubItems.Add(dread2("ch_kod").ToString)
                li.SubItems.Add(dread2("ch_ttskod").ToString)
                li.SubItems.Add(dread2("ch_ad").ToString)
                li.SubItems.Add(dread2("ozelkod1").ToString)
                li.SubItems.Add(dread2("ozelkod2").ToString)
                li.SubItems.Add(paraformat(bkvf, "2", True))
                li.SubItems.Add(paraformat(bkch, "2", True))
                li.SubItems.Add(Microsoft.VisualBasic.Left(dread2("son_islemtar").ToString, 10))
                li.SubItems.Add(paraformat(bkalc, "2", True))
                li.SubItems.Add(paraformat(bkbrc, "2", True))
                li.SubItems.Add(dread2("telefon1").ToString)
                li.SubItems.Add(dread2("yetkiligsm").ToString)
                li.SubItems.Add(paraformat(bkuet, "2", True))
                li.SubItems.Add(paraformat(bkcek, "2", True))
                li.SubItems.Add(paraformat(CDbl(bkch) + CDbl(bkcek), "2", True))
                li.SubItems.Add(dread2("yetkili").ToString)
                li.SubItems.Add(dread2("firmamail").ToString)
                li.SubItems.Add(dread2("iletilce").ToString)
                li.SubItems.Add(dread2("iletil").ToString)
                li.SubItems.Add(dread2("vdaire").ToString)
                li.SubItems.Add(dread2("vno").ToString)
                topchbak = CDbl(topchbak) + CDbl(bkch)
                topalabak = CDbl(topalabak) + CDbl(bkalc)
                topbobak = CDbl(topbobak) + CDbl(bkbrc)
                topcekbak = CDbl(topcekbak) + CDbl(bkcek)
                ingCount = ingCount + 1
            Loop
            dread2.Close() : cmd2.Dispose()
        Catch ex As Exception
            xmesaj(Me.Text, Err.Description, False)
            Try : dread2.Close() : cmd2.Dispose() : Catch : End Try
        End Try
        tlli_mesaj.Text = lv1.Items.Count & " Kart Listelendi."
        toplamekle("Kart Sayısı", lv1.Items.Count, False)
        toplamekle("C/H Bakiye", topchbak, True)
        toplamekle("Alacak Bakiye", topalabak, True)
        toplamekle("Borç Bakiye", topbobak, True)
        toplamekle("Çek Bakiye", topcekbak, True)
        lblalbak.Text = paraformat(topalabak, "2", True)
        lblbobak.Text = paraformat(topbobak, "2", True)
    End Sub
    Private Function sifirsa(ByVal deger_ As String) As String
        If rakamkontrol_NEg_olabilir(deger_, False) = 0 Then Return "0"
        Return deger_
    End Function
    Private Sub toplamekle(ByVal ne_ As String, ByVal tutar_ As String, ByVal parami_ As Boolean)
        lvtoplam.Items.Add(ne_)
        lvtoplam.Items(lvtoplam.Items.Count - 1).SubItems.Add(paraformat(tutar_, "2", parami_))
    End Sub
    ''' <summary>
    ''' Sets mm to 1 when a card is selected in the list, else 0.
    ''' </summary>
    Public Sub kartsecilimi()
        Dim secili As String
        Try
            secili = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    ''' <summary>
    ''' Writes every listed account, zero balances included, to rpr_chhrk for the balance list.
    ''' </summary>
    Sub yazhazirla1()
        listeyirpryaz(True)
    End Sub
    ''' <summary>
    ''' As yazhazirla1, but accounts whose C/H balance is zero are left out.
    ''' </summary>
    Sub yazhazirla2()
        listeyirpryaz(False)
    End Sub
    Private Sub listeyirpryaz(ByVal bakiyesizdahil_ As Boolean)
        MDI1.PrgBar.Maximum = lv1.Items.Count
        For i As Integer = 0 To lv1.Items.Count - 1
            MDI1.PrgBar.Value = i
            With lv1.Items(i)
                If bakiyesizdahil_ = True Or .SubItems(8).Text * 1 <> 0 Then
                    Call save_rprchhrk(.SubItems(2).Text, .SubItems(4).Text, .SubItems(9).Text, .Text, _
                    .SubItems(4).Text, .SubItems(11).Text, .SubItems(10).Text, _
                    .SubItems(8).Text, "-", .SubItems(12).Text, "-", _
                    "0", "0", .SubItems(9).Text, "0", "0", "0", "0", "0", "-", Now.Month.ToString & Trim(Str(i)), "-", "0", "0", "-", "0", "0")
                End If
            End With
        Next
    End Sub
End Class
