' Runs the header side of a sales invoice form: it switches controls between an idle state and a
' new-record state, loads a stored invoice's header and lines into the form, and fills the
' customer's billing data when a customer name is entered. To load an existing invoice, a caller
' uses belirle, which sets the invoice id and customer code labels before fatustbilgial and
' fatdetayyukle read them as query parameters. The read queries share the form's cmd2S command and
' dread2S reader on conS, and each one closes the reader on both its success and error paths
' before the next query opens it. Enter-key handlers move focus through the header, line and
' address fields, and the numeric boxes accept only digits, Backspace and comma. The due date is
' worked out from the vade type, day count and payment day that bilgial_chk stores in labels.
Imports System.Data.SqlClient
Partial Public Class frm_fatsat_std
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Idle state after opening or cancelling: all four groups are locked and only New is enabled.
    ''' Typed values are kept, because only the enabled state of controls changes here. lbldurum
    ''' goes back to "-", and xyeniset sets it to "y".
    ''' </summary>
    Sub xacilisset()
        cmmekk.Enabled = False
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False
        GroupSet3.Enabled = False
        GroupSet4.Enabled = False
        cmm_yeni.Enabled = True
        btnyeni.Enabled = True
        cmm_kaydet.Enabled = False
        btnkaydet.Enabled = False
        lbldurum.Text = "-"
        cmmduzelt.Enabled = False
        cmmsill.Enabled = False
        cmm_vazgec.Enabled = False
        btnvazgec.Enabled = False

        btnyeniden.Visible = False
    End Sub
    ''' <summary>
    ''' Loads a stored invoice. The labels must be set first, because fatustbilgial filters on both
    ''' lblfatid and lblchkod, and fatdetayyukle filters on lblfatid.
    ''' </summary>
    Sub belirle(fatid_ As String, chkod_ As String, chad_ As String)
        lblfatid.Text = fatid_
        lblchkod.Text = chkod_
        cmbch.Text = chad_
        lblilkchkod.Text = chkod_
        ' The first info row shows the customer code. xyeniset resets this row to "-" and
        ' bilgial_chk overwrites it.
        lvbilgi.Items(0).SubItems(1).Text = chkod_
        ' If the header is not found, fatustbilgial sets lblchkod to "0". That value later makes
        ' btnfatbilgiguncelle refuse to update.
        fatustbilgial()
        lvilk.Items.Clear()
        fatdetayyukle()

        ' The invoice keeps the depot of its goods lines only on their stock movements (dprint),
        ' so the depot box is set from them for the edit and delete that follow.
        cmbdepo.Text = get_emtdepo(fatid_, cmbdepo.Text)

        ' Edit, delete and the extra command become available only after a load. Both xacilisset
        ' and xyeniset disable them again.
        cmmduzelt.Enabled = True
        cmmsill.Enabled = True
        cmmekk.Enabled = True

    End Sub
    ''' <summary>
    ''' Reads every stored line of the invoice in lblfatid and fills two lists: lvilk holds a short
    ''' copy of each line, and lv1 holds the full display row.
    ''' </summary>
    Sub fatdetayyukle()
        lv1.Items.Clear()
        lvilk.Items.Clear()
        ' ingCount is the index of the item just added. It equals the running count only because
        ' both lists are cleared above and each Add appends at the end.
        ingCount = 0
        Try
            cmd2S = New SqlCommand("Select * From tbl_ftsstddty where ftr_ids =@ftr_ids", conS)
            cmd2S.Parameters.AddWithValue("@ftr_ids", lblfatid.Text)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                ' lvilk keeps each loaded line's stock code, quantity and satirtip, apart from the
                ' display list lv1.
                lvilk.Items.Add(dread2S("stokkod").ToString)
                lvilk.Items(ingCount).SubItems.Add(dread2S("miktar").ToString)
                lvilk.Items(ingCount).SubItems.Add(dread2S("satirtip").ToString)
                ' lv1 holds satirtip as item text with image 0. Its subitems are: stock code,
                ' name, quantity, unit, kesafet, unit price, line discount percent and amount, VAT
                ' percent, amount, quantity again, unit price again, satirkdvsi, stokguncelalis,
                ' fisno and ebarkod (columns 1 to 16).
                lv1.Items.Add(dread2S("satirtip").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2S("stokkod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("stokad").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("miktar").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(dread2S("birim").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("kesafet").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("birimfiyat").ToString, "5", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("satiriskyuzde").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("satirisktutar").ToString, "3", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("kdvyuzde").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("tutar").ToString, "2", True))
                ' Quantity and unit price are added a second time, as columns 11 and 12, with the
                ' same paraformat arguments used for columns 3 and 6.
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("miktar").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("birimfiyat").ToString, "5", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("satirkdvsi").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("stokguncelalis").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(dread2S("fisno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("ebarkod").ToString)

                ingCount = ingCount + 1
            End While
            dread2S.Close() : cmd2S.Dispose()
            ' The status strip shows how many lines were loaded. For example, three stored lines
            ' give "3 Detay ".
            tl_mesaj.Text = lv1.Items.Count & " Detay "
        Catch ex As Exception : dread2S.Close() : cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Loads one invoice header, matched on both invoice id and customer code. It fills the
    ''' customer address and tax fields, the dates, the plate, the descriptions and the totals list.
    ''' </summary>
    Sub fatustbilgial()
        Try
            cmd2S = New SqlCommand("Select * From tbl_ftsstdmst where ftr_ids =@ftr_ids and chkod=@chkod", conS)
            cmd2S.Parameters.AddWithValue("@ftr_ids", lblfatid.Text)
            cmd2S.Parameters.AddWithValue("@chkod", lblchkod.Text)
            dread2S = cmd2S.ExecuteReader
            ' The result of Read is not checked. When no header matches, the first field access
            ' throws and the Catch below applies the customer defaults.
            dread2S.Read()
            lvbilgi.Items(1).SubItems(1).Text = paraformat(dread2S("chguncelbky").ToString, "2", True)

            txtfatno.Text = dread2S("ftr_no").ToString

            Try
                ' Each date has its own Try, so a value that cannot convert leaves that picker
                ' unchanged while the rest of the header still loads.
                dttarih.Value = dread2S("ftr_tarih").ToString
            Catch ex As Exception
            End Try
            Try
                dtvade.Value = dread2S("ftr_vade").ToString
            Catch ex As Exception
            End Try

            txtchadres.Text = dread2S("adres").ToString
            txtchilce.Text = dread2S("ilce").ToString
            txtchil.Text = dread2S("il").ToString

            txtchvd.Text = dread2S("vd").ToString : txtchvn.Text = dread2S("vn").ToString

            txtchtc.Text = dread2S("tckimlik").ToString

            txtozelkod.Text = dread2S("ftr_ozelkod").ToString
            ' Multiplying by 1 turns the text into a number. A null discount is shown as 0.
            txtiskonto.Text = If(IsDBNull(dread2S("alt_iskyuzde")), 0, dread2S("alt_iskyuzde").ToString * 1)

            ' The list is cleared, the stored plate is added, and then made the selected
            ' entry.
            cmbplaka.Items.Clear()
            cmbplaka.Items.Add(dread2S("plaka").ToString)
            Try
                ' After the single Add, Count - 1 is 0, so the stored plate is the selected entry.
                cmbplaka.SelectedIndex = cmbplaka.Items.Count - 1
            Catch ex As Exception
            End Try

            txtaciklama.Text = dread2S("aciklama").ToString
            txtaciklama2.Text = dread2S("ent_sahip").ToString

            ' The six stored total fields fill rows 0 to 5 of lvtoplam in the order read. xyeniset
            ' resets these same six rows to "0,00".
            lvtoplam.Items(0).SubItems(1).Text = paraformat(dread2S("alt_ara").ToString, "2", True)
            lvtoplam.Items(1).SubItems(1).Text = paraformat(dread2S("alt_isktutar").ToString, "2", True)
            lvtoplam.Items(2).SubItems(1).Text = paraformat(dread2S("alt_iskontolu").ToString, "2", True)
            lvtoplam.Items(3).SubItems(1).Text = paraformat(dread2S("alt_kdv").ToString, "2", True)
            lvtoplam.Items(4).SubItems(1).Text = paraformat(dread2S("alt_artieksi").ToString, "2", True)
            lvtoplam.Items(5).SubItems(1).Text = paraformat(dread2S("alt_geneltoplam").ToString, "2", True)

            dread2S.Close() : cmd2S.Dispose()

        Catch ex As Exception
            ' These defaults match texttemizle and the Catch in bilgial_chk. Fields filled before
            ' the failure keep their new values.
            lblchkod.Text = "0"
            lblchgrpint1.Text = "0"
            lblchvade.Text = "30"
            txtiskonto.Text = "0"
            lblvadeturu.Text = "1"
            dread2S.Close() : cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Resets the customer data to defaults for a new invoice: code "0", vade 30 days, vade type 1,
    ''' group 0, and empty address and tax boxes.
    ''' </summary>
    Sub texttemizle()
        lblchkod.Text = "0"
        chbakiye = "0"
        lblchgrpint1.Text = "0"
        lblchvade.Text = "30"
        txtiskonto.Text = "0"
        lblvadeturu.Text = "1"

        txtchtc.Text = ""
        txtchvd.Text = ""
        txtchvn.Text = ""
        txtchil.Text = ""
        txtchilce.Text = ""
        txtaciklama.Text = "-"
        txtaciklama2.Text = ""
        txtfatno.Text = ""
        txtiskonto.Text = ""
        txtozelkod.Text = ""
        txtchadres.Text = ""
        tl_mesaj.Text = "Yeni Kayıt İçin Hazır.."
    End Sub
    ''' <summary>
    ''' New-record state: clears the customer fields, unlocks the groups, zeroes the totals and the
    ''' info rows, and swaps New for Save and Cancel.
    ''' </summary>
    Sub xyeniset()
        texttemizle()
        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        GroupSet3.Enabled = True
        GroupSet4.Enabled = True
        cmmduzelt.Enabled = False
        cmmsill.Enabled = False
        lvtoplam.Items(0).SubItems(1).Text = "0,00"
        lvtoplam.Items(1).SubItems(1).Text = "0,00"
        lvtoplam.Items(2).SubItems(1).Text = "0,00"
        lvtoplam.Items(3).SubItems(1).Text = "0,00"
        lvtoplam.Items(4).SubItems(1).Text = "0,00"
        lvtoplam.Items(5).SubItems(1).Text = "0,00"
        cmmekk.Enabled = False

        ' Info rows 0, 1, 2 and 4 to 7 are reset here, and row 3 is left as it was.
        lvbilgi.Items(0).SubItems(1).Text = "-"
        lvbilgi.Items(1).SubItems(1).Text = "0"
        lvbilgi.Items(2).SubItems(1).Text = "0"
        lvbilgi.Items(4).SubItems(1).Text = "-"
        lvbilgi.Items(5).SubItems(1).Text = "0"
        lvbilgi.Items(6).SubItems(1).Text = "0"
        lvbilgi.Items(7).SubItems(1).Text = "0"
        cmm_yeni.Enabled = False
        btnyeni.Enabled = False
        btnyeniden.Visible = False
        cmm_kaydet.Enabled = True
        btnkaydet.Enabled = True
        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True
        ' lbldurum marks the form's state: "y" here for a new record, and "-" in xacilisset.
        lbldurum.Text = "y"
        lv1.Items.Clear()
        Try
            ' Focusing the customer box starts the Enter chain and shows the F7 hint through
            ' cmbch_GotFocus. The Try keeps a failed focus from breaking the reset.
            cmbch.Focus()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Both cancel commands only lock the form through xacilisset. They do not clear fields or
    ''' lists.
    ''' </summary>
    Private Sub btnvazgec_Click(sender As Object, e As EventArgs) Handles btnvazgec.Click
        xacilisset()
    End Sub

    Private Sub cmm_vazgec_Click(sender As Object, e As EventArgs) Handles cmm_vazgec.Click
        xacilisset()
    End Sub

    Private Sub cmbch_GotFocus(sender As Object, e As EventArgs) Handles cmbch.GotFocus
        tl_mesaj.Text = "F7 > Cari Bul / Ekle"
    End Sub

    ''' <summary>
    ''' F7 opens frm_aracari and passes it "FATSAT" through its belirle.
    ''' </summary>
    Private Sub cmbch_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbch.KeyDown
        If e.KeyCode = Keys.F7 Then
            frm_aracari.Show() : frm_aracari.belirle("FATSAT")
        End If
    End Sub

    ''' <summary>
    ''' Enter moves on to txtaciklama. Leaving the box that way fires cmbch_LostFocus, which looks
    ''' up the customer. Escape closes the whole form.
    ''' </summary>
    Private Sub cmbch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbch.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : txtaciklama.Focus()
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True : Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Each Enter handler below moves focus to the next field and marks the key handled, so the key
    ''' does nothing else in the box.
    ''' </summary>
    Private Sub txtaciklama_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : txtaciklama2.Focus()
        End If
    End Sub

    Private Sub cmbplaka_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbplaka.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : txtozelkod.Focus()
        End If
    End Sub

    Private Sub txtozelkod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtozelkod.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : txtfatno.Focus()
        End If
    End Sub

    Private Sub txtfatno_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtfatno.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : txtiskonto.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only digits, Backspace and comma get through. For example, "12,5" can be typed, while a
    ''' period or minus sign is dropped. Enter is handled above, and this check then also marks it
    ''' handled because it is not a digit.
    ''' </summary>
    Private Sub txtiskonto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtiskonto.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : dttarih.Focus()
        End If

        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) AndAlso e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    Private Sub dttarih_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dttarih.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : dtvade.Focus()
        End If
    End Sub

    Private Sub dtvade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dtvade.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : cmbdepo.Focus()
        End If
    End Sub

    Private Sub cmbdepo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbdepo.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : cmbtip.Focus()
        End If
    End Sub

    Private Sub cmbtip_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbtip.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : cmbstok.Focus()
        End If
    End Sub

    Private Sub cmbstok_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbstok.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : txtmiktar.Focus()
        End If
    End Sub

    ''' <summary>
    ''' After the quantity, focus skips whichever of cmbbirim and txtkesafet is disabled and falls
    ''' through to txtbfiyat.
    ''' </summary>
    Private Sub txtmiktar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmiktar.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            If cmbbirim.Enabled = True Then
                cmbbirim.Focus()
            Else
                If txtkesafet.Enabled = True Then
                    txtkesafet.Focus()
                Else
                    txtbfiyat.Focus()
                End If
            End If

        End If
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) AndAlso e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbbirim_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbbirim.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : txtkesafet.Focus()
        End If
    End Sub

    Private Sub txtkesafet_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtkesafet.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : txtbfiyat.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) AndAlso e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtbfiyat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbfiyat.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : txtsatiskyuzde.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) AndAlso e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtsatiskyuzde_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtsatiskyuzde.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : txtkdvyuzde.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) AndAlso e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtkdvyuzde_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtkdvyuzde.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : btnekle.Focus()

        End If
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) AndAlso e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' txttutar also leads to the add button and uses the same digit, Backspace and comma filter.
    ''' </summary>
    Private Sub txttutar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : btnekle.Focus()

        End If
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ChrW(Keys.Back) AndAlso e.KeyChar <> "," Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The billing address boxes form their own chain: address, ilce, il, vd, vn, tc, and then the
    ''' update button.
    ''' </summary>
    Private Sub txtchadres_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtchadres.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : txtchilce.Focus()
        End If
    End Sub

    Private Sub txtchvd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtchvd.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : txtchvn.Focus()
        End If
    End Sub

    Private Sub txtchvn_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtchvn.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : txtchtc.Focus()
        End If
    End Sub

    Private Sub txtchtc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtchtc.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : btnfatbilgiguncelle.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The lookup runs every time the box loses focus with text in it, even when the text is
    ''' unchanged, so the plate list is rebuilt each time.
    ''' </summary>
    Private Sub cmbch_LostFocus(sender As Object, e As EventArgs) Handles cmbch.LostFocus
        If cmbch.Text <> "" Then
            bilgial_chk()
        End If
    End Sub
    ''' <summary>
    ''' Looks up the customer by exact name in tbl_chmst and copies its code, balance, discount,
    ''' vade data, group and billing address into the form. It then updates the info rows and the
    ''' plate list.
    ''' </summary>
    Sub bilgial_chk()
        Try
            cmd2S = New SqlCommand("Select * From tbl_chmst where ch_ad =@ch_ad", conS)
            cmd2S.Parameters.AddWithValue("@ch_ad", cmbch.Text)
            dread2S = cmd2S.ExecuteReader
            ' The result of Read is not checked. A name with no matching customer throws on the
            ' first field access, and the Catch resets the fields to defaults.
            dread2S.Read()
            lblchkod.Text = dread2S("ch_kod").ToString
            chbakiye = paraformat(dread2S("bakiyech").ToString, "2", True)
            ' Multiplying by 1 forces a numeric conversion. A null field gives empty text, the
            ' multiplication throws, and that also ends in the Catch.
            txtiskonto.Text = dread2S("ftraiskyuz").ToString * 1
            lblchvade.Text = dread2S("ftravade").ToString * 1
            lblvadeturu.Text = dread2S("vadetur").ToString
            lblvadegunu.Text = dread2S("vadegun").ToString
            lblchgrpint1.Text = dread2S("grpint").ToString * 1

            txtchadres.Text = dread2S("fat_adres").ToString
            txtchtc.Text = dread2S("tckimlik").ToString : txtchvd.Text = dread2S("vdaire").ToString : txtchvn.Text = dread2S("vno").ToString
            txtchil.Text = dread2S("fat_il").ToString
            txtchilce.Text = dread2S("fat_ilce").ToString
            lblchborcyuzde.Text = dread2S("vfisiskyuz").ToString * 1

            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            lblchkod.Text = "0"
            chbakiye = "0"
            lblchgrpint1.Text = "0"
            lblchvade.Text = "30"
            txtiskonto.Text = "0"
            lblvadeturu.Text = "1"
            txtchtc.Text = "" : txtchvd.Text = "" : txtchvn.Text = "" : txtchil.Text = "" : txtchilce.Text = ""
            txtchadres.Text = ""
            dread2S.Close() : cmd2S.Dispose()
        End Try
        ' This runs after both paths. For example, a vade of 30 shows "30 Gün" in row 2, and the
        ' fallback shows code "0" with balance "0".
        lvbilgi.Items(0).SubItems(1).Text = lblchkod.Text : lvbilgi.Items(1).SubItems(1).Text = chbakiye : lvbilgi.Items(2).SubItems(1).Text = lblchvade.Text & " Gün"
        ' The fallback code "0" is one character long, so a failed lookup leaves the plate list as
        ' it was.
        If Len(lblchkod.Text) > 1 Then
            cmbplaka.Items.Clear()
            cmbplaka.Items.Add("Plakasız")
            ' "Plakasız" stays as the first entry, ahead of anything cmb_yuklechplaka adds for
            ' this code.
            cmb_yuklechplaka(Me.cmbplaka, lblchkod.Text)
        End If

    End Sub

    Private Sub txtchilce_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtchilce.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : txtchil.Focus()
        End If
    End Sub

    Private Sub txtchil_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtchil.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True : txtchvd.Focus()
        End If
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        xyeniset()
    End Sub

    Private Sub cmm_yeni_Click(sender As Object, e As EventArgs) Handles cmm_yeni.Click
        xyeniset()
    End Sub

    ''' <summary>
    ''' The due date is recalculated only when the date picker loses focus. bilgial_chk does not
    ''' call vadehesapla itself.
    ''' </summary>
    Private Sub dttarih_LostFocus(sender As Object, e As EventArgs) Handles dttarih.LostFocus
        vadehesapla()
    End Sub
    ''' <summary>
    ''' Sets dtvade from dttarih according to lblvadeturu. Type 1 adds lblchvade days, type 2 uses
    ''' the payment day of the next month, and type 3 uses the last day of the invoice month. Any
    ''' other type leaves dtvade unchanged.
    ''' </summary>
    Sub vadehesapla()
        If lblvadeturu.Text * 1 = 1 Then
            ' For example, day 10 of a 31-day month plus 30 days gives day 9 of the next month.
            Try : dtvade.Value = dttarih.Value.AddDays(lblchvade.Text * 1) : Catch ex As Exception : End Try
        ElseIf lblvadeturu.Text * 1 = 2 Then
            ' For example, a payment day of 31 with an invoice in January: AddMonths(1) lands in
            ' February, so the day becomes 28, or 29 in a leap year. A payment day of 5 is padded
            ' to "05".
            aravadegun = Math.Min(lblvadegunu.Text * 1, Date.DaysInMonth(dttarih.Value.AddMonths(1).Year, dttarih.Value.AddMonths(1).Month))
            If Len(aravadegun) < 2 Then aravadegun = "0" & aravadegun
            biraysonrasi = dttarih.Value.AddMonths(1)
            aravadeay = biraysonrasi.Month.ToString
            If Len(aravadeay) < 2 Then aravadeay = "0" & aravadeay
            sonvade = aravadegun & "." & aravadeay & "." & biraysonrasi.Year.ToString
            ' The due date is built as a day.month.year string. A payment day the month lacks,
            ' such as 31 in February, was already limited to its last day.
            Try : dtvade.Value = sonvade : Catch ex As Exception : End Try
        ElseIf lblvadeturu.Text * 1 = 3 Then
            ' Day 0 of the following month is the last day of the invoice month. In the twelfth
            ' month, month 13 rolls into the next year's January, and day 0 steps back to the
            ' 31st.
            Dim Yeniay As Date : Yeniay = DateSerial(dttarih.Value.Year, dttarih.Value.Month + 1, 0)
            Try : dtvade.Value = Yeniay : Catch ex As Exception : End Try
        End If
    End Sub

    ''' <summary>
    ''' A code shorter than two characters, such as the default "0", means no customer was found, so
    ''' the update is refused.
    ''' </summary>
    Private Sub btnfatbilgiguncelle_Click(sender As Object, e As EventArgs) Handles btnfatbilgiguncelle.Click
        If Len(lblchkod.Text) < 2 Then MsgBox("C/H Seçimi !", MsgBoxStyle.Exclamation) : Exit Sub
        txtchadres.Text = Trim(txtchadres.Text) : txtchilce.Text = Trim(txtchilce.Text) : txtchil.Text = Trim(txtchil.Text) : txtchvd.Text = Trim(txtchvd.Text)
        txtchvn.Text = Trim(txtchvn.Text) : txtchtc.Text = Trim(txtchtc.Text)
        ' Empty text fields are stored as "-", and the numeric-like tc and vn fields as "0".
        If txtchadres.Text = "" Then txtchadres.Text = "-"
        If txtchil.Text = "" Then txtchil.Text = "-"
        If txtchilce.Text = "" Then txtchilce.Text = "-"
        'vd vn tck bos olabilir...
        If txtchtc.Text = "" Then txtchtc.Text = "0"
        If txtchvd.Text = "" Then txtchvd.Text = "-"
        If txtchvn.Text = "" Then txtchvn.Text = "0"

        ans = MsgBox(lblchkod.Text & " Kısa Kodlu Cari Hesaba Ait Fatura Bilgileri Güncelleniyor." + vbCrLf + "İşleme Devam Edilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = MsgBoxResult.No Then
            Exit Sub
        End If
        ' The button stays disabled while the update and its message box run, and is enabled again
        ' afterwards.
        btnfatbilgiguncelle.Enabled = False
        guncelle_chfatbil()
        btnfatbilgiguncelle.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes the six billing fields back to tbl_chmst for the customer in lblchkod. It matches on
    ''' the code rather than the name and uses the conR connection, not conS. A failure is passed to
    ''' xmesaj with the tag "UPT tbl_chmst FATBLG" and the error description.
    ''' </summary>
    Sub guncelle_chfatbil()
        b1sql = "UPDATE tbl_chmst SET tckimlik =@tckimlik,vno=@vno,vdaire=@vdaire,fat_il=@fat_il,fat_ilce=@fat_ilce,fat_adres=@fat_adres where ch_kod =@ch_kod"
        Try
            cmdR1 = New SqlCommand(b1sql, conR)
            cmdR1.Parameters.AddWithValue("@tckimlik", txtchtc.Text)
            cmdR1.Parameters.AddWithValue("@vno", txtchvn.Text)
            cmdR1.Parameters.AddWithValue("@vdaire", txtchvd.Text)
            cmdR1.Parameters.AddWithValue("@fat_il", txtchil.Text)
            cmdR1.Parameters.AddWithValue("@fat_ilce", txtchilce.Text)
            cmdR1.Parameters.AddWithValue("@fat_adres", txtchadres.Text)
            cmdR1.Parameters.AddWithValue("@ch_kod", lblchkod.Text)
            cmdR1.ExecuteNonQuery()
            MsgBox("Güncelleme Başarılı !", MsgBoxStyle.OkOnly)
        Catch ex As Exception
            xmesaj("UPT tbl_chmst FATBLG", Err.Description, False)
        End Try
    End Sub

End Class
