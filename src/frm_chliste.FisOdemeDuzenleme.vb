Imports System.Data.SqlClient
Imports C1.C1Report
Imports System.Drawing.Printing
Partial Public Class frm_chliste
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens plate selection with columns 2 and 4 of the selected card.
    ''' </summary>
    Private Sub cmmplaksecfiliste_Click(sender As System.Object, e As System.EventArgs) Handles cmmplaksecfiliste.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then
            xmesaj(Me.Text, "Kart Seçiniz !", False)
            Exit Sub
        End If

        frm_chplaksecfliste.Show()
        frm_chplaksecfliste.belirle(lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(4).Text)
    End Sub
    ''' <summary>
    ''' Both steps need a selected card; if mm is still 0 after kartsecilimi, the handler stops
    ''' here.
    ''' </summary>
    Private Sub cmmfisodeduz_Click(sender As System.Object, e As System.EventArgs) Handles cmmfisodeduz.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        kartsecilimi()
        If mm = 0 Then
            xmesaj(Me.Text, "Kart Seçiniz !", False)
            Exit Sub
        End If
        lvchh.Items.Clear()
        lvcd.Items.Clear()
        ' borctara indexes lvchh rows by ingC1ount, so it must start at 0 with the list just
        ' cleared.
        ingC1ount = 0
        ans = MsgBox("Bu Uygulama, Eski ve Yeni Borç Fişlerinin Ödenen/Kalan Bölümlerinin Düzenlemesi İle İlgilidir." + Chr(13) + Chr(10) + "Uygulama Önce Tüm Eski Borç Fişlerini Yeni Borç Fişine Dönüştürür, Sonra Yapılan Ödemelere Göre Yeniden Düzenler." + Chr(13) + Chr(10) +
                     Chr(13) + Chr(10) + "İşleme Devam Edilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If ans = vbNo Then Exit Sub
        mm = 0
        ' fislanalix commits at once, so answering No at the second prompt leaves every slip
        ' unpaid with its full debt remaining.
        fislanalix(lv1.SelectedItems(0).SubItems(2).Text)

        'Eski Borç fişleri yeni borç fişine ve ödenen kalan değerler sıfırlayıp aradaki farkı véres bakiyesi olarak kaydedelim.
        '-----------------------------------------------------------------------
        genalalacak = sumalacak(lv1.SelectedItems(0).SubItems(2).Text)
        ' The credit total is kept in column 13 of the card row and reaches alatarama through
        ' LBLALTUT, so the label must be set before alatarama runs.
        lv1.SelectedItems(0).SubItems(13).Text = genalalacak
        Application.DoEvents()
        'Eski Borç fişleri yeni borç fişine ve ödenen kalan değerler sıfırlayıp aradaki farkı véres bakiyesi olarak kaydetik.
        '-----------------------------------------------------------------------
        ans = MsgBox("Tüm Fişlerdeki Ödeme Bilgileri Temizlendi ve Borç Fişine Dönüştürüldü." + Chr(13) + Chr(10) + "Şimdi Ödeme Bilgileri Aktarılacak, İşleme Devam Edilsin mi ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If ans = vbNo Then MsgBox("İşlemlerin İlk Bölümü Başarılı !") : Exit Sub

        'artık elimizd son borç Bilgileri borcu tarihe göre tekrar alalım.Odenenleri bulup tekrar yerleştirelim
        '--------------------------------------
        borctara(lv1.SelectedItems(0).SubItems(2).Text, genalalacak)
        LBLALTUT.Text = lv1.SelectedItems(0).SubItems(13).Text
        alatarama()
        Application.DoEvents()

        'şimdi devrreden borçları da yeni borclara ekleyelim
        '--------------------------------------
        ' A slip whose item lines cannot be read stops the run before that slip is rewritten.
        Try
            fidetayarama(lv1.SelectedItems(0).SubItems(2).Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        MsgBox("İşlemler Başarılı !")
    End Sub
    ''' <summary>
    ''' Rewrites each slip from the columns alatarama filled. A fully paid slip is only marked
    ''' "E.Borç Fişi". A partly paid slip is cut down to its paid part, and a new "Borç Fişi" is
    ''' created for the remainder. Slips with nothing paid stay as fislanalix reset them.
    ''' </summary>
    Sub fidetayarama(ByVal chkod_ As String)

        If lvchh.Items.Count = 0 Then Exit Sub
        lvcd.Items.Clear()
        For i As Integer = 0 To lvchh.Items.Count - 1
            Gelen_odenen = CDbl(lvchh.Items(i).SubItems(16).Text) * 1
            Gelen_kalan = CDbl(lvchh.Items(i).SubItems(17).Text) * 1
            Gelen_belgeid = lvchh.Items(i).SubItems(11).Text
            Gelen_borc = CDbl(lvchh.Items(i).SubItems(4).Text) * 1

            ' Tamamı ödendi
            If CDbl(Gelen_odenen) * 1 > 0 And CDbl(Gelen_kalan) * 1 = 0 Then
                fistipidegiss3(Gelen_belgeid, "E.Borç Fişi", Gelen_odenen, Gelen_kalan)
                'ODENDİ
            ElseIf CDbl(Gelen_odenen) * 1 > 0 And CDbl(Gelen_kalan) * 1 > 0 Then
                'ödenmosi var
                odemeyuzde = (100 * CDbl(Gelen_odenen) / CDbl(Gelen_borc)) * 1

                ' The paid share is a percentage of the debt, e.g. 150 paid of 200 gives 75, and
                ' fisdetaylarigoster scales every item line by it.
                fisdetaylarigoster(chkod_, Gelen_belgeid, odemeyuzde, Gelen_odenen)
                If lvcd.Items.Count > 0 Then
                    ' The original slip's debt and paid both become the paid amount and its
                    ' remainder becomes 0. The first item line supplies stkod1, the paid quantity
                    ' and the unit price.
                    fistipidegis4(Gelen_belgeid, "E.Borç Fişi", lvchh.Items(i).SubItems(16).Text, "0", lvchh.Items(i).SubItems(16).Text, lvcd.Items(0).SubItems(2).Text, lvcd.Items(0).SubItems(15).Text, lvcd.Items(0).SubItems(5).Text, chkod_)
                Else
                    ' Without item lines the header falls back to "Nakit" with quantity 1 and the
                    ' paid amount as price, so quantity times price still equals the paid amount.
                    fistipidegis4(Gelen_belgeid, "E.Borç Fişi", lvchh.Items(i).SubItems(16).Text, "0", lvchh.Items(i).SubItems(16).Text, "Nakit", "1", lvchh.Items(i).SubItems(16).Text, chkod_)
                End If

                If lvcd.Items.Count > 0 Then
                    For v = 0 To lvcd.Items.Count - 1
                        fistididetaydegis4(lvcd.Items(v).SubItems(15).Text, lvcd.Items(v).SubItems(14).Text, chkod_, lvchh.Items(i).SubItems(11).Text, lvcd.Items(v).SubItems(2).Text, lvcd.Items(v).SubItems(4).Text)
                    Next
                End If
                yenibelgeid_ = sidolustur()
                ' The new slip is dated one minute after the original, so a date-ordered read such
                ' as borctara puts the remainder slip straight after the slip it came from. Its
                ' document number gets a "-1" suffix.
                sure1 = CDate(lvchh.Items(i).SubItems(1).Text).AddMinutes(1)
                If lvcd.Items.Count > 0 Then
                    ' The new slip's debt is the remaining amount from column 17. The stock fields
                    ' in columns 24 to 26 are copied from the original row as read, not scaled.
                    xcarihrk(chkod_, sure1, lvchh.Items(i).SubItems(2).Text + "-1", lvchh.Items(i).SubItems(3).Text, lvchh.Items(i).SubItems(17).Text, "0", "Borç Fişi", lvchh.Items(i).SubItems(8).Text, lvchh.Items(i).SubItems(9).Text, lvchh.Items(i).SubItems(10).Text, yenibelgeid_, "0", "0", lvchh.Items(i).SubItems(14).Text, lvchh.Items(i).SubItems(15).Text, "0", lvchh.Items(i).SubItems(20).Text, lvchh.Items(i).SubItems(21).Text, lvchh.Items(i).SubItems(22).Text, "0", 0, 0, 0, 1, lvchh.Items(i).SubItems(24).Text, lvchh.Items(i).SubItems(25).Text, lvchh.Items(i).SubItems(26).Text, "-", "0", "1", "-", "0", "1", "FP")
                Else
                    xcarihrk(chkod_, sure1, lvchh.Items(i).SubItems(2).Text + "-1", lvchh.Items(i).SubItems(3).Text, lvchh.Items(i).SubItems(17).Text, "0", "Borç Fişi", lvchh.Items(i).SubItems(8).Text, lvchh.Items(i).SubItems(9).Text, lvchh.Items(i).SubItems(10).Text, yenibelgeid_, "0", "0", lvchh.Items(i).SubItems(14).Text, lvchh.Items(i).SubItems(15).Text, "0", lvchh.Items(i).SubItems(20).Text, lvchh.Items(i).SubItems(21).Text, lvchh.Items(i).SubItems(22).Text, "0", 0, 0, 0, 1, "Nakit", lvchh.Items(i).SubItems(17).Text, "1", "-", "0", "1", "-", "0", "1", "FP")
                End If
                If lvcd.Items.Count > 0 Then
                    For v = 0 To lvcd.Items.Count - 1
                        ' Each new line takes the remaining quantity from column 17 and prices it
                        ' at the unit price, e.g. 10 left at 5 gives 50.
                        xcari_hdetay(yenibelgeid_, lvcd.Items(v).SubItems(2).Text, lvcd.Items(v).SubItems(3).Text, lvcd.Items(v).SubItems(17).Text, lvcd.Items(v).SubItems(5).Text, CDbl(lvcd.Items(v).SubItems(17).Text) * CDbl(lvcd.Items(v).SubItems(5).Text), lvcd.Items(v).SubItems(7).Text, lvcd.Items(v).SubItems(8).Text, "0", chkod_, lvcd.Items(v).SubItems(10).Text, lvcd.Items(v).SubItems(11).Text, "0")
                    Next
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Loads the slip's item lines into lvcd with the paid share in columns 14 (amount) and 15
    ''' (quantity) and the rest in columns 16 and 17. Errors are passed on to the caller after the
    ''' reader is closed.
    ''' </summary>
    Sub fisdetaylarigoster(ByVal chkod_ As String, ByVal belgeid_ As String, ByVal odemeyuzdesi_ As String, ByVal odenentutar_ As String)
        ' ingC2ount indexes the rows just added, so it must restart at 0 together with the cleared
        ' list.
        ingC2ount = 0
        lvcd.Items.Clear()
        Try
            cmd2S = New SqlCommand("Select * from tbl_chhdt where chkod = @chkod and belgeid = @belgeid", conS)
            cmd2S.Parameters.AddWithValue("@chkod", chkod_)
            cmd2S.Parameters.AddWithValue("@belgeid", belgeid_)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                'ayıkla bir tanağını ver 
                lvcd.Items.Add(chkod_)
                lvcd.Items(ingC2ount).SubItems.Add(belgeid_)
                lvcd.Items(ingC2ount).SubItems.Add(dread2S.Item("stk_kod").ToString)
                lvcd.Items(ingC2ount).SubItems.Add(dread2S.Item("sad").ToString)
                lvcd.Items(ingC2ount).SubItems.Add(CDbl(dread2S.Item("miktar").ToString) * 1)
                lvcd.Items(ingC2ount).SubItems.Add(CDbl(dread2S.Item("birimfiyat").ToString) * 1)
                lvcd.Items(ingC2ount).SubItems.Add(CDbl(dread2S.Item("birimfiyat").ToString) * 1)
                lvcd.Items(ingC2ount).SubItems.Add(CDbl(dread2S.Item("guncelalis").ToString) * 1)
                lvcd.Items(ingC2ount).SubItems.Add(CDbl(dread2S.Item("guncelsatis").ToString) * 1)
                lvcd.Items(ingC2ount).SubItems.Add(CDbl(dread2S.Item("iskontotutar").ToString) * 1)
                lvcd.Items(ingC2ount).SubItems.Add(dread2S.Item("satirtur").ToString)
                lvcd.Items(ingC2ount).SubItems.Add(CDbl(dread2S.Item("isklibrmfyt").ToString) * 1)
                lvcd.Items(ingC2ount).SubItems.Add(dread2S.Item("vrdno").ToString)
                lvcd.Items(ingC2ount).SubItems.Add(CDbl(dread2S.Item("sbid").ToString) * 1)

                ' With tutar 200, miktar 40 and 75 percent, the paid part is amount 150 and
                ' quantity 30, and the remainder is 50 and 10.
                lvcd.Items(ingC2ount).SubItems.Add(CDbl(dread2S.Item("tutar").ToString) * 1 / 100 * CDbl(odemeyuzdesi_))
                lvcd.Items(ingC2ount).SubItems.Add(CDbl(dread2S.Item("miktar").ToString) * 1 / 100 * CDbl(odemeyuzdesi_))

                A1DEGER = CDbl(dread2S.Item("tutar").ToString) * 1 - CDbl(dread2S.Item("tutar").ToString) * 1 / 100 * CDbl(odemeyuzdesi_)
                A2DEGER = CDbl(dread2S.Item("miktar").ToString) * 1 - CDbl(dread2S.Item("miktar").ToString) * 1 / 100 * CDbl(odemeyuzdesi_)
                lvcd.Items(ingC2ount).SubItems.Add(A1DEGER)
                lvcd.Items(ingC2ount).SubItems.Add(A2DEGER)

                ingC2ount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
            Throw
        End Try
    End Sub
    Sub fistididetaydegis4(ByVal yenimiktar_ As String, ByVal yenitutar_ As String, ByVal chkod_ As String, ByVal belgeid_ As String, ByVal stkkod_ As String, ByVal eskimiktar_ As String)

        ' Str always writes a period as decimal separator, and Trim drops the leading space Str
        ' adds to non-negative numbers. The line is found by its stock code and its quantity as
        ' read, so each line of the slip gets its own share.
        strsql2 = "UPDATE tbl_chhdt SET " + _
            " miktar =" + Trim(Str(CDbl(yenimiktar_) * 1)) + _
            ", tutar =" + Trim(Str(CDbl(yenitutar_) * 1)) + _
            " WHERE chkod = @chkod and belgeid = @belgeid and stk_kod = @stkkod and miktar = @miktar"

        Try
            cmd4S = New SqlCommand(strsql2, conV)
            cmd4S.Parameters.AddWithValue("@chkod", chkod_)
            cmd4S.Parameters.AddWithValue("@belgeid", belgeid_)
            cmd4S.Parameters.AddWithValue("@stkkod", stkkod_)
            cmd4S.Parameters.AddWithValue("@miktar", CDbl(eskimiktar_))
            cmd4S.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("UPT fistididetaydegis4", Err.Description, False)
        End Try
    End Sub
    Sub fistipidegis4(ByVal belgeid_ As String, ByVal yenitip_ As String, ByVal odenen_ As String, ByVal kalan_ As String, ByVal yeniborc_ As String, ByVal stkod1_ As String, ByVal stmik1_ As String, ByVal stbrf1_ As String, ByVal chkod_ As String)
        'musteride fişin tipi borç fişi oluyor, ve ödenen kalan 0 olmuş biliyorsun ki.
        ' bu yüzden ödenen ve kalan güncelleniyor. bu fisin birşey olmamıs gibi işlem görmesi lazım. odaklanıyoruz
        'esasında toplam borç kadar ödenmiş olmalı fakat kalan sıfır olsun ve ve sonra kontrol ilesadece ödenını dağıt.
        'kısmi ödemede buyumuzdur. tam ödemede ise yine buna yakınaktarılır, daha sonra odenen değeri silinir .
        'en son value ıstyor1 stokcode1 istiyor.

        strsql2 = "UPDATE tbl_chhrk SET stkod1 = @stkod1, islemtur = @islemtur , borc =" + Trim(Str(CDbl(yeniborc_) * 1)) + ", odenen =" + Trim(Str(CDbl(odenen_) * 1)) + ", kalan = " + Trim(Str(CDbl(kalan_) * 1)) + ",stmik1 =" + Trim(Str(CDbl(stmik1_) * 1)) + ", stbrf1 =" + Trim(Str(CDbl(stbrf1_) * 1)) + "  WHERE ch_kod = @chkod and belgeid = @belgeid"
        ' Only stkod1, islemtur, chkod and belgeid are parameters; the amounts go into the SQL
        ' text.
        Try
            cmdR1 = New SqlCommand(strsql2, conR)
            cmdR1.Parameters.AddWithValue("@stkod1", stkod1_)
            cmdR1.Parameters.AddWithValue("@islemtur", yenitip_)
            cmdR1.Parameters.AddWithValue("@chkod", chkod_)
            cmdR1.Parameters.AddWithValue("@belgeid", belgeid_)
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("UPT fistipidegis4", Err.Description, False)
        End Try
    End Sub
    Sub fistipidegiss3(ByVal belgeid_ As String, ByVal yenitip_ As String, ByVal odenen_ As String, ByVal kalan_ As String)
        'musteride fişin tipi borç fişi oluyor, ve ödenen kalan 0 olmuş biliyorsun ki.
        ' bu yüzden ödenen ve kalan güncelleniyor. bu fisin birşey olmamıs gibi işlem görmesi lazım. odaklanıyoruz
        'esasında toplam borç kadar ödenmiş olmalı fakat kalan sıfır olsun ve ve sonra kontrol ilesadece ödenını dağıt.
        'kısmi ödemede buyumuzdur. tam ödemede ise yine buna yakınaktarılır, daha sonra odenen değeri silinir .

        a1sql = "UPDATE tbl_chhrk SET odenen =" + Trim(Str(CDbl(odenen_) * 1)) + ", kalan =" + Trim(Str(CDbl(kalan_) * 1)) + ", islemtur = @islemtur where belgeid = @belgeid"
        ' The row is matched on belgeid alone, without ch_kod.
        Try
            cmdR1 = New SqlCommand(a1sql, conR)
            cmdR1.Parameters.AddWithValue("@islemtur", yenitip_)
            cmdR1.Parameters.AddWithValue("@belgeid", belgeid_)
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("UPT fistipidegiss3", Err.Description, False)
        End Try
    End Sub
    ''' <summary>
    ''' Spreads the credit total in LBLALTUT over the debt slips in lvchh, oldest first, writing
    ''' paid into column 16 and remaining into column 17. Example: a pool of 250 over debts of 100,
    ''' 200 and 50 gives 100/0, then 150/50 with the pool at 0, and the third slip keeps 0/50.
    ''' Credit left over after the last slip is not written anywhere.
    ''' </summary>
    Sub alatarama()
        If lvchh.Items.Count = 0 Then Exit Sub
        ualacak = CDbl(LBLALTUT.Text) * 1
        For i As Integer = 0 To lvchh.Items.Count - 1
            lisborcu = CDbl(lvchh.Items(i).SubItems(4).Text) * 1
            ' Once the pool is 0 no branch matches, because borctara only loads rows with borc >
            ' 0, so later slips keep paid 0 and remaining equal to the debt.
            If CDbl(lisborcu) * 1 > CDbl(ualacak) * 1 And CDbl(ualacak) * 1 <> 0 Then
                lvchh.Items(i).SubItems(16).Text = CDbl(ualacak) * 1
                lvchh.Items(i).SubItems(17).Text = CDbl(lisborcu) * 1 - CDbl(ualacak) * 1
                ualacak = "0"
            ElseIf CDbl(lisborcu) * 1 = CDbl(ualacak) * 1 Then
                lvchh.Items(i).SubItems(16).Text = CDbl(lisborcu) * 1
                lvchh.Items(i).SubItems(17).Text = "0"
                ualacak = "0"
            ElseIf CDbl(lisborcu) * 1 < CDbl(ualacak) * 1 Then
                lvchh.Items(i).SubItems(16).Text = CDbl(lisborcu) * 1
                lvchh.Items(i).SubItems(17).Text = "0"
                ualacak = Math.Round(CDbl(ualacak) * 1 - CDbl(lisborcu) * 1, 2)
            End If
        Next
    End Sub
    Sub borctara(ByVal chkod_ As String, ByVal ilkalacak_ As String)
        ' bu kod borçlaru veriyor sadece  ilk önce bakıntı yerine oluyor 
        Try
            ' Only debit rows are read, oldest first, because alatarama settles payments in this
            ' order.
            cmd2S = New SqlCommand("Select * from tbl_chhrk where ch_kod = @chkod and borc > 0 ORDER BY tarih ASC", conS)
            cmd2S.Parameters.AddWithValue("@chkod", chkod_)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                'ayıkla bir tanağını ver 
                lvchh.Items.Add(chkod_, 0)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("tarih").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("belgeno").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("aciklama").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(paraformat(dread2S.Item("borc").ToString, "2", False))
                lvchh.Items(ingC1ount).SubItems.Add(paraformat(dread2S.Item("alacak").ToString, "2", False))
                lvchh.Items(ingC1ount).SubItems.Add("0")
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("islemtur").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("ch_plaka").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("karsitur").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("karsikod").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("belgeid").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("vardiyano").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("ftrno").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("vadetarih").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("yazarkasano").ToString)
                lvchh.Items(ingC1ount).SubItems.Add("0")
                lvchh.Items(ingC1ount).SubItems.Add(CDbl(dread2S.Item("borc").ToString) * 1)
                lvchh.Items(ingC1ount).SubItems.Add("0")
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("iskontotutar").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("islemfiyatsecim").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("kkskod").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("iskkkod").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("sbid").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("stkod1").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("stmik1").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("stbrf1").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("stkod2").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("stmik2").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("stbrf2").ToString)
                lvchh.Items(ingC1ount).SubItems.Add(dread2S.Item("crocekid").ToString)

                ingC1ount += 1

            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Sums all credits of the customer. Returns "0" when there are no rows, when the query fails,
    ''' or when rakamkontrol gives 0.
    ''' </summary>
    Function sumalacak(ByVal chkod_ As String)
        Try
            cmd4S = New SqlCommand("Select sum(alacak) as alatoplam from tbl_chhrk where ch_kod = @chkod", conS)
            cmd4S.Parameters.AddWithValue("@chkod", chkod_)
            dread4S = cmd4S.ExecuteReader
            dread4S.Read()
            If IsDBNull(dread4S.Item("alatoplam")) Then
                topalacakch = "0"
            Else
                topalacakch = dread4S.Item("alatoplam").ToString
            End If
            dread4S.Close()
            cmd4S.Dispose()
        Catch ex As Exception
            topalacakch = "0"
            dread4S.Close()
            cmd4S.Dispose()
        End Try
        mm = rakamkontrol(topalacakch, False)
        If mm = 0 Then
            topalacakch = "0"
        End If
        Return topalacakch
    End Function
    ''' <summary>
    ''' Leaves every "E.Borç Fişi" and "Borç Fişi" of the customer as "Borç Fişi" with paid 0 and
    ''' remaining equal to the debt. Errors in either update are ignored.
    ''' </summary>
    Sub fislanalix(ByVal chkod_ As String)
        'bu işlem eski borc fişlerindeki borcu tam alacak olarak yansıtıyor sıfırlama yapıyor.
        'temmuz 2014 deki sıfırlama temmuz 2012 ile 2013 arasındaki borçları sıfırlamak için 
        'kullanıldımı. eski adı borç fişinin açıklamadaki (ALIŞ BORCU FİŞİ DEVREDEN)eski kod ile aynı olan
        ' adı DEVREDEN borç fişi aynı açıklama ile ve borç teklarda devretmiş 
        'işlemtur eski borç fişi yapılınca ondan sonraki tarihteki eski borç fişleri sıfırlanıyor.
        'yeni sistemde borçlu artık real borç olduğundan eski sistemde alacak artık ödenen olduğundan
        'eski borç fişleri ödenen kalan sıfırlama yapmak işimize yaramıyor. yeni borc fişlerin ödenen değerinin 
        'kalan değerinin değişmesi lazım.
        'herşeyden önce en son eski borc fişlerin kapanmasi gerekiyor. kapanmalı mı?
        'ayrıca eski borç fişleri stoklu kısım da olduğu için gerçek anlama da kapatılamazlar.

        strsql2 = " UPDATE tbl_chhrk SET islemtur = 'Borç Fişi' , odenen = 0 , kalan = borc" + _
          " WHERE ch_kod = @chkod and islemtur = 'E.Borç Fişi'"
        strsql1 = " UPDATE tbl_chhrk SET odenen = 0 , kalan = borc" + _
          " WHERE ch_kod = @chkod and islemtur = 'Borç Fişi'"
        Try
            cmdR1 = New SqlCommand(strsql2, conR)
            cmdR1.Parameters.AddWithValue("@chkod", chkod_)
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        ' This runs after the first update, so it also covers the slips just converted there.
        Try
            cmdR1 = New SqlCommand(strsql1, conS)
            cmdR1.Parameters.AddWithValue("@chkod", chkod_)
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
        End Try

    End Sub
End Class
