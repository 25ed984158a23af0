' Builds invoice lines on this form and totals them. akr_bilgial looks up a stock row by name in
' tbl_akrstk and fills the entry boxes, deriving a unit price by taking the percentage in
' txtkdvyuzde out of the stored alisfiyat. satirhesapla1 recomputes the current line whenever an
' entry box loses focus, and again before a line is added. l_satirekle or irsaliyeden_ekle then
' appends the line to lv1 in one shared column layout and clears the boxes through satirtemizle,
' and listehesapla sums lv1 into lvtoplam. Intermediate values travel through form-level fields
' such as mm, the satir* and top* fields, and through label texts. modmasraf and Button1_Click
' switch the form into and out of an expense-entry mode.
Imports System.Data.SqlClient
Imports C1.C1Report
Imports C1.C1Preview


Partial Public Class frm_fatal_akr
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects conS to be open, since ExecuteReader needs an open connection. The results go to the
    ''' entry boxes, to txtbfiyat and to rows 4 to 7 of lvbilgi.
    ''' </summary>
    Sub akr_bilgial()

        Try
            ' If no row matches the combo text, Read returns False and the first Item access
            ' throws, which sends control to the Catch branch.
            cmd2S = New SqlCommand("Select * From tbl_akrstk where stk_ad = @stk_ad", conS)
            cmd2S.Parameters.AddWithValue("@stk_ad", cmbstok.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblstokkod.Text = dread2S.Item("stk_kod").ToString
            stgelenalfiyat = paraformat(dread2S.Item("alisfiyat").ToString, "2", True)
            lblstgrpint.Text = dread2S.Item("grpint").ToString
            lblstguncelal.Text = dread2S.Item("alisfiyat").ToString
            lblstguncelsat.Text = dread2S.Item("satisfiyat1").ToString
            ' Multiplying by 1 makes VB convert the column text to a number, so a stored rate with
            ' trailing decimals appears in its shortest numeric form.
            txtkdvyuzde.Text = dread2S.Item("aliskdv").ToString * 1
            ' The unit list is rebuilt on every lookup with Litre at index 0, and btnekle_Click
            ' treats index 0 as needing no density conversion.
            cmbbirim.Items.Clear()
            cmbbirim.Items.Add("Litre")
            cmbbirim.Items.Add("Kg")
            cmbbirim.SelectedIndex = 0
            txtkesafet.Text = dread2S.Item("dkesafet").ToString * 1
            txtbrmotv.Text = dread2S.Item("birimotv").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            ' A code of "0" is what btnekle_Click rejects as no stock selected. Fields not reset
            ' here keep their previous values.
            lblstokkod.Text = "0"
            stgelenalfiyat = "0"
            lblstgrpint.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try

        ' When rakamkontrol returns 0 for the fetched price, the unit price becomes 0 instead of
        ' being derived.
        mm = rakamkontrol(stgelenalfiyat, False)
        If mm = 0 Then
            txtbfiyat.Text = "0"
        Else

            ' Only the rates 0, 1, 8, 10, 18 and 20 are recognised, and each divides the gross
            ' price by one plus the rate. For example, 118 at rate 18 gives 118 / 1.18 = 100. Each
            ' GoTo skips the remaining checks, and any other rate falls through to a unit price of
            ' 0.
            If txtkdvyuzde.Text * 1 = 0 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1, "3", False) : GoTo lbl_hesap_bitir
            End If

            If txtkdvyuzde.Text * 1 = 1 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.01, "3", False) : GoTo lbl_hesap_bitir
            End If
            If txtkdvyuzde.Text * 1 = 8 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.08, "3", False) : GoTo lbl_hesap_bitir
            End If
            If txtkdvyuzde.Text * 1 = 10 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.1, "3", False) : GoTo lbl_hesap_bitir
            End If
            If txtkdvyuzde.Text * 1 = 18 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.18, "3", False) : GoTo lbl_hesap_bitir
            End If
            If txtkdvyuzde.Text * 1 = 20 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.2, "3", False) : GoTo lbl_hesap_bitir
            End If

            txtbfiyat.Text = "0"

        End If
