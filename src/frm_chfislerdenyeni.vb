Imports System.Data.SqlClient
''' <summary>
''' New slips-to-invoice run (opened from frm_chfisfat): for the chosen accounts, the uninvoiced
''' "Borç Fişi" slips in the date range are gathered into one sales invoice each (tbl_ftsstdmst /
''' tbl_ftsstddty, lines summed per stock from the slips' tbl_chhdt lines). The slips keep their
''' amounts and are marked with the run id (crocekid) and invoice number; the invoice is recorded
''' on the account as a zero-amount "Satış Faturası (F)" row under the run id (yazarkasano). The
''' run itself is TBL_CHFFABMST with one TBL_CHFFABDET row per invoice. frm_chfisfat lists runs and
''' takes them back by that id.
''' </summary>
Public Class frm_chfislerdenyeni
    ''' <summary>
    ''' Run id, created once per click of Oluştur. It is stamped on the run master and detail rows,
    ''' the invoice lines' fisno, the slips' crocekid and the account row.
    ''' </summary>
    Dim kimlik As String
    ''' <summary>
    ''' Number for the next invoice. It advances only after an invoice is written, so accounts that
    ''' produce no invoice do not use up a number.
    ''' </summary>
    Dim fatno As String
    ''' <summary>
    ''' Id of the invoice being built; cariyefatura makes a new one for each account.
    ''' </summary>
    Dim fatid As String
    ''' <summary>
    ''' fislerioku and satirlarioku fill these per-account totals and lists, and cariyefatura reads
    ''' them. Every call refills them, so they only hold the current account.
    ''' </summary>
    Dim fissay As Integer
    Dim fistoplam As Double
    Dim aratop As Double
    Dim kdvtop As Double
    Dim akraratop As Double
    Dim akrkdvtop As Double
    Dim belgeidler As New List(Of String)
    Dim satirlar As New List(Of String())

    Private Sub frm_chfislerdenyeni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbgrup.Items.Clear()
        cmb_yuklechgrp(cmbgrup)
        sinifyukle()
        ' First day of the month: on day 17 the code adds 1 - 17 = -16 days.
        dttarih1.Value = Date.Today.AddDays(1 - Date.Today.Day)
        dttarih2.Value = Date.Today
        dtfattarih.Value = Date.Today
        dtvade.Value = Date.Today
    End Sub
    Sub sinifyukle()
        cmbsinif.Items.Clear()
        cmbsinif.Items.Add("Tüm Sınıflar")
        If cmbgrup.Text <> "" Then cmb_yuklechksnf(cmbsinif, cmbgrup.Text)
        cmbsinif.SelectedIndex = 0
    End Sub
    Private Sub cmbgrup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbgrup.SelectedIndexChanged
        ' Only reacts while the combo has focus, so selection changes made by code do not rebuild
        ' the class list.
        If cmbgrup.Focused Then sinifyukle()
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    Private Sub btnlistele_Click(sender As Object, e As EventArgs) Handles btnlistele.Click
        listeyukle()
    End Sub
    ''' <summary>
    ''' Accounts of the group (and class) with uninvoiced debit slips in the range, all checked.
    ''' </summary>
    Sub listeyukle()
        lv1.Items.Clear()
        Dim sira As Integer = 0
        ' One row per account with the count and debit sum of uninvoiced slips. The filters match
        ' fislerioku's, so the count shown here is the number of slips the run will invoice.
        sqlex = "Select h.ch_kod, m.ch_ad, count(*) as fissayi, sum(h.borc) as toplam From tbl_chhrk h inner join tbl_chmst m on m.ch_kod = h.ch_kod " &
                "where h.islemtur = 'Borç Fişi' and h.ftrno = '0' and h.tarih between convert(datetime,@tarih1,103) and convert(datetime,@tarih2,103) and m.ch_grp = @grp"
        ' Index 0 is "Tüm Sınıflar", which adds no class filter.
        If cmbsinif.SelectedIndex > 0 Then sqlex = sqlex & " and m.ch_snf = @snf"
        sqlex = sqlex & " group by h.ch_kod, m.ch_ad order by m.ch_ad"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            ' Convert style 103 reads the text day-first. The range runs from 00:00:01 on the
            ' first day to 23:59:59 on the last.
            cmd2.Parameters.AddWithValue("@tarih1", dttarih1.Value.ToShortDateString & " 00:00:01")
            cmd2.Parameters.AddWithValue("@tarih2", dttarih2.Value.ToShortDateString & " 23:59:59")
            cmd2.Parameters.AddWithValue("@grp", cmbgrup.Text)
            cmd2.Parameters.AddWithValue("@snf", cmbsinif.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                lv1.Items.Add(dread2("ch_kod").ToString)
                lv1.Items(sira).SubItems.Add(dread2("ch_ad").ToString)
                lv1.Items(sira).SubItems.Add(dread2("fissayi").ToString)
                lv1.Items(sira).SubItems.Add(paraformat(dread2("toplam").ToString, "2", True))
                ' This column shows "-" until btnolustur writes the invoice number into it.
                lv1.Items(sira).SubItems.Add("-")
                lv1.Items(sira).Checked = True
                sira += 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            xmesaj(Me.Text, Err.Description, False)
            Try
                dread2.Close()
                cmd2.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
        tl_mesaj.Text = lv1.Items.Count & " Cari Hesap Listelendi."
    End Sub
    ''' <summary>
    ''' The number after fatno_: the trailing digits are counted up and keep their width, so
    ''' "A000123" gives "A000124".
    ''' </summary>
    Function sonrakifatno(ByVal fatno_ As String) As String
        ' Scans back from the end over the digits. For "A000123" the scan stops at index 1, so the
        ' digit part is "000123" and its width is 6.
        Dim rakambasi As Integer = fatno_.Length
        Do While rakambasi > 0 AndAlso Char.IsDigit(fatno_(rakambasi - 1))
            rakambasi -= 1
        Loop
        ' With no trailing digits a "1" is appended, so "ABC" gives "ABC1".
        If rakambasi = fatno_.Length Then Return fatno_ & "1"
        Dim rakam As String = fatno_.Substring(rakambasi)
        ' PadLeft never shortens the number, so "A999" gives "A1000" and "0099" gives "0100". A
        ' digit run too large for a Long makes CLng throw.
        Return fatno_.Substring(0, rakambasi) & (CLng(rakam) + 1).ToString.PadLeft(rakam.Length, "0"c)
    End Function
    Private Sub btnolustur_Click(sender As Object, e As EventArgs) Handles btnolustur.Click
        txtbasfatno.Text = Trim(txtbasfatno.Text)
        If txtbasfatno.Text = "" Then
            MsgBox("İlk Fatura Numarasını Giriniz..", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        If lv1.CheckedItems.Count = 0 Then
            MsgBox("Cari Hesap Seçiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        ans = MsgBox(lv1.CheckedItems.Count & " Cari Hesap İçin Fatura Oluşturulsun mu ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = MsgBoxResult.No Then Exit Sub
        btnolustur.Enabled = False
        ' One run id for every invoice made by this click.
        kimlik = "FF" & sidolustur()
        fatno = txtbasfatno.Text
        ' Value is set for every row, checked or not, and stops at Count - 1, so the bar never
        ' reaches Maximum.
        prbar.Maximum = lv1.Items.Count
        ' The master row is written first. If it fails, nothing else is written and the button is
        ' enabled again. After a completed run the button stays disabled.
        If Not uygulamakaydet() Then
            btnolustur.Enabled = True
            Exit Sub
        End If
        For i As Integer = 0 To lv1.Items.Count - 1
            prbar.Value = i
            If lv1.Items(i).Checked Then
                tl_mesaj.Text = lv1.Items(i).SubItems(1).Text
                ' Lets the label repaint during the long loop. The button is already disabled, so
                ' the click cannot start again.
                Application.DoEvents()
                ' Only a True result stamps the number on the row and moves to the next number.
                If cariyefatura(lv1.Items(i).Text, lv1.Items(i).SubItems(1).Text) Then
                    lv1.Items(i).SubItems(4).Text = fatno
                    fatno = sonrakifatno(fatno)
                End If
            End If
        Next
        If frm_chfisfat.Visible Then frm_chfisfat.fisfatmasteryukle()
        tl_mesaj.Text = "Uygulama : " & kimlik
        MsgBox("Fişlerden Fatura Uygulaması Tamamlandı !", MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' The run's master row; ffext3 is the invoice month that frm_chfisfat's "Bu Ay" filters on.
    ''' </summary>
    Function uygulamakaydet() As Boolean
        ' Writes in this form go through conR; reads use conS.
        Try
            cmd3S = New SqlCommand("INSERT INTO [TBL_CHFFABMST] ([ffkimlik],[ffgrup],[ffsinif],[fftarih1],[fftarih2],[ffbasfatno],[fffattarih],[ffext3]) VALUES (@ffkimlik,@ffgrup,@ffsinif,convert(datetime,@fftarih1,103),convert(datetime,@fftarih2,103),@ffbasfatno,convert(datetime,@fffattarih,103),@ffext3)", conR)
            cmd3S.Parameters.AddWithValue("@ffkimlik", kimlik)
            cmd3S.Parameters.AddWithValue("@ffgrup", cmbgrup.Text)
            cmd3S.Parameters.AddWithValue("@ffsinif", cmbsinif.Text)
            cmd3S.Parameters.AddWithValue("@fftarih1", dttarih1.Value.ToShortDateString)
            cmd3S.Parameters.AddWithValue("@fftarih2", dttarih2.Value.ToShortDateString)
            cmd3S.Parameters.AddWithValue("@ffbasfatno", txtbasfatno.Text)
            cmd3S.Parameters.AddWithValue("@fffattarih", dtfattarih.Value.ToShortDateString)
            ' Only the month number, 1 to 12, is stored; there is no year.
            cmd3S.Parameters.AddWithValue("@ffext3", dtfattarih.Value.Month)
            cmd3S.ExecuteNonQuery()
            cmd3S.Dispose()
            Return True
        Catch ex As Exception
            xmesaj("INS TBL_CHFFABMST", Err.Description, False)
            MsgBox("Kayıt Başarısız !" & vbNewLine & Err.Description, MsgBoxStyle.Exclamation)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' One invoice for one account. Returns False when the account has no slip left to invoice or
    ''' the invoice header could not be written.
    ''' </summary>
    Function cariyefatura(ByVal chkod_ As String, ByVal chad_ As String) As Boolean
        ' The order is required: fislerioku fills belgeidler, fissay and fistoplam, and
        ' satirlarioku reads belgeidler and fistoplam.
        fislerioku(chkod_)
        ' An account with no slip left gets no invoice and does not use up an invoice number.
        If belgeidler.Count = 0 Then Return False
        satirlarioku()
        fatid = "FF" & sidolustur()

        ' Header data of the account, as the sales invoice form reads it.
        Dim bakiye As String = "0", adres As String = "", il As String = "", ilce As String = "", vd As String = "", vn As String = "", tc As String = ""
        Try
            cmd2S = New SqlCommand("Select * From tbl_chmst where ch_kod = @ch_kod", conS)
            cmd2S.Parameters.AddWithValue("@ch_kod", chkod_)
            dread2S = cmd2S.ExecuteReader
            ' When the account row is missing, the header keeps an empty address and tax data and
            ' a balance of "0".
            If dread2S.Read() Then
                bakiye = dread2S("bakiyech").ToString
                adres = dread2S("fat_adres").ToString : il = dread2S("fat_il").ToString : ilce = dread2S("fat_ilce").ToString
                vd = dread2S("vdaire").ToString : vn = dread2S("vno").ToString : tc = dread2S("tckimlik").ToString
            End If
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            Try
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
        ' The balance may be negative; text that does not parse is replaced by "0".
        mm = rakamkontrol_NEg_olabilir(bakiye, False)
        If mm = 0 Then bakiye = "0"

        Dim aciklama As String = dttarih1.Value.ToShortDateString & " - " & dttarih2.Value.ToShortDateString & " Tarihli " & fissay & " Adet Fiş"
        ' Reset before the call; if it is still 0 afterwards, the header was not written and the
        ' account is skipped.
        int_fatmst = 0
        ' Totals come from satirlarioku: net, VAT and gross, plus the net and VAT of the type "A"
        ' rows.
        xfatmaster_stdsatis(chkod_, chad_, bakiye, chad_, adres, ilce, il, vd, vn, tc, fatno, kimlik, fatid, dtfattarih.Value.ToShortDateString, dtvade.Value.ToShortDateString, "0", "Plakasız", aciklama, "Satış Faturası", aratop, "0", aratop, kdvtop, "0", aratop + kdvtop, akraratop, "0", akrkdvtop, "Fişlerden Fatura")
        If int_fatmst = 0 Then Return False
        For Each s As String() In satirlar
            ' s: stock code, name, quantity, unit price (VAT incl.), VAT %, line VAT, line net, current sale, current purchase, row type
            xfat_detaystdsat(fatid, chkod_, chad_, fatno, dtfattarih.Value.ToShortDateString, s(0), s(1), s(2), "0", If(s(9) = "A", "Litre", "Adet"), s(3), "0", "0", s(4), s(5), s(6), s(7), s(8), s(9), kimlik, "Plakasız", "1", "0")
        Next
        ' Lines belong to the run through fisno, which frm_chfisfat deletes them by.
        Try
            ' Tags every line of this invoice with the run id.
            cmd3S = New SqlCommand("UPDATE tbl_ftsstddty SET fisno = @kimlik where ftr_ids = @ftr_ids", conR)
            cmd3S.Parameters.AddWithValue("@kimlik", kimlik)
            cmd3S.Parameters.AddWithValue("@ftr_ids", fatid)
            cmd3S.ExecuteNonQuery()
            cmd3S.Dispose()
        Catch ex As Exception
            xmesaj("UPT tbl_ftsstddty", Err.Description, False)
        End Try
        ' The slips stay as debts; they only carry the invoice now.
        For Each belgeid_ As String In belgeidler
            Try
                ' Setting islemtur away from 'Borç Fişi' and ftrno away from '0' moves the slips
                ' out of both queries' filters, so a later run cannot invoice them again.
                cmd3S = New SqlCommand("UPDATE tbl_chhrk SET islemtur = 'Satış Faturası(F)', crocekid = @kimlik, ftrno = @ftrno where ch_kod = @ch_kod and belgeid = @belgeid", conR)
                cmd3S.Parameters.AddWithValue("@kimlik", kimlik)
                cmd3S.Parameters.AddWithValue("@ftrno", fatno)
                cmd3S.Parameters.AddWithValue("@ch_kod", chkod_)
                cmd3S.Parameters.AddWithValue("@belgeid", belgeid_)
                cmd3S.ExecuteNonQuery()
                cmd3S.Dispose()
            Catch ex As Exception
                xmesaj("UPT tbl_chhrk FFAB", Err.Description, False)
            End Try
        Next
        ' Invoice date with the current hours and minutes.
        islemtarih = dtfattarih.Value.ToShortDateString & " " & Now.TimeOfDay.ToString.Substring(0, 5)
        ' The slips already carry the debit, so this row posts zero debit and credit and does not
        ' count the amount twice. The run id goes in the position the summary names yazarkasano.
        xcarihrk(chkod_, islemtarih, fatno, fatno & " Nolu Fatura (" & fissay & " Fiş)", "0", "0", "Satış Faturası (F)", "Plakasız", "FFA", fatid, sidolustur(), "0", fatno, dtvade.Value.ToShortDateString, kimlik, "0", "Fişlerden Fatura", "0", "0", "0", 0, 0, 0, 0, "-", "0", "1", "-", "0", "1", "-", "0", "1", "Fişlerden Fatura")
        Try
            cmd3S = New SqlCommand("INSERT INTO [TBL_CHFFABDET] ([ffkimlik],[chkod],[chad],[ftr_ids],[ftr_no],[fissayi],[tutar]) VALUES (@ffkimlik,@chkod,@chad,@ftr_ids,@ftr_no,@fissayi,@tutar)", conR)
            cmd3S.Parameters.AddWithValue("@ffkimlik", kimlik)
            cmd3S.Parameters.AddWithValue("@chkod", chkod_)
            cmd3S.Parameters.AddWithValue("@chad", chad_)
            cmd3S.Parameters.AddWithValue("@ftr_ids", fatid)
            cmd3S.Parameters.AddWithValue("@ftr_no", fatno)
            cmd3S.Parameters.AddWithValue("@fissayi", fissay)
            ' Equals the sum of the rounded lines. Each line's net plus VAT returns its gross to
            ' the cent, so this stays at the slip total.
            cmd3S.Parameters.AddWithValue("@tutar", aratop + kdvtop)
            cmd3S.ExecuteNonQuery()
            cmd3S.Dispose()
        Catch ex As Exception
            xmesaj("INS TBL_CHFFABDET", Err.Description, False)
        End Try
        ' Failures after the header are only reported through xmesaj and still return True.
        Return True
    End Function
    ''' <summary>
    ''' Ids and total of the account's uninvoiced debit slips in the range.
    ''' </summary>
    Sub fislerioku(ByVal chkod_ As String)
        belgeidler.Clear()
        fissay = 0
        fistoplam = 0
        Try
            ' Uses the same filters as listeyukle and orders the ids by date.
            cmd2S = New SqlCommand("Select belgeid, borc From tbl_chhrk where ch_kod = @ch_kod and islemtur = 'Borç Fişi' and ftrno = '0' and tarih between convert(datetime,@tarih1,103) and convert(datetime,@tarih2,103) order by tarih", conS)
            cmd2S.Parameters.AddWithValue("@ch_kod", chkod_)
            cmd2S.Parameters.AddWithValue("@tarih1", dttarih1.Value.ToShortDateString & " 00:00:01")
            cmd2S.Parameters.AddWithValue("@tarih2", dttarih2.Value.ToShortDateString & " 23:59:59")
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                belgeidler.Add(dread2S("belgeid").ToString)
                fistoplam = fistoplam + CDbl(dread2S("borc").ToString)
                fissay += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            Try
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Invoice lines: the slips' detail lines summed per stock, with the VAT rate of the stock card
    ''' (prices on the slips include VAT). Whatever part of the slip total the lines do not cover
    ''' becomes one line without a stock.
    ''' </summary>
    Sub satirlarioku()
        ' Keyed by stock code. Each value holds the name, quantity, gross amount and row type, all
        ' as strings.
        Dim toplamlar As New Dictionary(Of String, String())
        Dim satirtoplam As Double = 0
        For Each belgeid_ As String In belgeidler
            Try
                cmd2S = New SqlCommand("Select * From tbl_chhdt where belgeid = @belgeid", conS)
                cmd2S.Parameters.AddWithValue("@belgeid", belgeid_)
                dread2S = cmd2S.ExecuteReader
                Do While dread2S.Read
                    Dim kod As String = dread2S("stk_kod").ToString
                    If Not toplamlar.ContainsKey(kod) Then
                        ' Appending "A" before taking one character makes an empty satirtur count
                        ' as type "A"; otherwise the first letter is used.
                        toplamlar.Add(kod, New String() {dread2S("sad").ToString, "0", "0", Microsoft.VisualBasic.Left(dread2S("satirtur").ToString & "A", 1)})
                    End If
                    ' The totals are kept as strings, so each addition converts both sides with
                    ' CDbl.
                    toplamlar(kod)(1) = CDbl(toplamlar(kod)(1)) + CDbl(dread2S("miktar").ToString)
                    toplamlar(kod)(2) = CDbl(toplamlar(kod)(2)) + CDbl(dread2S("tutar").ToString)
                    satirtoplam = satirtoplam + CDbl(dread2S("tutar").ToString)
                Loop
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex As Exception
                Try
                    dread2S.Close()
                    cmd2S.Dispose()
                Catch ex2 As Exception
                End Try
            End Try
        Next
        ' Example: slips totalling 1000 with lines of 940 add a line of quantity 1 and amount 60,
        ' type "E". A negative remainder is added the same way.
        If Math.Round(fistoplam - satirtoplam, 2) <> 0 Then
            toplamlar.Add("-", New String() {"Fiş Toplamı", "1", CStr(fistoplam - satirtoplam), "E"})
        End If

        satirlar.Clear()
        ' The totals are rebuilt from zero for each account.
        aratop = 0 : kdvtop = 0 : akraratop = 0 : akrkdvtop = 0
        For Each kv As KeyValuePair(Of String, String()) In toplamlar
            Dim kdvyuzde As Double = 0
            Dim galis As String = "0"
            Dim gsatis As String = "0"
            ' The remainder line has no stock card, so its VAT rate stays 0 and its reference
            ' prices stay "0".
            If kv.Key <> "-" Then
                Try
                    ' Type "A" rows read tbl_akrstk, all others tbl_emtstk; the VAT rate is taken
                    ' from aliskdv.
                    cmd2S = New SqlCommand("Select aliskdv, alisfiyat, satisfiyat1 From " & If(kv.Value(3) = "A", "tbl_akrstk", "tbl_emtstk") & " where stk_kod = @stk_kod", conS)
                    cmd2S.Parameters.AddWithValue("@stk_kod", kv.Key)
                    dread2S = cmd2S.ExecuteReader
                    If dread2S.Read() Then
                        kdvyuzde = CDbl(dread2S("aliskdv").ToString)
                        galis = dread2S("alisfiyat").ToString
                        gsatis = dread2S("satisfiyat1").ToString
                    End If
                    dread2S.Close()
                    cmd2S.Dispose()
                Catch ex As Exception
                    Try
                        dread2S.Close()
                        cmd2S.Dispose()
                    Catch ex2 As Exception
                    End Try
                End Try
            End If
            Dim miktar As Double = CDbl(kv.Value(1))
            Dim brut As Double = CDbl(kv.Value(2))
            ' Gross includes VAT. At 18%, a gross of 118 gives net 100.00 and VAT 18.00; a gross
            ' of 100 gives net 84.75 and VAT 15.25.
            Dim net As Double = Math.Round(brut / (1 + kdvyuzde / 100), 2)
            Dim kdv As Double = Math.Round(brut - net, 2)
            Dim bfiyat As Double = 0
            ' Unit price is the gross divided by quantity to four decimals; a zero quantity gives
            ' a price of 0.
            If miktar <> 0 Then bfiyat = Math.Round(brut / miktar, 4)
            satirlar.Add(New String() {kv.Key, kv.Value(0), CStr(miktar), CStr(bfiyat), CStr(kdvyuzde), CStr(kdv), CStr(net), gsatis, galis, kv.Value(3)})
            aratop = aratop + net
            kdvtop = kdvtop + kdv
            ' Type "A" rows also go into the separate totals passed to the invoice header.
            If kv.Value(3) = "A" Then
                akraratop = akraratop + net
                akrkdvtop = akrkdvtop + kdv
            End If
        Next
    End Sub
    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        ' Esc pressed in the list closes the form.
        If e.KeyChar = Chr(27) Then e.Handled = True : Me.Close()
    End Sub
End Class
