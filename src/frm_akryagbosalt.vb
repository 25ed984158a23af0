''' <summary>
''' Records a transfer from a product stock item into a tank stock item through a counter. The
''' operator picks a product, an optional tank stock and a counter, then enters amounts, and saving
''' writes linked movements for both stocks. Leaving each combo runs a lookup that copies the
''' matching database row into hidden labels, and the save path reads only those labels, so the
''' lookups must run before saving. Every lookup reuses the shared cmd2S and dread2S variables and
''' closes the reader in both the success branch and the catch branch, so the next query can open a
''' new one. Saving runs satirhesabi, then the checks, then tutarlarbul, then kayitbasla, which
''' writes the movements and closes the form.
''' </summary>
Public Class frm_akryagbosalt

    Private Sub frm_akryagbosalt_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Fixed form size; the tank unit combo holds only "Litre" and is preselected, so it always
        ' has a value.
        Me.Width = 712
        Me.Height = 452
        ComboAbirim.Items.Clear() : ComboAbirim.Items.Add("Litre") : ComboAbirim.SelectedIndex = 0


        combosayac.Items.Clear()
        cmb_yuklesayac(combosayac)
        Combostok.Items.Clear()
        cmb_yukleemtsto_HZNE(Combostok)
        ' "Yok" is added before the real tank items, and the lookup and save code treat that text
        ' as no tank stock and skip the tank checks.
        Comboakstok.Items.Clear() : Comboakstok.Items.Add("Yok")
        cmb_yukleakrstok_HZNE(Comboakstok)

        ' Depot choices are the fixed values 1 to 6, with the first one selected.
        Combodep.Items.Clear()
        Combodep.Items.Add("1")
        Combodep.Items.Add("2")
        Combodep.Items.Add("3")
        Combodep.Items.Add("4")
        Combodep.Items.Add("5")
        Combodep.Items.Add("6")
        Combodep.SelectedIndex = 0


    End Sub

    Public Sub start()
        ' Any exception from setting focus is swallowed, so an early call does nothing instead of
        ' failing.
        Try
            Combostok.Focus()
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Enter moves focus along a fixed chain: product, unit, depot, tank stock, tank unit, counter,
    ''' date, document number, description, product amount, multiplier, tank amount, then the save
    ''' button; setting e.Handled keeps the key from reaching the control.
    ''' </summary>
    Private Sub Combostok_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Combostok.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True : Comboebirim.Focus()
        End If
    End Sub

    Private Sub Comboebirim_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Comboebirim.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True : Combodep.Focus()
        End If
    End Sub

    Private Sub Combodep_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Combodep.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True : Comboakstok.Focus()
        End If
    End Sub

    Private Sub Comboakstok_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Comboakstok.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True : ComboAbirim.Focus()
        End If
    End Sub

    Private Sub ComboAbirim_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboAbirim.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True : combosayac.Focus()
        End If
    End Sub
    Private Sub combosayac_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles combosayac.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True : dttarih.Focus()
        End If
    End Sub

    Private Sub dttarih_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dttarih.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True : txtbelgeno.Focus()
        End If
    End Sub

    Private Sub txtbelgeno_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbelgeno.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True : txtaciklama.Focus()
        End If
    End Sub

    Private Sub txtaciklama_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True : txtemttutar.Focus()
        End If
    End Sub


    Private Sub txtemttutar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtemttutar.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True : txtcarpa.Focus()
        End If
        ' Only digits, backspace and comma pass; every other key, Enter included, is swallowed, so
        ' decimals must be typed with a comma.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> CType(ChrW(Keys.Back), Char) Then
                If e.KeyChar <> "," Then e.Handled = True
            End If
        End If
    End Sub
    Private Sub txtcarpa_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcarpa.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True : txtakttutar.Focus()
        End If

        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> CType(ChrW(Keys.Back), Char) Then
                If e.KeyChar <> "," Then e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtakttutar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtakttutar.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True : btnkaydet.Focus()
        End If

        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> CType(ChrW(Keys.Back), Char) Then
                If e.KeyChar <> "," Then e.Handled = True
            End If
        End If
    End Sub


    Private Sub Combostok_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combostok.LostFocus
        If Combostok.Text <> "" Then
            ' The unit list is rebuilt for the chosen product before the lookup, so units left
            ' from a previous product do not remain.
            Comboebirim.Items.Clear() : cmb_yukleemtbrmSTKDAN(Comboebirim, Combostok.Text)
            estokbilgial()
        End If
    End Sub


    Public Sub estokbilgial()


        Try
            ' The result of Read is ignored; when no row matches, reading a column throws and the
            ' catch sets the code and price to "0", which kayitislemler then rejects as no product
            ' chosen.
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_emtstk where stk_ad = @stk_ad", conS)
            cmd2S.Parameters.AddWithValue("@stk_ad", Combostok.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblemtstokkod.Text = dread2S("stk_kod").ToString
            lblemtstokbakiye.Text = dread2S("vitrinmiktar").ToString
            ' The purchase price is made numeric by * 1; when it is 0 the first sale price is used
            ' instead, e.g. alisfiyat 0 and satisfiyat1 12,5 give 12,5.
            lblembrf.Text = dread2S("alisfiyat").ToString * 1
            If lblembrf.Text * 1 = 0 Then lblembrf.Text = dread2S("satisfiyat1").ToString

            Labelebarkod.Text = dread2S("barkod").ToString

            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            lblemtstokkod.Text = "0" : lblembrf.Text = "0"
            dread2S.Close() : cmd2S.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Runs the same product lookup again; the chosen unit is not part of the query.
    ''' </summary>
    Private Sub Comboebirim_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Comboebirim.LostFocus
        If Combostok.Text <> "" And Comboebirim.Text <> "" Then
            estokbilgial()
        End If
    End Sub

    Private Sub Comboakstok_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Comboakstok.LostFocus
        ' With "Yok", the tank price, code and balance become "0" and no query runs.
        If Comboakstok.Text = "Yok" Then
            lblakbrf.Text = "0"
            lblak1kod.Text = "0"
            lblak1bakiye.Text = "0"
            Exit Sub
        End If
        akstokbilgioku()
    End Sub

    Public Sub akstokbilgioku()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_akrstk where stk_ad = @stk_ad", conS)
            cmd2S.Parameters.AddWithValue("@stk_ad", Comboakstok.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()

            lblak1kod.Text = dread2S("stk_kod").ToString

            ' The price is formatted by paraformat with "3"; tutarlarbul multiplies this label, so
            ' its text must stay numeric.
            lblakbrf.Text = Modgenel.paraformat(dread2S("alisfiyat").ToString, "3", True)

            lblak1bakiye.Text = dread2S("miktar_lt").ToString

            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            lblakbrf.Text = "0"
            lblak1kod.Text = "0"
            lblak1bakiye.Text = "0"
            dread2S.Close() : cmd2S.Dispose()
        End Try
    End Sub

    Private Sub combosayac_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles combosayac.LostFocus

        If combosayac.Text <> "" Then
            sayacbilgioku()
        End If
    End Sub


    Public Sub sayacbilgioku()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_vrdsyctan where sayacadi = @sayacadi", conS)
            cmd2S.Parameters.AddWithValue("@sayacadi", combosayac.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblsayackod.Text = dread2S("sayackod").ToString
            lblsayacendeks.Text = dread2S("elkendeks").ToString

            lblakstokkod.Text = dread2S("stokkod").ToString


            ' A syctakip value starting with "Az" sets Labelazalanmi to "1"; a value shorter than
            ' two characters makes Substring throw, which lands in the catch and zeroes the
            ' counter code.
            If dread2S("syctakip").ToString.Substring(0, 2) = "Az" Then Labelazalanmi.Text = "1" Else Labelazalanmi.Text = "0"


            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            lblsayackod.Text = "0" : lblakstokkod.Text = "0"
            dread2S.Close() : cmd2S.Dispose()
        End Try

        ' Tank balance and free capacity are read only when the counter lookup found a code, using
        ' the counter's stokkod and the branch number from MDI1.lb_sube on connection conR.
        If lblsayackod.Text <> "0" Then
            Try
                cmd2S = New SqlClient.SqlCommand("Select * From tbl_akrstk where sbid =" & Trim(Str(MDI1.lb_sube.Text * 1)) & " and stk_kod = @stk_kod", conR)
                cmd2S.Parameters.AddWithValue("@stk_kod", lblakstokkod.Text)
                dread2S = cmd2S.ExecuteReader
                dread2S.Read()

                lblakstokbakiye.Text = Modgenel.paraformat(dread2S("miktar_lt").ToString, "2", True)

                ' Free capacity is tnkkapasite minus miktar_lt, e.g. 10000 and 9700 give 300,
                ' which the save check compares with the real quantity.
                lblakstokkapasite.Text = Modgenel.paraformat(dread2S("tnkkapasite").ToString * 1 - dread2S("miktar_lt").ToString * 1, "2", True)

                dread2S.Close() : cmd2S.Dispose()
            Catch ex As Exception
                lblakstokbakiye.Text = "0" : lblakstokkapasite.Text = "0"
                dread2S.Close() : cmd2S.Dispose()
            End Try
        End If
    End Sub

    Private Sub txtemttutar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtemttutar.LostFocus
        satirhesabi()
    End Sub

    Public Sub satirhesabi()

        ' mm holds the result of rakamkontrol; a 0 resets the box to "0", so the * 1 conversions
        ' below do not fail on bad text.
        mm = Modgenel.rakamkontrol(txtemttutar.Text, False) : If mm = 0 Then txtemttutar.Text = "0"
        mm = Modgenel.rakamkontrol(txtcarpa.Text, False) : If mm = 0 Then txtcarpa.Text = "0"


        ' If either value is 0, the real quantity becomes 0 instead of dividing by zero.
        If txtemttutar.Text * 1 = 0 Or txtcarpa.Text * 1 = 0 Then
            txtereel.Text = "0"
        Else
            ' The real quantity is the product amount divided by the multiplier, e.g. 1000 and 2
            ' give 500, formatted by paraformat with "3".
            txtereel.Text = txtemttutar.Text * 1 / txtcarpa.Text * 1 : txtereel.Text = Modgenel.paraformat(txtereel.Text, "3")
        End If


    End Sub

    ''' <summary>
    ''' Product value is real quantity times product price, and tank value is tank amount times tank
    ''' price, e.g. 500 × 2 = 1000 and 100 × 3 = 300.
    ''' </summary>
    Public Sub tutarlarbul()
        Labelemtutar.Text = txtereel.Text * lblembrf.Text
        Labelaktutar.Text = txtakttutar.Text * lblakbrf.Text

        ' Unit cost is total value over total quantity, e.g. (1000 + 300) / (100 + 500) ≈ 2,1667;
        ' kayitislemler reaches this only after rejecting a zero real quantity.
        Labelbirimmal.Text = (Labelemtutar.Text * 1 + Labelaktutar.Text * 1) / (txtakttutar.Text * 1 + txtereel.Text * 1)

    End Sub

    ''' <summary>
    ''' The checks run in a fixed order, and each failure shows a message and returns before
    ''' anything is written.
    ''' </summary>
    Public Sub kayitislemler()

        ' The real quantity is recomputed first, so edits to the multiplier, which has no
        ' LostFocus handler here, are included.
        satirhesabi()


        mm = Modgenel.rakamkontrol(txtereel.Text, False) : If mm = 0 Then txtereel.Text = "0"

        If txtereel.Text * 1 = 0 Then MsgBox("Geçersiz E.Miktar !", MsgBoxStyle.Exclamation) : Exit Sub

        mm = Modgenel.rakamkontrol(txtakttutar.Text, False) : If mm = 0 Then txtakttutar.Text = "0"

        tutarlarbul()
        'dökülen miktar endekse dahil edilecekse

        If Labelazalanmi.Text = "0" Then Check1.Checked = False : Check1.Enabled = False


        If lblemtstokkod.Text = "" Or lblemtstokkod.Text = "0" Or Combostok.Text = "" Then
            MsgBox("Emtia Seçimi !") : Exit Sub
        End If

        ' The tank code and tank amount are required only when a tank stock other than "Yok" is
        ' chosen.
        If Comboakstok.Text <> "Yok" Then
            If lblak1kod.Text = "" Or lblak1kod.Text = "0" Then
                MsgBox("Akr. Seçimi !") : Exit Sub
            End If

            mm = Modgenel.rakamkontrol(txtakttutar.Text, False) : If mm = 0 Then txtakttutar.Text = "0"

            If txtakttutar.Text * 1 = 0 Then MsgBox("Geçersiz Akt.Tutarı !") : Exit Sub
        End If

        If lblsayackod.Text = "" Or lblsayackod.Text = "0" Or combosayac.Text = "" Then
            MsgBox("Sayaç Kartı Seçimi !", MsgBoxStyle.Exclamation) : Exit Sub
        End If

        ' A non-numeric capacity becomes 0, which the next check treats as no capacity; e.g. a
        ' capacity of 300 with a real quantity of 500 blocks the save.
        mm = Modgenel.rakamkontrol(lblakstokkapasite.Text, False) : If mm = 0 Then lblakstokkapasite.Text = "0"

        ' Saving is blocked when free capacity is zero, negative or less than the real quantity.
        If lblakstokkapasite.Text * 1 = 0 Or lblakstokkapasite.Text * 1 < 0 Or lblakstokkapasite.Text * 1 < txtereel.Text * 1 Then MsgBox("Haznede Yeterli Kapasite Yok !") : Exit Sub

        txtbelgeno.Text = Trim(txtbelgeno.Text)
        txtaciklama.Text = Trim(txtaciklama.Text)

        ' A blank document number gets one from Modgenel.belgenoolustur, and a blank description
        ' gets a default built from the chosen date.
        If txtbelgeno.Text = "" Then txtbelgeno.Text = Modgenel.belgenoolustur()

        If txtaciklama.Text = "" Then txtaciklama.Text = dttarih.Value.ToShortDateString & " Tarihli Yağ Boşaltma."

        mm = Modgenel.rakamkontrol(txtemttutar.Text, False) : If mm = 0 Then txtemttutar.Text = "0"

        If txtemttutar.Text * 1 = 0 Then MsgBox("Geçersiz Emtia Tutarı !", MsgBoxStyle.Exclamation) : Exit Sub

        ' The timestamp is the first ten characters of the date text plus hours and minutes from
        ' dtsaat, e.g. a time of 14:35:12 gives "14:35".
        islemtarih = dttarih.Value.Date.ToString.Substring(0, 10) & " " & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)

        ' The button and the input groups are disabled before writing, so the save button cannot
        ' be pressed again while the movements are posted.
        btnkaydet.Enabled = False

        GroupBox2.Enabled = False : GroupBox1.Enabled = False : GroupBox3.Enabled = False

        kayitbasla()

    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    ''' <summary>
    ''' The menu item runs the same save path as the button.
    ''' </summary>
    Private Sub cmm_kaydet_Click(sender As Object, e As EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub

    ''' <summary>
    ''' Paired identifiers built in kayitbasla and passed crosswise to the two movement writes.
    ''' </summary>
    Dim ssid1 As String
    Dim ssid2 As String
    Public Sub kayitbasla()
        ' With Check1 ticked, a counter movement for the product amount is saved first;
        ' kayitislemler unticks and disables Check1 when Labelazalanmi is "0".
        If Check1.Checked Then savehrk_sayac(lblsayackod.Text, islemtarih, "0", txtemttutar.Text, "0", txtemttutar.Text, "0", True, MDI1.lblstrCN.Text)
        If Comboakstok.Text <> "Yok" Then
            ' With a tank stock chosen and Check2 ticked, the unit cost from tutarlarbul is pushed
            ' as the purchase price of the counter's tank stock code.
            If Check2.Checked = True Then push_akrstok_ALfiyat2(lblakstokkod.Text, Labelbirimmal.Text)
        End If

        ' Each id is a fixed prefix plus sidolustur; the product movement gets ssid2 then ssid1
        ' and the tank movement gets ssid1 then ssid2, linking the two records to each other.
        ssid1 = ("1" & sidolustur())
        ssid2 = ("2" & sidolustur())

        ' The product movement carries the real quantity in the sixth argument and the tank
        ' movement carries it in the fifth, so the two records hold the amount in opposite
        ' positions; both are priced at lblembrf, and the tank write uses lblakstokkod from the
        ' counter row, not Comboakstok.
        xemthrk(lblemtstokkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, "0", txtereel.Text, "Yağ Boşaltma", lblembrf.Text, "0", "0", lblembrf.Text, lblembrf.Text, "0", "SYC", ssid2, ssid1, "0", "0", 0, MDI1.lb_sube.Text * 1, True)
        Application.DoEvents()

        ' The tank movement amount is the real quantity, product litres divided by the multiplier.
        xakarhrk(lblakstokkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, txtereel.Text, "0", "Yağ Boşaltma", lblembrf.Text, "0", "0", lblembrf.Text, lblembrf.Text, "0", "SYC", ssid1, ssid2, "0", 0, True, conS)

        ' The success message and close follow without checking the results of the writes.
        MsgBox("Kayıt Başarılı !")
        Me.Close()


    End Sub

    Private Sub combosayac_SelectedIndexChanged(sender As Object, e As EventArgs) Handles combosayac.SelectedIndexChanged

    End Sub
End Class
