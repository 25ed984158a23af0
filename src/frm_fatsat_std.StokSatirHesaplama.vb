' Handles entering a single line on frm_fatsat_std. Picking a stock type (AKR, EMT or HZM) in
' cmbtip loads the matching stock names into cmbstok. Leaving cmbstok reads the chosen item's row
' from tbl_akrstk, tbl_emtstk or tbl_ggmst over the shared conS connection and the form-level
' cmd2S/dread2S objects. That row fills the code, price, rate, unit and factor fields and gives a
' net unit price in txtbfiyat. Leaving the quantity, price or discount box runs satirhesapla1 to
' recompute the line, and btnekle_Click checks the line before handing it to l_satirekle and
' listehesapla.
Imports System.Data.SqlClient

Partial Public Class frm_fatsat_std
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' lblsttip records which type's stock list is loaded, so the list is rebuilt only when the
    ''' type actually changes. Leaving the box again with the same type keeps the current list and
    ''' selection. Any text other than the three codes leaves everything unchanged.
    ''' </summary>
    Private Sub cmbtip_LostFocus(sender As Object, e As EventArgs) Handles cmbtip.LostFocus
        If cmbtip.Text = "AKR" Then
            If Not lblsttip.Text = "AKT" Then
                cmbstok.Items.Clear()
                cmb_yukleakrstok(cmbstok)
                lblsttip.Text = "AKT"
                cmbbirim.Enabled = True
                ' Column 5 of lv1 is the factor column; only its header text changes with the
                ' type.
                lv1.Columns(5).Text = "Kesafet"
                txtkesafet.Enabled = True
            End If
        ElseIf cmbtip.Text = "EMT" Then
            If Not lblsttip.Text = "EMT" Then
                cmbstok.Items.Clear()
                cmb_yukleemtstok(cmbstok)
                lblsttip.Text = "EMT"
                cmbbirim.Enabled = True
                lv1.Columns(5).Text = "Çarpan"
                txtkesafet.Enabled = True
            End If
        ElseIf cmbtip.Text = "HZM" Then
            If Not lblsttip.Text = "HZM" Then
                cmbstok.Items.Clear()
                cmb_ggyukle_gelirgider(cmbstok)
                lblsttip.Text = "HZM"
                ' HZM lines always use a single fixed unit and a factor of 1, and both boxes are
                ' locked so the user cannot change them.
                cmbbirim.Items.Clear()
                cmbbirim.Items.Add("ADET")
                cmbbirim.SelectedIndex = 0
                cmbbirim.Enabled = False
                lv1.Columns(5).Text = "Çarpan"
                txtkesafet.Text = "1"
                txtkesafet.Enabled = False
            End If
        End If
    End Sub

    Private Sub txtaciklama_TextChanged(sender As Object, e As EventArgs) Handles txtaciklama.TextChanged

    End Sub

    Private Sub txtaciklama2_TextChanged(sender As Object, e As EventArgs) Handles txtaciklama2.TextChanged

    End Sub

    Private Sub cmbstok_LostFocus(sender As Object, e As EventArgs) Handles cmbstok.LostFocus
        ' An empty stock box skips the lookup, so the fields from the previous item stay as they
        ' are.
        If Not cmbstok.Text = "" Then
            kartbilgial()
        End If
    End Sub


    Sub kartbilgial()
        ' The dispatch uses only the first letter, which matches the three codes set in
        ' cmbtip_LostFocus.
        If cmbtip.Text.Substring(0, 1) = "A" Then

            akr_bilgial()

        ElseIf cmbtip.Text.Substring(0, 1) = "E" Then

            emt_bilgial()

        ElseIf cmbtip.Text.Substring(0, 1) = "H" Then

            ggk_bilgial()

        End If
    End Sub

    ''' <summary>
    ''' Looks up the row by display name. If no row matches, Read returns False and the first column
    ''' access throws. The Catch then sets the code to "0", which btnekle_Click treats as "no stock
    ''' selected". The Catch does not reset txtkdvyuzde, txtkesafet or the unit list.
    ''' </summary>
    Sub ggk_bilgial()
        Try
            cmd2S = New SqlCommand("Select * From tbl_ggmst where gg_ad = @ad", conS)
            cmd2S.Parameters.AddWithValue("@ad", cmbstok.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblstokkod.Text = dread2S("gg_kod").ToString
            stgelenalfiyat = paraformat(dread2S("birimfiyat").ToString, "2", True)
            lblstgrpint.Text = dread2S("grpint").ToString
            ' This table has no purchase price, so a fixed placeholder is shown as the current
            ' purchase price instead.
            lblstguncelal.Text = "0.000001"
            lblstguncelsat.Text = dread2S("birimfiyat").ToString
            ' Multiplying by 1 forces a numeric conversion. A non-numeric rate therefore throws
            ' here and goes to the Catch.
            txtkdvyuzde.Text = dread2S("kdvyzde").ToString * 1
            cmbbirim.Items.Clear()
            cmbbirim.Items.Add("Adet")
            cmbbirim.SelectedIndex = 0
            txtkesafet.Text = "1"
            lblbarkod.Text = "0"

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblstokkod.Text = "0"
            stgelenalfiyat = "0"
            lblstgrpint.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try


        ' txtbfiyat gets the net price: the sale price divided by (1 + rate/100). For example, 118
        ' at rate 18 gives 118 / 1.18 = 100. Only the rates 0, 1, 8, 10, 18 and 20 are handled;
        ' any other rate gives a price of "0".
        mm = rakamkontrol(stgelenalfiyat, False)
        If mm = 0 Then
            txtbfiyat.Text = "0"
        Else
            If txtkdvyuzde.Text * 1 = 0 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1, "3", False)
            ElseIf txtkdvyuzde.Text * 1 = 1 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.01, "3", False)
            ElseIf txtkdvyuzde.Text * 1 = 8 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.08, "3", False)
            ElseIf txtkdvyuzde.Text * 1 = 10 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.1, "3", False)
            ElseIf txtkdvyuzde.Text * 1 = 18 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.18, "3", False)
            ElseIf txtkdvyuzde.Text * 1 = 20 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.2, "3", False)
            Else
                txtbfiyat.Text = "0"
            End If
        End If

        ' Rows 4 to 7 of lvbilgi show code, purchase price, sale price and rate. Those rows must
        ' already exist or the indexer throws.
        lvbilgi.Items(4).SubItems(1).Text = lblstokkod.Text
        lvbilgi.Items(5).SubItems(1).Text = paraformat(lblstguncelal.Text, "3", False)
        lvbilgi.Items(6).SubItems(1).Text = paraformat(lblstguncelsat.Text, "2", True)
        lvbilgi.Items(7).SubItems(1).Text = paraformat(txtkdvyuzde.Text, "2", False)
    End Sub

    ''' <summary>
    ''' Works like ggk_bilgial but reads tbl_akrstk. It offers two units, with index 0 first, and
    ''' takes the factor from dkesafet. btnekle_Click uses that factor only when the second unit is
    ''' selected.
    ''' </summary>
    Sub akr_bilgial()
        Try
            cmd2S = New SqlCommand("Select * From tbl_akrstk where stk_ad = @ad", conS)
            cmd2S.Parameters.AddWithValue("@ad", cmbstok.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblstokkod.Text = dread2S("stk_kod").ToString
            stgelenalfiyat = paraformat(dread2S("satisfiyat1").ToString, "2", True)
            lblstgrpint.Text = dread2S("grpint").ToString
            lblstguncelal.Text = dread2S("alisfiyat").ToString
            lblstguncelsat.Text = dread2S("satisfiyat1").ToString
            txtkdvyuzde.Text = dread2S("aliskdv").ToString * 1
            cmbbirim.Items.Clear()
            cmbbirim.Items.Add("Litre")
            cmbbirim.Items.Add("Kg")
            cmbbirim.SelectedIndex = 0
            txtkesafet.Text = dread2S("dkesafet").ToString * 1
            lblbarkod.Text = "0"

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblstokkod.Text = "0"
            stgelenalfiyat = "0"
            lblstgrpint.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try

        mm = rakamkontrol(stgelenalfiyat, False)
        If mm = 0 Then
            txtbfiyat.Text = "0"
        Else
            If txtkdvyuzde.Text * 1 = 0 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1, "3", False)
            ElseIf txtkdvyuzde.Text * 1 = 1 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.01, "3", False)
            ElseIf txtkdvyuzde.Text * 1 = 8 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.08, "3", False)
            ElseIf txtkdvyuzde.Text * 1 = 10 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.1, "3", False)
            ElseIf txtkdvyuzde.Text * 1 = 18 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.18, "3", False)
            ElseIf txtkdvyuzde.Text * 1 = 20 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.2, "3", False)
            Else
                txtbfiyat.Text = "0"
            End If
        End If

        lvbilgi.Items(4).SubItems(1).Text = lblstokkod.Text
        lvbilgi.Items(5).SubItems(1).Text = paraformat(lblstguncelal.Text, "3", False)
        lvbilgi.Items(6).SubItems(1).Text = paraformat(lblstguncelsat.Text, "2", True)
        lvbilgi.Items(7).SubItems(1).Text = paraformat(txtkdvyuzde.Text, "2", False)
    End Sub

    ''' <summary>
    ''' Works like akr_bilgial but reads tbl_emtstk. The single unit and the barcode come from the
    ''' row itself, and the factor is fixed at 1.
    ''' </summary>
    Sub emt_bilgial()
        Try
            cmd2S = New SqlCommand("Select * From tbl_emtstk where stk_ad = @ad", conS)
            cmd2S.Parameters.AddWithValue("@ad", cmbstok.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblstokkod.Text = dread2S("stk_kod").ToString
            stgelenalfiyat = paraformat(dread2S("satisfiyat1").ToString, "2", True)
            lblstgrpint.Text = dread2S("grpint").ToString
            lblstguncelal.Text = dread2S("alisfiyat").ToString
            lblstguncelsat.Text = dread2S("satisfiyat1").ToString
            txtkdvyuzde.Text = dread2S("aliskdv").ToString * 1
            lblbarkod.Text = dread2S("barkod").ToString
            cmbbirim.Items.Clear()
            cmbbirim.Items.Add(dread2S("birim").ToString)
            cmbbirim.SelectedIndex = 0
            txtkesafet.Text = "1"

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblstokkod.Text = "0"
            stgelenalfiyat = "0"
            lblstgrpint.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try

        mm = rakamkontrol(stgelenalfiyat, False)
        If mm = 0 Then
            txtbfiyat.Text = "0"
        Else
            If txtkdvyuzde.Text * 1 = 0 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1, "3", False)
            ElseIf txtkdvyuzde.Text * 1 = 1 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.01, "3", False)
            ElseIf txtkdvyuzde.Text * 1 = 8 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.08, "3", False)
            ElseIf txtkdvyuzde.Text * 1 = 10 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.1, "3", False)
            ElseIf txtkdvyuzde.Text * 1 = 18 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.18, "3", False)
            ElseIf txtkdvyuzde.Text * 1 = 20 Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.2, "3", False)
            Else
                txtbfiyat.Text = "0"
            End If
        End If

        lvbilgi.Items(4).SubItems(1).Text = lblstokkod.Text
        lvbilgi.Items(5).SubItems(1).Text = paraformat(lblstguncelal.Text, "3", False)
        lvbilgi.Items(6).SubItems(1).Text = paraformat(lblstguncelsat.Text, "2", True)
        lvbilgi.Items(7).SubItems(1).Text = paraformat(txtkdvyuzde.Text, "2", False)
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    Private Sub txtmiktar_LostFocus(sender As Object, e As EventArgs) Handles txtmiktar.LostFocus
        satirhesapla1()
    End Sub

    Sub satirhesapla1()
        ' The three form-level totals are reset first, so a failure part-way through cannot leave
        ' stale amounts from an earlier line.
        satirisklitutar = "0"
        satiraratutar = "0"
        satirkdvtutar = "0"
        ' Each input is checked with rakamkontrol and set to "0" on a 0 result before any
        ' arithmetic. The multiplications below convert the text implicitly, so a non-numeric
        ' value would throw.
        mm = rakamkontrol(txtmiktar.Text, False)
        If mm = 0 Then
            txtmiktar.Text = "0"
        End If
        mm = rakamkontrol(txtbfiyat.Text, False)
        If mm = 0 Then
            txtbfiyat.Text = "0"
        End If

        '----------------------- SATIR ARATUTAR -----------------------
        satiraratutar = txtmiktar.Text * txtbfiyat.Text


        '----------------------- SATIR İSKİTOPLAM -----------------------
        mm = rakamkontrol(txtsatiskyuzde.Text, False)
        If mm = 0 Then
            txtsatiskyuzde.Text = "0"
        End If
        ' The discount is a percentage of the gross amount. For quantity 10 at price 100 with 5%,
        ' the gross is 1000, the discount is 50 and satirisklitutar is 950.
        If txtsatiskyuzde.Text * 1 > 0 Then
            satirisklitutar = (satiraratutar * 1) - (((satiraratutar * 1) / 100) * txtsatiskyuzde.Text)
            txtsatiskonto.Text = paraformat(((satiraratutar * 1) / 100) * txtsatiskyuzde.Text, "3", False)
        Else
            satirisklitutar = satiraratutar
            txtsatiskonto.Text = "0"
        End If

        '----------------------- SATIR KDV TUTARI -----------------------
        mm = rakamkontrol(txtkdvyuzde.Text, False)
        If mm = 0 Then
            txtkdvyuzde.Text = "0"
        End If

        ' The tax is charged on the discounted amount: 950 at rate 18 gives 171. It is kept in
        ' lblsatirkdvtutar, separate from the line total.
        satirkdvtutar = ((satirisklitutar * 1) / 100) * txtkdvyuzde.Text
        lblsatirkdvtutar.Text = satirkdvtutar

        '----------------------- SATIR TUTARI (KDVSİZ) -----------------------
        txttutar.Text = satirisklitutar * 1
        ' txttutar holds the discounted amount without tax (950 in the example). btnekle_Click
        ' adds the tax back in from lblsatirkdvtutar.
        txttutar.Text = paraformat(txttutar.Text, "3", True)
    End Sub

    Private Sub txtbfiyat_LostFocus(sender As Object, e As EventArgs) Handles txtbfiyat.LostFocus
        satirhesapla1()
    End Sub

    Private Sub txtsatiskyuzde_LostFocus(sender As Object, e As EventArgs) Handles txtsatiskyuzde.LostFocus
        satirhesapla1()
    End Sub

    Private Sub btnekle_Click(sender As Object, e As EventArgs) Handles btnekle.Click

        ' "0" is the code the lookup Catch blocks write, so a failed lookup also blocks adding the
        ' line.
        If cmbstok.Text = "" Or lblstokkod.Text = "" Or lblstokkod.Text = "0" Or lblstokkod.Text = "-" Then
            MsgBox("Stok Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Recalculating first turns an invalid quantity into "0", which the next check rejects.
        ' That also keeps the division by the quantity at 335 from running with zero.
        satirhesapla1()

        If txtmiktar.Text * 1 = 0 Then
            MsgBox("Geçersiz Miktar !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        mm = rakamkontrol(txttutar.Text, False)
        If mm = 0 Then
            txttutar.Text = "0"
        End If

        If cmbbirim.Text = "" Then
            MsgBox("Stok Birimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        mm = rakamkontrol(txtkesafet.Text, False)
        If mm = 0 Then
            txtkesafet.Text = "1"
        End If

        If txtfatno.Text = "" Then
            MsgBox("Fatura No !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Gross cost per unit entered: (950 + 171) / 10 = 112.1.
        satirfiyatLitre = ((txttutar.Text * 1) + (lblsatirkdvtutar.Text * 1)) / txtmiktar.Text * 1
        ' Index 0 is the base unit, so the quantity passes through unchanged. Any other unit is
        ' converted with the factor. For example, 850 at factor 0.85 gives 1000, and a price of 2
        ' per entered unit becomes 2 × 0.85 = 1.7.
        If cmbbirim.SelectedIndex = 0 Then
            satirasillitre = txtmiktar.Text
        Else
            satirasillitre = txtmiktar.Text * 1 / txtkesafet.Text * 1

            satirfiyatLitre = satirfiyatLitre * 1 * txtkesafet.Text * 1
        End If

        ' These labels carry the converted price and quantity on to l_satirekle.
        lblsatirFiyatLitre.Text = satirfiyatLitre
        lblasillitre.Text = satirasillitre

        ' The button stays disabled while l_satirekle adds the row and listehesapla recalculates
        ' the list, and is enabled again afterwards.
        btnekle.Enabled = False
        l_satirekle()
        listehesapla()

        btnekle.Enabled = True
        Try
            cmbstok.Focus()
        Catch ex As Exception

        End Try
    End Sub

End Class
