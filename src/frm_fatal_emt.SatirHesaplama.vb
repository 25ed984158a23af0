' Handles the line-entry part of a purchase invoice form. Leaving the customer box loads account
' data from tbl_chmst, and leaving the stock or barcode box loads an item from tbl_emtstk and
' works out its pre-VAT unit price. satirhesapla1 then computes the line amounts from quantity,
' price, discount, VAT and per-unit OTV. btnekle validates the line, adds it to lv1 through
' l_satirekle, clears the inputs and calls listehesapla, which totals every lv1 row into lvtoplam.
' The methods pass values through form-level fields (satir*, top*, stgelenalfiyat, chbakiye) and
' share one command/reader pair (cmd2S, dread2S) on conS, so each reader is closed before the next
' query runs.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.IO.Ports
Imports System.Convert
Imports C1.C1Report
Imports C1.C1Preview
Partial Public Class frm_fatal_emt
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' An empty box skips the lookup, so the customer fields keep the values from the previous
    ''' lookup.
    ''' </summary>
    Private Sub cmbch_LostFocus(sender As Object, e As System.EventArgs) Handles cmbch.LostFocus
        If cmbch.Text <> "" Then
            Call bilgial_chk()
        End If
    End Sub
    ''' <summary>
    ''' Loads the account by exact name match and fills discount, due-term and group fields, then
    ''' mirrors code, balance and due days into the first three lvbilgi rows.
    ''' </summary>
    Public Sub bilgial_chk()
        Try
            cmd2S = New SqlCommand("Select * From tbl_chmst where ch_ad = @ch_ad", conS)
            cmd2S.Parameters.AddWithValue("@ch_ad", cmbch.Text)
            dread2S = cmd2S.ExecuteReader
            ' When no row matches, Read returns False and the Item access below throws, so an
            ' unknown name falls through to the defaults in the Catch block.
            dread2S.Read()
            lblchkod.Text = dread2S.Item("ch_kod").ToString
            chbakiye = paraformat(dread2S.Item("bakiyech").ToString, "2", True)
            txtiskonto.Text = CDbl(dread2S.Item("ftraiskyuz").ToString) * 1
            lblchvade.Text = CDbl(dread2S.Item("ftravade").ToString) * 1
            lblvadeturu.Text = dread2S.Item("vadetur").ToString
            lblvadegunu.Text = dread2S.Item("vadegun").ToString
            lblchgrpint1.Text = CDbl(dread2S.Item("grpint").ToString) * 1
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            ' The defaults are a 30-day term, term type 1, no discount and group 0; lblvadegunu is
            ' not reset here and keeps its earlier text.
            lblchkod.Text = "0"
            chbakiye = "0"
            lblchgrpint1.Text = "0"
            lblchvade.Text = "30"
            txtiskonto.Text = "0"
            lblvadeturu.Text = "1"
            dread2S.Close() : cmd2S.Dispose()
        End Try

        ' These rows are written in both the found and the not-found case, so lvbilgi always
        ' reflects the last attempt.
        lvbilgi.Items(0).SubItems(1).Text = lblchkod.Text
        lvbilgi.Items(1).SubItems(1).Text = chbakiye
        lvbilgi.Items(2).SubItems(1).Text = lblchvade.Text & " Gün"
    End Sub

    Private Sub cmbstok_LostFocus(sender As Object, e As System.EventArgs) Handles cmbstok.LostFocus
        ' Texts of two characters or fewer trigger no lookup.
        tl_mesaj.Text = "Fatura Girişi Devam Ediyor."
        If cmbstok.Text <> "" Then
            If Len(cmbstok.Text) > 2 Then
                ' The first three characters decide the search column: when rakamkontrol returns
                ' non-zero for them the text is treated as a barcode, otherwise as a stock name.
                mm = rakamkontrol(cmbstok.Text.Substring(0, 3), False)
                If mm = 0 Then
                    Call emt_bilgial(False)
                Else
                    Call emt_bilgial(True)
                End If
            End If
        End If
    End Sub
    Public Sub emt_bilgial(ByVal barkoddanmi_ As Boolean)
        Try
            If barkoddanmi_ = False Then
                cmd2S = New SqlCommand("Select * From tbl_emtstk where stk_ad = @deger", conS)
            Else
                cmd2S = New SqlCommand("Select * From tbl_emtstk where barkod = @deger", conS)
            End If
            cmd2S.Parameters.AddWithValue("@deger", cmbstok.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblstokkod.Text = dread2S.Item("stk_kod").ToString
            stgelenalfiyat = paraformat(dread2S.Item("alisfiyat").ToString, "2", True)
            ' The name and barcode are rewritten from the row, so a partial-case or barcode entry
            ' is replaced by the stored values.
            If barkoddanmi_ = False Then
                txtbarkod.Text = dread2S.Item("barkod").ToString
                cmbstok.Text = dread2S.Item("stk_ad").ToString
            Else
                cmbstok.Text = dread2S.Item("stk_ad").ToString
                txtbarkod.Text = dread2S.Item("barkod").ToString
            End If

            lblstgrpint.Text = dread2S.Item("grpint").ToString
            lblstguncelal.Text = dread2S.Item("alisfiyat").ToString
            lblstguncelsat.Text = dread2S.Item("satisfiyat1").ToString
            txtkdvyuzde.Text = CDbl(dread2S.Item("aliskdv").ToString) * 1
            ' The unit list is rebuilt with only the item's base unit, and the multiplier and
            ' per-unit OTV are reset to 1 and 0 for the new item.
            cmbbirim.Items.Clear()
            cmbbirim.Items.Add(dread2S.Item("birim").ToString)
            cmbbirim.SelectedIndex = 0
            lblcarpan.Text = "1"
            txtbrmotv.Text = "0"
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            ' On failure only the code, price and group are reset; the VAT rate and other fields
            ' keep their previous values.
            lblstokkod.Text = "0"
            stgelenalfiyat = "0"
            lblstgrpint.Text = "0"
            dread2S.Close() : cmd2S.Dispose()
        End Try


        ' The stored purchase price is treated as VAT-inclusive and divided by 1 plus the rate,
        ' e.g. 118 at 18% gives 118 / 1.18 = 100. Only the rates 0, 1, 8, 10, 18 and 20 are
        ' handled; any other rate yields a price of 0.
        mm = rakamkontrol(stgelenalfiyat, False)
        If mm = 0 Then
            txtbfiyat.Text = "0"
        Else
            If CDbl(txtkdvyuzde.Text) * 1 = 0 Then
                txtbfiyat.Text = paraformat(CDbl(stgelenalfiyat) * 1, "3", False)
            ElseIf CDbl(txtkdvyuzde.Text) * 1 = 1 Then
                txtbfiyat.Text = paraformat((CDbl(stgelenalfiyat) * 1) / 1.01, "3", False)
            ElseIf CDbl(txtkdvyuzde.Text) * 1 = 8 Then
                txtbfiyat.Text = paraformat((CDbl(stgelenalfiyat) * 1) / 1.08, "3", False)
            ElseIf CDbl(txtkdvyuzde.Text) * 1 = 10 Then
                txtbfiyat.Text = paraformat((CDbl(stgelenalfiyat) * 1) / 1.1, "3", False)
            ElseIf CDbl(txtkdvyuzde.Text) * 1 = 18 Then
                txtbfiyat.Text = paraformat((CDbl(stgelenalfiyat) * 1) / 1.18, "3", False)
            ElseIf CDbl(txtkdvyuzde.Text) * 1 = 20 Then
                txtbfiyat.Text = paraformat((CDbl(stgelenalfiyat) * 1) / 1.2, "3", False)
            Else
                txtbfiyat.Text = "0"
            End If
        End If

        ' Rows 4 to 7 of lvbilgi show code, purchase price, sale price and VAT rate; row 3 is not
        ' touched here.
        lvbilgi.Items(4).SubItems(1).Text = lblstokkod.Text
        lvbilgi.Items(5).SubItems(1).Text = paraformat(lblstguncelal.Text, "3", False)
        lvbilgi.Items(6).SubItems(1).Text = paraformat(lblstguncelsat.Text, "2", True)
        lvbilgi.Items(7).SubItems(1).Text = paraformat(txtkdvyuzde.Text, "2", False)
    End Sub

    Private Sub txtbarkod_LostFocus(sender As Object, e As System.EventArgs) Handles txtbarkod.LostFocus
        If txtbarkod.Text <> "" Then
            ' Copies the barcode into cmbstok because emt_bilgial reads its search value from
            ' there.
            cmbstok.Text = txtbarkod.Text
            Call emt_bilgial(True)
        End If
    End Sub

    Private Sub txtmiktar_LostFocus(sender As Object, e As System.EventArgs) Handles txtmiktar.LostFocus
        Call satirhesapla1()
    End Sub
    ''' <summary>
    ''' Recomputes one line from the inputs. Invalid quantity, price, discount, VAT or OTV texts are
    ''' replaced by "0" in their boxes first. Example: quantity 10, price 100, discount 5%, VAT 18%,
    ''' OTV 2 per unit gives a base of 1000, a discount of 50, a discounted amount of 950, VAT 171,
    ''' OTV 20 and a line total of 970.
    ''' </summary>
    Public Sub satirhesapla1()
        satirisklitutar = "0"
        satiraratutar = "0"
        satirkdvtutar = "0"
        satirotvtutar = "0"

        mm = rakamkontrol(txtmiktar.Text, False)
        If mm = 0 Then txtmiktar.Text = "0"
        mm = rakamkontrol(txtbfiyat.Text, False)
        If mm = 0 Then txtbfiyat.Text = "0"

        satiraratutar = CDbl(txtmiktar.Text) * CDbl(txtbfiyat.Text)
        mm = rakamkontrol(txtsatiskyuzde1.Text, False)
        If mm = 0 Then txtsatiskyuzde1.Text = "0"
        If CDbl(txtsatiskyuzde1.Text) * 1 > 0 Then
            satirisklitutar = CDbl(satiraratutar) * 1 - CDbl(satiraratutar) * 1 / 100 * CDbl(txtsatiskyuzde1.Text)
            txtsatiskonto1.Text = paraformat(CDbl(satiraratutar) * 1 / 100 * CDbl(txtsatiskyuzde1.Text), "3", False)
        Else
            satirisklitutar = satiraratutar
            txtsatiskonto1.Text = "0"
        End If

        mm = rakamkontrol(txtkdvyuzde.Text, False)
        If mm = 0 Then txtkdvyuzde.Text = "0"
        ' VAT is taken on the discounted amount and kept apart in lblsatirkdvtutar; it is not part
        ' of txttutar.
        satirkdvtutar = CDbl(satirisklitutar) * 1 / 100 * CDbl(txtkdvyuzde.Text)
        lblsatirkdvtutar.Text = satirkdvtutar

        mm = rakamkontrol(txtbrmotv.Text, False)
        If mm = 0 Then txtbrmotv.Text = "0"
        ' OTV is a fixed amount per unit, multiplied by quantity rather than applied as a
        ' percentage.
        satirotvtutar = CDbl(txtbrmotv.Text) * CDbl(txtmiktar.Text)
        lblsatirotvtutar.Text = satirotvtutar

        ' The line total is discounted amount plus OTV, so column 10 of lv1 already contains OTV.
        txttutar.Text = (CDbl(satirotvtutar) * 1) + (CDbl(satirisklitutar) * 1)
        txttutar.Text = paraformat(txttutar.Text, "3", True)
    End Sub

    Private Sub txtbfiyat_LostFocus(sender As Object, e As System.EventArgs) Handles txtbfiyat.LostFocus
        Call satirhesapla1()
    End Sub

    Private Sub txtsatiskyuzde1_LostFocus(sender As Object, e As System.EventArgs) Handles txtsatiskyuzde1.LostFocus
        Call satirhesapla1()
    End Sub


    Private Sub btnekle_Click(sender As Object, e As System.EventArgs) Handles btnekle.Click
        ' Lines without a resolved stock code are refused; "0" and "-" are the code values left by
        ' a failed or empty lookup.
        If cmbstok.Text = "" Or lblstokkod.Text = "" Or lblstokkod.Text = "0" Or lblstokkod.Text = "-" Or txtbarkod.Text = "" Then
            MsgBox("Stok Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        txtfatno.Text = Trim(txtfatno.Text)
        If txtfatno.Text = "" Then
            MsgBox("Fat. No !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Recalculates before validating so the stored figures match the current inputs even if no
        ' LostFocus fired.
        Call satirhesapla1()
        If CDbl(txtmiktar.Text) * 1 = 0 Then
            MsgBox("Geçersiz Miktar !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        mm = rakamkontrol(txttutar.Text, False)
        If mm = 0 Then txttutar.Text = "0"
        If cmbbirim.Text = "" Then
            MsgBox("Stok Birimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Per-unit cost including VAT: with the example above, (970 + 171) / 10 = 114.1.
        satiralfiadet = (((CDbl(txttutar.Text) * 1) + (CDbl(lblsatirkdvtutar.Text) * 1)) / CDbl(txtmiktar.Text)) * 1
        ' For any unit other than the first, quantity and unit cost are divided by lblbirimcarpan;
        ' e.g. 24 with a multiplier of 12 becomes 2 and the unit cost is divided by 12.
        If cmbbirim.SelectedIndex = 0 Then
            satiraladet = txtmiktar.Text
        Else
            satiraladet = ((CDbl(txtmiktar.Text) * 1) / CDbl(lblbirimcarpan.Text)) * 1
            satiralfiadet = ((CDbl(satiralfiadet) * 1) / CDbl(lblbirimcarpan.Text)) * 1
        End If

        lblsatiraLFiyatAdet.Text = satiralfiadet
        lblasilMiktar.Text = satiraladet

        ' The button is disabled while the row is added and totals are recalculated, so a second
        ' click cannot add the same line twice.
        btnekle.Enabled = False
        Call l_satirekle()
        Call listehesapla()
        btnekle.Enabled = True

        Try
            cmbstok.Focus()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Adds a line taken from a delivery note without using the entry boxes for quantity, price or
    ''' VAT. The discount and OTV are zero, so the total is quantity × price. The barcode is stored
    ''' as "000", the unit as "Adet" and the multiplier as 1, and irsid_ goes into column 16.
    ''' </summary>
    Public Sub irsaliyeden_ekle(ByVal miktar_ As String, ByVal bfiyat_ As String, ByVal kdvyuzde_ As String, _
                                ByVal stokkod_ As String, ByVal stokad_ As String, ByVal guncelsatis_ As String, ByVal irsid_ As String)
        satirisklitutar = "0"
        satiraratutar = "0"
        satirkdvtutar = "0"
        satirotvtutar = "0"

        mm = rakamkontrol(miktar_, False)
        If mm = 0 Then miktar_ = "0"
        mm = rakamkontrol(bfiyat_, False)
        If mm = 0 Then bfiyat_ = "0"

        satiraratutar = CDbl(miktar_) * CDbl(bfiyat_)
        txtsatiskyuzde1.Text = "0"
        satirisklitutar = satiraratutar

        txtsatiskonto1.Text = "0"
        mm = rakamkontrol(kdvyuzde_, False)
        If mm = 0 Then kdvyuzde_ = "0"
        satirkdvtutar = CDbl(satirisklitutar) * 1 / 100 * CDbl(kdvyuzde_)
        lblsatirkdvtutar.Text = satirkdvtutar

        txtbrmotv.Text = "0"
        satirotvtutar = CDbl(txtbrmotv.Text) * CDbl(miktar_)
        lblsatirotvtutar.Text = satirotvtutar
        txttutar.Text = (CDbl(satirotvtutar) * 1) + (CDbl(satirisklitutar) * 1)
        txttutar.Text = paraformat(txttutar.Text, "3", True)

        ' Example: quantity 5, price 20, VAT 8% gives a total of 100, VAT 8 and a unit cost of
        ' (100 + 8) / 5 = 21.6.
        satiralfiadet = (((CDbl(txttutar.Text) * 1) + (CDbl(lblsatirkdvtutar.Text) * 1)) / CDbl(miktar_)) * 1
        satiraladet = miktar_

        lblsatiraLFiyatAdet.Text = satiralfiadet
        lblasilMiktar.Text = satiraladet

        ' The column order must match l_satirekle, because listehesapla reads totals, VAT and OTV
        ' from columns 10, 13 and 15.
        lv1.Items.Add(stokkod_, 0)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(stokad_) '1
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("000") '2
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("Adet") '3
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(miktar_) '4
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(satiralfiadet) '5 Liste 
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("0") '6
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("0") '7
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(kdvyuzde_) '8 kdv yüzde
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("0") '9
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txttutar.Text) '10
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblasilMiktar.Text) '11 ASIL MİKTAR
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblsatiraLFiyatAdet.Text) '12 SATIR LİSTE MİKTAR FİYATI
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblsatirkdvtutar.Text) '13
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(guncelsatis_) '14
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("0") '15
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(irsid_) '16 irs id
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("1") '17 ÇARPAN
        Call satirtemizle()
    End Sub
    ''' <summary>
    ''' Appends the current entry as an 18-column row, with the stock code as item text and subitems
    ''' 1 to 17 as marked. It must run after btnekle has filled lblasilMiktar and
    ''' lblsatiraLFiyatAdet, since satirtemizle clears them at the end.
    ''' </summary>
    Public Sub l_satirekle()
        lv1.Items.Add(lblstokkod.Text, 0)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbstok.Text) '1
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtbarkod.Text) '2
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbbirim.Text) '3
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtmiktar.Text) '4
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtbfiyat.Text) '5 Liste 
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtsatiskyuzde1.Text) '6
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtsatiskonto1.Text) '7
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtkdvyuzde.Text) '8 kdv yüzde
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtbrmotv.Text) '9
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txttutar.Text) '10
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblasilMiktar.Text) '11 ASIL MİKTAR
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblsatiraLFiyatAdet.Text) '12 SATIR LİSTE MİKTAR FİYATI
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblsatirkdvtutar.Text) '13
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblstguncelsat.Text) '14
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblsatirotvtutar.Text) '15
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblirno.Text) '16 irs id
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblcarpan.Text) '17 ÇARPAN
        Call satirtemizle()
    End Sub
    ''' <summary>
    ''' Clears the line inputs and computed labels but leaves cmbstok, cmbbirim and lblcarpan as
    ''' they are.
    ''' </summary>
    Public Sub satirtemizle()
        lblstokkod.Text = ""
        txtbarkod.Text = ""
        txtmiktar.Text = ""
        txtbfiyat.Text = ""
        txtsatiskonto1.Text = ""
        txtsatiskyuzde1.Text = ""
        txtkdvyuzde.Text = ""
        txtbrmotv.Text = ""
        txttutar.Text = ""
        lblasilMiktar.Text = ""
        lblsatiraLFiyatAdet.Text = ""
        lblsatirkdvtutar.Text = ""
        lblsatirotvtutar.Text = ""
    End Sub
    ''' <summary>
    ''' Rebuilds all invoice totals from lv1 and writes them to the eight lvtoplam rows.
    ''' </summary>
    Public Sub listehesapla()
        topara = "0"
        topkdv = "0"
        topotv = "0"
        topara2 = "0"
        topiskonto = "0"
        topiskontolu = "0"
        topmasraf = "0"
        topgenel = "0"
        ' With no lines, every total shows "0,00" and GroupSet1 is enabled again; once any line
        ' exists it is disabled and btnyeniden is shown.
        If lv1.Items.Count = 0 Then
            topara = "0"
            topkdv = "0"
            btnyeniden.Visible = False
            GroupSet1.Enabled = True

            lvtoplam.Items(0).SubItems(1).Text = "0,00"
            lvtoplam.Items(1).SubItems(1).Text = "0,00"
            lvtoplam.Items(2).SubItems(1).Text = "0,00"
            lvtoplam.Items(3).SubItems(1).Text = "0,00"
            lvtoplam.Items(4).SubItems(1).Text = "0,00"
            lvtoplam.Items(5).SubItems(1).Text = "0,00"
            lvtoplam.Items(6).SubItems(1).Text = "0,00"
            lvtoplam.Items(7).SubItems(1).Text = "0,00"
            Exit Sub
        End If

        ' Expenses come from lblmasraftutar only when lvmasraf has rows.
        If lvmasraf.Items.Count = 0 Then
            topmasraf = "0"
        Else
            topmasraf = lblmasraftutar.Text
        End If

        btnyeniden.Visible = True
        GroupSet1.Enabled = False

        ' Sums line totals (column 10), OTV (15) and VAT (13) for all rows.
        For mal As Integer = 0 To lv1.Items.Count - 1
            topara = (CDbl(topara) * 1) + (CDbl(lv1.Items(mal).SubItems(10).Text) * 1)
            topotv = (CDbl(topotv) * 1) + (CDbl(lv1.Items(mal).SubItems(15).Text) * 1)
            topkdv = (CDbl(topkdv) * 1) + (CDbl(lv1.Items(mal).SubItems(13).Text) * 1)
        Next


        mm = rakamkontrol(txtiskonto.Text, False)
        If mm = 0 Then
            txtiskonto.Text = "0"
        End If
        ' The invoice discount reduces both the base and the VAT by the same percentage: a total
        ' of 1000 with VAT 180 at 10% gives a discount of 100, a discounted total of 900 and VAT
        ' of 162.
        If CDbl(txtiskonto.Text) * 1 > 0 Then
            topiskonto = CDbl(topara) * 1 / 100 * CDbl(txtiskonto.Text) * 1
            topkdv = CDbl(topkdv) * 1 - (CDbl(topkdv) * 1 / 100 * CDbl(txtiskonto.Text))
        End If
        topiskontolu = CDbl(topara) * 1 - CDbl(topiskonto) * 1

        lvtoplam.Items(0).SubItems(1).Text = paraformat(topara, "2", True)
        lvtoplam.Items(1).SubItems(1).Text = paraformat(topotv, "2", True)
        lvtoplam.Items(2).SubItems(1).Text = paraformat(topiskonto, "2", True)
        lvtoplam.Items(3).SubItems(1).Text = paraformat(topiskontolu, "2", True)
        lvtoplam.Items(4).SubItems(1).Text = paraformat(topmasraf, "2", True)
        lvtoplam.Items(5).SubItems(1).Text = paraformat(CDbl(topkdv) * 1, "2", True)
        lvtoplam.Items(6).SubItems(1).Text = paraformat(lblaltyuvarla.Text, "2", True)

        ' OTV is not added again because it is already inside topara through column 10.
        ' lblaltyuvarla is added as a rounding amount, e.g. 900 + expenses + 162 + rounding.
        topgenel = (CDbl(topiskontolu) * 1) + (CDbl(topmasraf) * 1) + (CDbl(topkdv) * 1) + (CDbl(lblaltyuvarla.Text) * 1)
        lvtoplam.Items(7).SubItems(1).Text = paraformat(topgenel, "2", True)
    End Sub


End Class