' Reached after a recognised rate, after the fall-through and after the zero-price branch. lvbilgi
' must hold at least eight items for indices 4 to 7.
lbl_hesap_bitir:
        '-- Stok Bilgileri Gösterilsin
        lvbilgi.Items(4).SubItems(1).Text = lblstokkod.Text
        lvbilgi.Items(5).SubItems(1).Text = paraformat(lblstguncelal.Text, "3", False)
        lvbilgi.Items(6).SubItems(1).Text = paraformat(lblstguncelsat.Text, "2", True)
        lvbilgi.Items(7).SubItems(1).Text = paraformat(txtkdvyuzde.Text, "2", False)
    End Sub
    ''' <summary>
    ''' Asks for confirmation only when lv1 has lines and lbldurum reads "y". No cancels the close,
    ''' while Yes and every other case report and close the form.
    ''' </summary>
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click

        If lv1.Items.Count > 0 Then 'Faturada işlem yapılmışsa
            If lbldurum.Text = "y" Then
                ans = (MsgBox("Fatura Henüz Kaydedilmemiş." & vbCrLf & "Şimdi Çıkılsın mı ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Onay"))
                If ans = vbNo Then
                    Exit Sub
                Else
                    GoTo cikiyoruz
                End If
            End If
        End If

cikiyoruz:
        xmesaj(Me.Text, "Kapatıldı !", False)
        Me.Close()

    End Sub

    ''' <summary>
    ''' The LostFocus handlers for quantity, price, percentage and per-unit amount all rerun
    ''' satirhesapla1, so txttutar follows each edit.
    ''' </summary>
    Private Sub txtmiktar_LostFocus(sender As Object, e As EventArgs) Handles txtmiktar.LostFocus

        satirhesapla1()

    End Sub
    ''' <summary>
    ''' Example: quantity 10 at price 5 gives 50, and a 10 percent reduction gives 45, with
    ''' txtsatiskonto showing 5. A rate of 20 then puts 9 in lblsatirkdvtutar, and a per-unit amount
    ''' of 0.5 gives 5, so txttutar becomes 45 + 5 = 50. The tax amount stays outside txttutar.
    ''' </summary>
    Sub satirhesapla1()

        ' Clears the shared line fields so values from a previous line cannot carry into this one.
        satirisklitutar = "0" : satiraratutar = "0" : satirkdvtutar = "0" : satirotvtutar = "0"

        ' Any box that rakamkontrol rejects is rewritten to "0" before its text is used in
        ' arithmetic.
        mm = rakamkontrol(txtmiktar.Text, False)
        If mm = 0 Then txtmiktar.Text = "0"
        mm = rakamkontrol(txtbfiyat.Text, False)
        If mm = 0 Then txtbfiyat.Text = "0"

        '1--- Satır Ara TUTAR
        satiraratutar = txtmiktar.Text * txtbfiyat.Text

        ' --İskonto kontrol
        mm = rakamkontrol(txtsatiskyuzde.Text, False)
        If mm = 0 Then txtsatiskyuzde.Text = "0"

        '2--- Satır İSKONTO TUTAR
        If txtsatiskyuzde.Text * 1 > 0 Then
            ' The reduced amount is the subtotal minus subtotal / 100 × percentage, and the same
            ' reduction is shown alone in txtsatiskonto.
            satirisklitutar = (satiraratutar * 1) - ((satiraratutar * 1) / 100 * txtsatiskyuzde.Text)
            txtsatiskonto.Text = paraformat(satiraratutar * 1 / 100 * txtsatiskyuzde.Text, "3", False)
        Else
            satirisklitutar = satiraratutar
            txtsatiskonto.Text = "0"
        End If

        ' --Kdv kontrol
        mm = rakamkontrol(txtkdvyuzde.Text, False)
        If mm = 0 Then txtkdvyuzde.Text = "0"

        '3--- Satır KDV TUTAR
        satirkdvtutar = (satirisklitutar * 1) / 100 * txtkdvyuzde.Text
        lblsatirkdvtutar.Text = satirkdvtutar

        ' --Otv kontrol
        mm = rakamkontrol(txtbrmotv.Text, False)
        If mm = 0 Then txtbrmotv.Text = "0"

        '4---  Satır OTV TUTAR
        satirotvtutar = txtbrmotv.Text * txtmiktar.Text
        lblsatirotvtutar.Text = satirotvtutar

        '5--
        txttutar.Text = (satirotvtutar * 1) + (satirisklitutar * 1)
        ' The sum is first written as raw text and then reformatted in place, so txttutar holds
        ' the formatted value that l_satirekle stores in column 10.
        txttutar.Text = paraformat(txttutar.Text, "3", True)

    End Sub


    Private Sub txtbfiyat_LostFocus(sender As Object, e As EventArgs) Handles txtbfiyat.LostFocus

        satirhesapla1()

    End Sub
    Private Sub txtsatiskyuzde_LostFocus(sender As Object, e As EventArgs) Handles txtsatiskyuzde.LostFocus

        satirhesapla1()

    End Sub

    Private Sub txtbrmotv_LostFocus(sender As Object, e As EventArgs) Handles txtbrmotv.LostFocus

        satirhesapla1()

    End Sub

    ''' <summary>
    ''' Checks run in this order: stock code, recalculation, nonzero quantity, unit, density and
    ''' invoice number. The per-litre labels are updated before the invoice-number check, so they
    ''' change even when no line is added.
    ''' </summary>
    Private Sub btnekle_Click(sender As Object, e As EventArgs) Handles btnekle.Click

        'Stok Seçimi
        If cmbstok.Text = "" Or lblstokkod.Text = "" Or lblstokkod.Text = "0" Or lblstokkod.Text = "-" Then
            MsgBox("Stok Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        satirhesapla1()  ' Satırdaki tutarları yeniden hesaplatıyoruz..

        'Miktr Girişi
        If txtmiktar.Text * 1 = 0 Then
            MsgBox("Geçersiz Miktar !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Toplam Tutar
        mm = rakamkontrol(txttutar.Text, False)
        If mm = 0 Then txttutar.Text = "0"
        'Stok Birimi Seçimi
        If cmbbirim.Text = "" Then
            MsgBox("Stok Birimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        'Kesafet 
        mm = rakamkontrol(txtkesafet.Text, False)
        ' A density rejected by rakamkontrol defaults to 1, which makes the Kg conversion below a
        ' no-op.
        If mm = 0 Then txtkesafet.Text = "1"

        ' Computes (line amount + tax) per entered unit. In Kg mode with 100 units, a total of
        ' 1000 and density 0.8, this gives 10 per unit, then 10 × 0.8 = 8 per litre and 100 / 0.8
        ' = 125 litres.
        satiralfilitre = ((txttutar.Text * 1) + (lblsatirkdvtutar.Text * 1)) / txtmiktar.Text * 1
        If cmbbirim.SelectedIndex = 0 Then
            'Litrse
            satirasillitre = txtmiktar.Text
        Else
            'KG İse
            satirasillitre = txtmiktar.Text * 1 / txtkesafet.Text * 1
            satiralfilitre = satiralfilitre * 1 * txtkesafet.Text * 1
        End If

        lblsatiraLFiyatLitre.Text = satiralfilitre
        lblasillitre.Text = satirasillitre


        txtfatno.Text = Trim(txtfatno.Text)
        If txtfatno.Text = "" Then
            MsgBox("Fat. No !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The button stays disabled while the line is appended and the totals are rebuilt.
        btnekle.Enabled = False

        l_satirekle()  ' Satır oluşturuyoruz Listview1 adlı listview içeriine..
        listehesapla()

        btnekle.Enabled = True

        ' Any exception from setting focus is ignored.
        Try
            cmbstok.Focus()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Sums lv1 columns 10, 15 and 13, then applies the invoice-wide percentage in txtiskonto to
    ''' both the amount sum and the tax sum. Column 10 already includes the column 15 amount, so
    ''' topotv is shown but not added again. Example: amounts 50 and 30 with taxes 9 and 6 at 10
    ''' percent give a reduction of 8, a reduced amount of 72 and tax of 13.5. With no expense or
    ''' rounding, the total is 85.5.
    ''' </summary>
    Sub listehesapla()

        topara = "0" : topkdv = "0" : topotv = "0" : topara2 = "0" : topiskonto = "0" : topiskontolu = "0" : topmasraf = "0" : topgenel = "0"
        ' With no lines, all eight total rows read zero, btnyeniden is hidden and GroupSet1 is
        ' unlocked again. lvtoplam must hold at least eight items.
        If lv1.Items.Count = 0 Then
            topara = "0" : topkdv = "0" : btnyeniden.Visible = False
            GroupSet1.Enabled = True
            lvtoplam.Items.Item(0).SubItems.Item(1).Text = "0,00"
            lvtoplam.Items.Item(1).SubItems.Item(1).Text = "0,00"
            lvtoplam.Items.Item(2).SubItems.Item(1).Text = "0,00"
            lvtoplam.Items.Item(3).SubItems.Item(1).Text = "0,00"
            lvtoplam.Items.Item(4).SubItems.Item(1).Text = "0,00"
            lvtoplam.Items.Item(5).SubItems.Item(1).Text = "0,00"
            lvtoplam.Items.Item(6).SubItems.Item(1).Text = "0,00"
            lvtoplam.Items.Item(7).SubItems.Item(1).Text = "0,00"
            Exit Sub
        End If

        ' The expense amount counts only while lvmasraf has entries, and then it is read from
        ' lblmasraftutar.
        If lvmasraf.Items.Count = 0 Then
            topmasraf = "0"
        Else
            topmasraf = lblmasraftutar.Text
        End If


        btnyeniden.Visible = True
        ' GroupSet1 stays locked while any line exists, which is the same rule Button1_Click
        ' applies.
        GroupSet1.Enabled = False

        Dim sat As Integer = 0

        For sat = 0 To lv1.Items.Count - 1

            ' These column indices depend on the layout written by l_satirekle and
            ' irsaliyeden_ekle.
            topara = (topara * 1) + (lv1.Items(sat).SubItems(10).Text * 1)
            topotv = (topotv * 1) + (lv1.Items(sat).SubItems(15).Text * 1)
            topkdv = (topkdv * 1) + (lv1.Items(sat).SubItems(13).Text * 1)

        Next

        mm = rakamkontrol(txtiskonto.Text, False)
        If mm = 0 Then txtiskonto.Text = "0"

        If txtiskonto.Text * 1 > 0 Then
            topiskonto = ((topara * 1) / 100 * txtiskonto.Text) * 1
            topkdv = (topkdv * 1) - (((topkdv * 1) / 100) * txtiskonto.Text)
        End If

        topiskontolu = (topara * 1) - (topiskonto * 1)

        lvtoplam.Items(0).SubItems(1).Text = paraformat(topara, "2", True)
        lvtoplam.Items(1).SubItems(1).Text = paraformat(topotv, "2", True)
        lvtoplam.Items(2).SubItems(1).Text = paraformat(topiskonto, "2", True)
        lvtoplam.Items(3).SubItems(1).Text = paraformat(topiskontolu, "2", True)
        lvtoplam.Items(4).SubItems(1).Text = paraformat(topmasraf, "2", True)
        lvtoplam.Items(5).SubItems(1).Text = paraformat((topkdv * 1), "2", True)
        lvtoplam.Items(6).SubItems(1).Text = paraformat(lblaltyuvarla.Text, "2", True)

        ' The grand total is the reduced amount plus expense plus reduced tax plus the
        ' lblaltyuvarla value.
        topgenel = ((topiskontolu * 1) + (topmasraf * 1) + (topkdv * 1)) + (lblaltyuvarla.Text * 1)
        lvtoplam.Items(7).SubItems(1).Text = paraformat(topgenel, "2", True)

    End Sub

    ''' <summary>
    ''' Resets the entry boxes after a line is appended. Setting lblstokkod to "0" forces a new
    ''' stock lookup before btnekle_Click accepts another line, while cmbstok keeps its text.
    ''' </summary>
    Sub satirtemizle()

        lblstokkod.Text = "0"
        txtmiktar.Text = "0"
        txtkesafet.Text = "0"
        txtbfiyat.Text = "0"
        txtsatiskyuzde.Text = "0"
        txtsatiskonto.Text = "0"
        txtkdvyuzde.Text = "0"
        txtbrmotv.Text = "0"
        txttutar.Text = "0"
        lblasillitre.Text = "0"
        lblsatiraLFiyatLitre.Text = "0"
        lblsatirkdvtutar.Text = "0"
        lblstguncelsat.Text = "0"
        lblsatirotvtutar.Text = "0"

    End Sub
    ''' <summary>
    ''' Appends a line from the passed values instead of the entry boxes. It applies no percentage
    ''' reduction and no per-unit amount, fixes the unit to Litre, sets litres equal to quantity and
    ''' stores irsid_ in column 16. It borrows txtmiktar and the line labels as scratch space and
    ''' clears them afterwards. lvtoplam includes the line only after listehesapla runs.
    ''' </summary>
    Sub irsaliyeden_ekle(ByVal gmiktar_ As String, ByVal gbfiyat_ As String, ByVal gkdvyuzde_ As String, ByVal ggelkod_ As String, ByVal ggelstokad_ As String, ByVal gekesafet_ As String, ByVal gguncelsatis_ As String, ByVal irsid_ As String)

        '--- irsaliyeden satıra gelenler..

        satirisklitutar = "0" : satiraratutar = "0" : satirkdvtutar = "0" : satirotvtutar = "0"

        mm = rakamkontrol(gmiktar_, False)
        If mm = 0 Then gmiktar_ = "0"
        mm = rakamkontrol(gbfiyat_, False)
        If mm = 0 Then gbfiyat_ = "0"

        txtmiktar.Text = gmiktar_

        '1--- Satır Ara TUTAR
        satiraratutar = gmiktar_ * gbfiyat_

        satirisklitutar = satiraratutar  'iskonto yok satırda...

        mm = rakamkontrol(gkdvyuzde_, False)
        If mm = 0 Then gkdvyuzde_ = "0"

        '3--- Satır KDV TUTAR
        satirkdvtutar = (satirisklitutar * 1) / 100 * gkdvyuzde_
        lblsatirkdvtutar.Text = satirkdvtutar

        '4---  Satır OTV TUTAR
        satirotvtutar = "0"
        lblsatirotvtutar.Text = satirotvtutar

        '5--
        txttutar.Text = (satirotvtutar * 1) + (satirisklitutar * 1)
        txttutar.Text = paraformat(txttutar.Text, "3", True)


        ' --Litre Bilgisi

        mm = rakamkontrol(gekesafet_, False)
        ' The density defaults to "1" and is stored as given in column 4.
        If mm = 0 Then gekesafet_ = "1"

        satiralfilitre = ((txttutar.Text * 1) + (lblsatirkdvtutar.Text * 1)) / txtmiktar.Text * 1
        ' Per-litre price is (amount + tax) / quantity, so 100 + 18 over quantity 10 gives 11.8.
        satiralfilitre = ((txttutar.Text * 1) + (lblsatirkdvtutar.Text * 1)) / (gmiktar_ * 1)

        satirasillitre = txtmiktar.Text * 1

        lblsatiraLFiyatLitre.Text = satiralfilitre
        lblasillitre.Text = satirasillitre

        '----- Satırı Listview1'e Ekleyelim.
        lv1.Items.Add(ggelkod_, 0)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(ggelstokad_) '1
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(gmiktar_) '2
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("Litre") '3
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(gekesafet_) '4
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(gbfiyat_) '5 
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("0") '6      Satır Iskonto Yüzdesi
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("0") '7      Satır Iskonto Tutarı
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(gkdvyuzde_) '8 
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("0") '9
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txttutar.Text) '10
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblasillitre.Text) '11
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblsatiraLFiyatLitre.Text) '12
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblsatirkdvtutar.Text) '13
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(gguncelsatis_) '14
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("0") '15      sOTV NEDİR...
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(irsid_) '16     ***Burası Irsaliye Gelen Stok Kodunu Tutuyor..

        satirtemizle()

    End Sub

    ''' <summary>
    ''' Appends the entry-box values as the key text plus 16 subitems. The order matches
    ''' irsaliyeden_ekle, so listehesapla reads columns 10, 13 and 15 the same way for both kinds of
    ''' line. Column 16 takes lblirno.
    ''' </summary>
    Sub l_satirekle()

        lv1.Items.Add(lblstokkod.Text, 0)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbstok.Text) '1
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtmiktar.Text) '2
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbbirim.Text) '3
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtkesafet.Text) '4
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtbfiyat.Text) '5
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtsatiskyuzde.Text) '6
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtsatiskonto.Text) '7
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtkdvyuzde.Text) '8
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtbrmotv.Text) '9
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txttutar.Text) '10
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblasillitre.Text) '11
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblsatiraLFiyatLitre.Text) '12
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblsatirkdvtutar.Text) '13
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblstguncelsat.Text) '14
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblsatirotvtutar.Text) '15
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblirno.Text) '16

        satirtemizle()

    End Sub

    ''' <summary>
    ''' Recalculates the totals on demand, for example after txtiskonto changes, since editing that
    ''' box does not trigger listehesapla here.
    ''' </summary>
    Private Sub btnyeniden_Click(sender As Object, e As EventArgs) Handles btnyeniden.Click

        listehesapla()

    End Sub

    ''' <summary>
    ''' Trims the entry and cuts it to 100 characters. Anything shorter than two characters,
    ''' including the empty string InputBox returns on cancel, falls back to the cmbfattur text plus
    ''' " Faturası".
    ''' </summary>
    Private Sub cmmekle_ack_Click(sender As Object, e As EventArgs) Handles cmmekle_ack.Click

        yeniaciklama = InputBox("Fatura İçin Açıklama Belirtiniz..", "Açıklama", lblaciklama.Text)
        yeniaciklama = Trim(yeniaciklama)

        If Len(yeniaciklama) > 100 Then
            yeniaciklama = yeniaciklama.Substring(0, 100)
        End If

        If Len(yeniaciklama) < 2 Then
            lblaciklama.Text = cmbfattur.Text & " Faturası"
        Else
            lblaciklama.Text = yeniaciklama
        End If


    End Sub

    ''' <summary>
    ''' Re-enables the controls that modmasraf disabled, keeping GroupSet1 locked while lines exist, and hides the expense panel.
    ''' btnmasrafekle is left as it is.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        cmmekk.Enabled = True : cmkaismenu.Enabled = True
        btnkaydet.Enabled = True
        btnvazgec.Enabled = True
        GroupSet3.Enabled = True
        GroupMasraf.Visible = False
        lv1.Enabled = True
        GroupSet1.Enabled = (lv1.Items.Count = 0)    'masraf..
        GroupSet4.Enabled = True    'toplam..

        Try
            lvtoplam.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmmekle_masraf_Click(sender As Object, e As EventArgs) Handles cmmekle_masraf.Click

        modmasraf()

    End Sub
    ''' <summary>
    ''' Enters expense mode only when lv1 has lines. It locks saving, cancelling, the menus, the
    ''' line list and the groups, then shows GroupMasraf with btnmasrafekle enabled. Both
    ''' cmmekle_masraf and cmmmasekle1 route here, and Button1_Click reverses the change.
    ''' </summary>
    Sub modmasraf()

        If lv1.Items.Count = 0 Then
            MsgBox("Liste Boş !", MsgBoxStyle.Exclamation)
        Else

            cmmekk.Enabled = False : cmkaismenu.Enabled = False
            btnkaydet.Enabled = False
            btnvazgec.Enabled = False
            GroupSet3.Enabled = False
            GroupMasraf.Visible = True
            lv1.Enabled = False
            GroupSet1.Enabled = False    'masraf..
            GroupSet4.Enabled = False    'toplam..
            btnmasrafekle.Enabled = True
            Try
                cmbmasraf.Focus()
            Catch ex As Exception

            End Try

        End If

    End Sub

    Private Sub cmmmasekle1_Click(sender As Object, e As EventArgs) Handles cmmmasekle1.Click

        modmasraf()

    End Sub

    ''' <summary>
    ''' Enter moves focus to txtmasraftutar and is swallowed, because it is not a digit. Otherwise
    ''' only digits, Backspace and the comma reach the box.
    ''' </summary>
    Private Sub txtmasrafkdv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmasrafkdv.KeyPress

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtmasraftutar.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = vbBack Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If

    End Sub

End Class
