' Runs a card-based points-earning flow on a tabbed form. An operator reads a card number, the
' form loads the matching card row and campaign row, then collects payment type, product, receipt
' number and amount, computes points and saves one transaction. Form labels and class-level fields
' (extraYZD, MINalisVERIS, MAXalisVERIS, ozelurunmu, kackere, biladi, mm) carry state between the
' steps. The shared command/reader pairs cmd2R/dread2R and cmd2S/dread2S run on connection conS.
' The order matters: kartsorgula fills the card and campaign labels, stokbilgioku sets the price
' and percentage, litrehesaplama turns them into points, and btnkaydet1_Click recomputes and saves
' through profiskaydet.
Imports System.Data.SqlClient
Partial Public Class frm_vproislem
    Inherits Form

    ''' <summary>
    ''' Reads two autocon settings from an ini file under the startup folder. A read error is
    ''' swallowed and the fields keep their previous values. When manbton is "01" the new-points
    ''' button is disabled, so kartsorgula and Button3_Click send focus to btn_k1_online instead.
    ''' </summary>
    Sub otoayaroku()
        Try
            Dim MyIniFile As New ini(Application.StartupPath & "\ATI\SET\RalriLia.ini")
            butvarmi = MyIniFile.GetString("autocon", "manbton", "00")
            cchanvarmi = MyIniFile.GetString("autocon", "cchange", "00")
        Catch ex As Exception
        End Try

        If butvarmi = "01" Then
            btnyenipuan.Enabled = False
        Else
            btnyenipuan.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Shows today's date in long day-month-year-weekday form, then clears the card area.
    ''' </summary>
    Public Sub belirle()
        lbltarih1.Text = Now.ToString("dd MMMM yyyy dddd")
        yeniokuma()

    End Sub

    Private Sub btnkapat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı..", False)
        Me.Close()

    End Sub
    ''' <summary>
    ''' Puts the form back into the state kartsorgula treats as "no valid card": lblPCHKOD and
    ''' LabelASKART are "0". It also clears the campaign limits and extra percentage so values from
    ''' a previous card are not reused.
    ''' </summary>
    Sub yeniokuma()
        txtkartno.Text = ""

        Labelkrdurum.Text = "Pasif"

        LabelASKART.Text = "0"
        Labelfirmaad.Text = ""
        lblPCHKOD.Text = "0"
        extraYZD = "0"
        MINalisVERIS = "0"
        MAXalisVERIS = "0"
        Try
            txtkartno.Focus()
        Catch
        End Try


    End Sub

    Private Sub btnyeniokuma_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnyeniokuma.Click
        yeniokuma()

    End Sub

    Private Sub txtkartno_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtkartno.GotFocus
        tlmesaj.Text = "Kart Okutunuz.."
    End Sub

    ''' <summary>
    ''' Enter starts the card lookup. Any other key is blocked unless it is a digit, backspace or
    ''' comma (Chr(44)).
    ''' </summary>
    Private Sub txtkartno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkartno.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            kartsorgula()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ControlChars.Back Then
                If e.KeyChar <> Chr(44) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Normalises the typed number before lookup. Under 8 characters it is rejected, which also
    ''' keeps Substring(4,4) in range. Over 16 it is cut to 16. At exactly 14 the sub code is fixed
    ''' to "1952" and the last 12 characters are kept. At 15–16, e.g. "1234567890123456", the sub
    ''' code is "5678", the stored number is "123490123456" and the mask is "1234 XXXX 3456". At
    ''' 8–13 the stored number is the first 4 plus the last 4 characters.
    ''' </summary>
    Sub kartsorgula()
        txtkartno.Text = Trim(txtkartno.Text)


        If Len(txtkartno.Text) < 8 Then
            MsgBox("Geçersiz Kart !")
            Exit Sub
        End If

        If Len(txtkartno.Text) > 16 Then
            txtkartno.Text = txtkartno.Text.Substring(0, 16)
        End If
        If Len(txtkartno.Text) = 14 Then
            lblKARTsub.Text = "1952"
            txtkartno.Text = Microsoft.VisualBasic.Right(txtkartno.Text, 12)
            Labelkrkartno.Text = txtkartno.Text.Substring(0, 4) + " XXXX " + Microsoft.VisualBasic.Right(txtkartno.Text, 4)
        ElseIf Len(txtkartno.Text) > 14 Then

            lblKARTsub.Text = txtkartno.Text.Substring(4, 4)
            txtkartno.Text = txtkartno.Text.Substring(0, 4) + txtkartno.Text.Substring(8, 4) + Mid(txtkartno.Text, 13, 4)
            Labelkrkartno.Text = txtkartno.Text.Substring(0, 4) + " XXXX " + Microsoft.VisualBasic.Right(txtkartno.Text, 4)
        Else
            lblKARTsub.Text = txtkartno.Text.Substring(4, 4)
            Labelkrkartno.Text = txtkartno.Text.Substring(0, 4) + " XXXX " + Microsoft.VisualBasic.Right(txtkartno.Text, 4)
            txtkartno.Text = txtkartno.Text.Substring(0, 4) + Microsoft.VisualBasic.Right(txtkartno.Text, 4)

        End If
        kartbilgisioku(txtkartno.Text)
        ' A "0" in either code means kartbilgisioku found no row or the row lacks these values, so
        ' the form is reset.
        If lblPCHKOD.Text = "0" Or LabelASKART.Text = "0" Then
            MsgBox("Hatalı / Geçersiz Kart !", MsgBoxStyle.Exclamation)
            yeniokuma()
        Else
            ' The order follows the data flow: the picture path, group and stored number come from
            ' kartbilgisioku, and kampanyabilgioku needs lblKARTsub set above.
            resimgoster()
            extraYZD = get_pchgrp_yuzdesi(Labelpcgrup.Text)
            kartkullanimkontrol()
            kampanyabilgioku()
            ' lblKMPno is "0" only when kampanyabilgioku fell into its catch, for example when no
            ' campaign row matched the sub code.
            If lblKMPno.Text = "0" Then
                MsgBox("Kart Bulundu Ancak, Kart Bilgileriyle Eşleşen Bir Kampanya Tanımı Bulunamadı !", MsgBoxStyle.Exclamation)
            Else
                Try
                    TabC1.SelectedIndex = 1
                    If btnyenipuan.Enabled = True Then
                        btnyenipuan.Focus()
                    Else
                        btn_k1_online.Focus()
                    End If

                Catch
                End Try
            End If

        End If

    End Sub
    ''' <summary>
    ''' Loads the first tbl_prmmst row whose kartsub matches. When Read finds no row, accessing Item
    ''' throws and the catch marks the campaign as "0". The min/max purchase limits stay as strings
    ''' and are multiplied into numbers in btnkaydet1_Click.
    ''' </summary>
    Sub kampanyabilgioku()

        Try
            cmd2R = New SqlCommand("Select * From tbl_prmmst where kartsub = @kartsub", conS)
            cmd2R.Parameters.AddWithValue("@kartsub", lblKARTsub.Text)
            dread2R = cmd2R.ExecuteReader
            dread2R.Read()

            lb_kampad.Text = dread2R.Item("prom_ad").ToString
            lb_kampad2.Text = dread2R.Item("prom_ad").ToString
            lblKMPno.Text = dread2R.Item("prm_no").ToString
            lb_kamppuan.Text = dread2R.Item("puanlama").ToString
            lb_kamppuan2.Text = dread2R.Item("puanlama").ToString
            Labelggad.Text = dread2R.Item("giderkarti").ToString
            MINalisVERIS = dread2R.Item("minalisveris").ToString
            MAXalisVERIS = dread2R.Item("maxalisveris").ToString
            lblBLGyazdir.Text = dread2R.Item("belgeyazdirim").ToString
            dread2R.Close()
            cmd2R.Dispose()

        Catch ex As Exception
            lb_kampad.Text = "0"
            lblKMPno.Text = "0"
            dread2R.Close()
            cmd2R.Dispose()


        End Try

    End Sub
    ''' <summary>
    ''' Counts today's uses of the stored card number. A non-numeric count is forced to "0" so the
    ''' multiplication below gets a number. More than 3 uses, e.g. 4, sets the card status to
    ''' "İptal" through push_vprokart_durum; the lookup flow itself continues.
    ''' </summary>
    Sub kartkullanimkontrol()

        kackere = "0"
        kackere = get_pchkartkullanimsayi(txtkartno.Text, Date.Today.ToShortDateString)
        mm = rakamkontrol(kackere, False)
        If mm = 0 Then
            kackere = "0"
        End If

        If kackere * 1 > 3 Then
            push_vprokart_durum("İptal", txtkartno.Text)
        End If

    End Sub
    ''' <summary>
    ''' Loads the cardholder picture from the path read in kartbilgisioku. On any load failure the
    ''' picture is cleared and PanPic2 is shown instead.
    ''' </summary>
    Sub resimgoster()
        PanPic2.Visible = False
        Try
            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
            PictureBox1.Image = Image.FromFile(Labelresimyol.Text)
        Catch ex As Exception
            PictureBox1.Image = Nothing
            PanPic2.Visible = True
        End Try

    End Sub

    ''' <summary>
    ''' Fills the card labels from the first tbl_pchmst row with this card number. Labelekstra
    ''' (proinc) later serves as the special-product percentage. A non-zero LabelDOGRUDAN (ozelkod2)
    ''' switches litrehesaplama to divisor mode. On any error the catch restores the "invalid card"
    ''' values checked by kartsorgula. An aciklama longer than 3 characters is shown as a notice.
    ''' </summary>
    Sub kartbilgisioku(ByVal kartno_ As String)
        lblPCHKOD.Text = "0"

        Try
            cmd2R = New SqlCommand("Select * From tbl_pchmst where kartno = @kartno", conS)
            cmd2R.Parameters.AddWithValue("@kartno", kartno_)
            dread2R = cmd2R.ExecuteReader
            dread2R.Read()

            Labelfirmaad.Text = dread2R.Item("pch_ad").ToString
            Labelkrdurum.Text = dread2R.Item("kartDURUM").ToString
            lblPCHKOD.Text = dread2R.Item("pch_kod").ToString
            Labelkrkullanici.Text = dread2R.Item("pch_ad").ToString
            Labelekstra.Text = dread2R.Item("proinc").ToString
            Labelkrsonislem.Text = dread2R.Item("sonprkfat").ToString
            Labelkrtip.Text = dread2R.Item("karttipi").ToString
            Labelresimyol.Text = dread2R.Item("pcresimyol").ToString
            Labelpcgrup.Text = dread2R.Item("pch_grp").ToString
            Labelpctelefon.Text = dread2R.Item("pcevtel").ToString
            Labelpcgsm.Text = dread2R.Item("pcgsm").ToString
            Labelpcmeslek.Text = dread2R.Item("pcmeslek").ToString
            Labelplaka.Text = dread2R.Item("pcplaka").ToString
            labelpchpuan.Text = paraformat(dread2R.Item("pcpubakiye").ToString, "2", False)
            Labelfirmaad.Text = dread2R.Item("pch_ad").ToString
            LabelASKART.Text = dread2R.Item("asilkart").ToString
            LabelDOGRUDAN.Text = dread2R.Item("ozelkod2").ToString
            If Len(dread2R.Item("aciklama").ToString) > 3 Then MsgBox(dread2R.Item("aciklama").ToString, MsgBoxStyle.Information, "Yönetim Uyarısı!")

            dread2R.Close()
            cmd2R.Dispose()

        Catch ex As Exception
            Labelkrdurum.Text = "Pasif"

            LabelASKART.Text = "0"

            Labelfirmaad.Text = ""
            lblPCHKOD.Text = "0"
            dread2R.Close()
            cmd2R.Dispose()

        End Try
    End Sub
    Private Sub btn_k1_geri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_k1_geri.Click
        TabC1.SelectedIndex = 0
        yeniokuma()
    End Sub

    Private Sub txtkartno_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtkartno.TextChanged

    End Sub

    ''' <summary>
    ''' Moves to the card details tab with the same focus rule kartsorgula uses.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TabC1.SelectedIndex = 1
        If btnyenipuan.Enabled = True Then
            btnyenipuan.Focus()
        Else
            btn_k1_online.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Prepares the earning tab. It reloads the product list for the campaign, stamps the time and
    ''' creates a new document number. It then requires a status starting with "Ak" and a campaign
    ''' number of at least 2 characters. Labelyenipuan starts equal to the current balance until
    ''' litrehesaplama adds points.
    ''' </summary>
    Private Sub btnyenipuan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyenipuan.Click
        Combostok.Items.Clear()

        cmb_VPROyukleakrstok(Combostok, lblKMPno.Text)


        Labeltarih.Text = Now.ToString.Substring(0, 16)
        Labelbelgeno.Text = belgenoolustur()
        Labelekpukart.Text = "0"
        If Labelkrdurum.Text.Substring(0, 2) <> "Ak" Then
            MsgBox("Sadece Aktif Kartlar İşlem Yapabilir !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Len(lblKMPno.Text) < 2 Then
            tlmesaj.Text = "Uygun Kampanya Bulunamadı !"
            Exit Sub
        End If

        Labelmiktar.Text = "0"
        Labelbfiyat.Text = "0"
        Labelislempuan.Text = "0"
        Labelextrapuan.Text = "0"
        Labelekpukart.Text = "0"
        Labelyenipuan.Text = labelpchpuan.Text

        TabC1.SelectedIndex = 2
        Try
            Comboodeme.Focus()
        Catch

        End Try

    End Sub


    Private Sub Comboodeme_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Comboodeme.GotFocus
        Label6.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Enter moves focus along the entry chain Comboodeme → Combostok → txtykasano → txttutar →
    ''' btnkaydet1. Each field's label turns red on focus and black when focus leaves.
    ''' </summary>
    Private Sub Comboodeme_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Comboodeme.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Combostok.Focus()
        End If
    End Sub

    Private Sub Combostok_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combostok.GotFocus
        Label13.ForeColor = Color.Red
    End Sub

    Private Sub Combostok_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Combostok.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtykasano.Focus()

        End If
    End Sub

    Private Sub txtykasano_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtykasano.GotFocus
        Label16.ForeColor = Color.Red
    End Sub

    Private Sub txtykasano_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtykasano.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txttutar.Focus()

        End If
    End Sub

    Private Sub txttutar_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttutar.GotFocus
        Label18.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Besides moving to the save button on Enter, this allows only digits, backspace and comma in
    ''' the amount.
    ''' </summary>
    Private Sub txttutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet1.Focus()

        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ControlChars.Back Then
                If e.KeyChar <> Chr(44) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub Comboodeme_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Comboodeme.LostFocus
        Label6.ForeColor = Color.Black
    End Sub

    Private Sub Combostok_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combostok.LostFocus

        Label13.ForeColor = Color.Black
        ' Price and percentage are fetched only when the product box loses focus. The percentage
        ' depends on the payment type at that moment, so changing the payment type afterwards has
        ' no effect until the product box is left again.
        If Combostok.Text <> "" Then stokbilgioku()

    End Sub
    ''' <summary>
    ''' Runs two lookups. The first takes the product code and sale price from the product row with
    ''' this name. The second reads the campaign detail row for this campaign and product:
    ''' "NRM"/"OZL" sets ozelurunmu, and the column matching Nakit, Kredi Kartı or Veresiye sets
    ''' lblYUZDE. Any other payment text or flag value leaves the previous value in place. A failed
    ''' lookup sets the code, price or percentage to "0".
    ''' </summary>
    Sub stokbilgioku()

        Try
            cmd2S = New SqlCommand("Select * From tbl_akrstk where stk_ad = @stk_ad", conS)
            cmd2S.Parameters.AddWithValue("@stk_ad", Combostok.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()

            lblstkkod.Text = dread2S.Item("stk_kod").ToString

            Labelbfiyat.Text = paraformat(dread2S.Item("satisfiyat1").ToString, "2", True)
            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            lblstkkod.Text = "0"

            Labelbfiyat.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()

        End Try

        Try
            cmd2S = New SqlCommand("Select * From tbl_prmdet where prm_no = @prm_no and stk_ad = @stk_ad", conS)
            cmd2S.Parameters.AddWithValue("@prm_no", lblKMPno.Text)
            cmd2S.Parameters.AddWithValue("@stk_ad", Combostok.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()

            If dread2S.Item("ozelurun").ToString = "NRM" Then
                ozelurunmu = False
            ElseIf dread2S.Item("ozelurun").ToString = "OZL" Then
                ozelurunmu = True
            End If
            If Comboodeme.Text = "Nakit" Then
                lblYUZDE.Text = dread2S.Item("nakityzd").ToString
            ElseIf Comboodeme.Text = "Kredi Kartı" Then
                lblYUZDE.Text = dread2S.Item("krediyzd").ToString
            ElseIf Comboodeme.Text = "Veresiye" Then
                lblYUZDE.Text = dread2S.Item("vereyzd").ToString
            End If

            dread2S.Close()
            cmd2S.Dispose()


        Catch ex As Exception

            lblYUZDE.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try

    End Sub


    Private Sub txtykasano_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtykasano.LostFocus

        Label16.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Leaving the amount field recomputes quantity and points.
    ''' </summary>
    Private Sub txttutar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttutar.LostFocus
        Label18.ForeColor = Color.Black
        litrehesaplama()
    End Sub

    ''' <summary>
    ''' Quantity is amount ÷ price, e.g. 500 ÷ 25 = 20.000. In TTR mode with rate 2 and extraYZD 10,
    ''' points are 500/100*2 = 10.00 and extra is 10*10/100 = 1.00. In MKT mode points equal the
    ''' quantity (20) and extra is 20*10/100 = 2. A zero amount, price or rate zeroes the results
    ''' and stops.
    ''' </summary>
    Sub litrehesaplama()

        mm = rakamkontrol(txttutar.Text, False)
        If mm = 0 Then
            txttutar.Text = "0"

            Labelmiktar.Text = "0"
            Labelislempuan.Text = "0"
            Labelextrapuan.Text = "0"
            Labelekpukart.Text = "0"

            Exit Sub
        End If
        mm = rakamkontrol(Labelbfiyat.Text, False)
        If mm = 0 Then

            Labelmiktar.Text = "0"
            Labelislempuan.Text = "0"
            Labelextrapuan.Text = "0"
            Labelekpukart.Text = "0"

            Exit Sub
        End If


        Labelmiktar.Text = paraformat(CStr(txttutar.Text * 1 / Labelbfiyat.Text * 1), "3", False)

        mm = rakamkontrol(extraYZD, False)
        If mm = 0 Then
            extraYZD = "0"
        End If
        mm = rakamkontrol(lblYUZDE.Text, False)
        If mm = 0 Then
            lblYUZDE.Text = "0"
        End If

        If lblYUZDE.Text * 1 = 0 Then
            MsgBox("Geçersiz Ürün Seçimi !", MsgBoxStyle.Exclamation)
            Labelislempuan.Text = "0"
            Labelextrapuan.Text = "0"
            Labelekpukart.Text = "0"

            Exit Sub
        End If

        mm = rakamkontrol(LabelDOGRUDAN.Text, False)
        If mm = 0 Then
            LabelDOGRUDAN.Text = "0"
        End If
        ' When LabelDOGRUDAN is non-zero, points are quantity ÷ LabelDOGRUDAN, e.g. 20 ÷ 4 = 5.00.
        ' That branch leaves Labelextrapuan as it was.
        If LabelDOGRUDAN.Text * 1 = 0 Then
            If lb_kamppuan.Text.Substring(0, 3) = "TTR" Then
                Labelislempuan.Text = (txttutar.Text * 1 / 100) * lblYUZDE.Text
                Labelislempuan.Text = paraformat(Labelislempuan.Text, "2", True)
                Labelextrapuan.Text = (Labelislempuan.Text * 1 / 100) * extraYZD * 1
                Labelextrapuan.Text = paraformat(Labelextrapuan.Text, "2", True)
            ElseIf lb_kamppuan.Text.Substring(0, 3) = "MKT" Then
                Labelislempuan.Text = Labelmiktar.Text
                Labelextrapuan.Text = (Labelislempuan.Text * 1 / 100) * extraYZD * 1
                Labelislempuan.Text = paraformat(Labelislempuan.Text, "2", True)
            End If
        Else
            Labelislempuan.Text = (Labelmiktar.Text * 1) / (LabelDOGRUDAN.Text * 1)
            Labelislempuan.Text = paraformat(Labelislempuan.Text, "2", True)
        End If
        ' Special products add a percentage of the points from the card's proinc value, e.g. 10 *
        ' 5 / 100 = 0.50.
        If ozelurunmu = True Then
            Labelekpukart.Text = (Labelislempuan.Text * 1 / 100) * (Labelekstra.Text * 1)
            Labelekpukart.Text = paraformat(Labelekpukart.Text, "2", True)
        Else
            Labelekpukart.Text = "0"
        End If
        ' The new balance is points plus the current balance plus extra plus special-product
        ' points.
        Labelyenipuan.Text = (Labelislempuan.Text * 1) + (labelpchpuan.Text * 1) + (Labelextrapuan.Text * 1) + (Labelekpukart.Text * 1)

        Labelyenipuan.Text = paraformat(Labelyenipuan.Text, "2", True)

    End Sub

    ''' <summary>
    ''' Recomputes before saving so the stored points match the current inputs. An empty or
    ''' 1-character receipt number is replaced by a generated one. The amount must lie within the
    ''' campaign limits; for example, a maximum of "0" rejects any positive amount. The button is
    ''' disabled before saving to block a second submit and re-enabled only when the save fails.
    ''' </summary>
    Private Sub btnkaydet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet1.Click
        If Combostok.Text = "" Or Len(lblstkkod.Text) < 1 Then
            MsgBox("Stok Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        litrehesaplama()
        mm = rakamkontrol(Labelislempuan.Text, False)
        If mm = 0 Then
            Labelislempuan.Text = "0"
            MsgBox("İşlem sonucu Puan Kazanımı Yok !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        txtykasano.Text = Trim(txtykasano.Text)
        If Len(txtykasano.Text) < 2 Then txtykasano.Text = belgenoolustur()
        If Len(txtykasano.Text) < 6 Then txtykasano.Text = Microsoft.VisualBasic.Right(txtykasano.Text, 6)

        If txttutar.Text * 1 < MINalisVERIS * 1 Then
            MsgBox("İşlem Tutarı Yetersiz !")
            Exit Sub
        End If
        If txttutar.Text * 1 > MAXalisVERIS * 1 Then
            MsgBox("İşlem Tutarı İzin Verilenden Yüksek !")
            Exit Sub
        End If

        biladi = ""
        biladi = My.Computer.Name.ToString
        If biladi = "" Then biladi = "Win"
        btnkaydet1.Enabled = False
        profiskaydet()
    End Sub

    ''' <summary>
    ''' Clears intsave_vpro_islem before calling save_vpro_islem; if it is still 0 afterwards, the
    ''' save is treated as failed. The saved points are the sum of transaction, extra and
    ''' special-product points. The description carries the machine name and the last 4 characters
    ''' of the stored card number.
    ''' </summary>
    Sub profiskaydet() 'Para Puan Kazanımı Yap
        intsave_vpro_islem = 0
        save_vpro_islem(lblPCHKOD.Text,
                   LabelASKART.Text,
                   Labelkrkullanici.Text,
                   Labeltarih.Text,
                   Labelbelgeno.Text, "Yeni İşlem (" & biladi & ") " & Microsoft.VisualBasic.Right(txtkartno.Text, 4), "0",
                    Labelislempuan.Text * 1 + Labelextrapuan.Text * 1 + Labelekpukart.Text * 1, "Puan Kazanma",
                   lblstkkod.Text, Combostok.Text, Labelmiktar.Text, Labelbfiyat.Text, txttutar.Text,
                   lblKMPno.Text, lb_kampad.Text, Labelplaka.Text, 0, biladi, "0", txtykasano.Text, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text)
        If intsave_vpro_islem = 0 Then
            MsgBox("Kayıt Başarısız !" & ControlChars.NewLine & "Lütfen Sistem Yöneticinize Başvurunuz.", MsgBoxStyle.Exclamation)
            btnkaydet1.Enabled = True

        Else
            ' A receipt is printed only when the campaign's belgeyazdirim value is "E".
            If lblBLGyazdir.Text = "E" Then puankazanyazdir(Labelbelgeno.Text)

            TabC1.SelectedIndex = 0
            yeniokuma()
        End If

    End Sub
    ''' <summary>
    ''' Opens the report form, then loads the points-earning receipt for the document number.
    ''' </summary>
    Sub puankazanyazdir(ByVal belgeno_ As String)

        frm_report2.Show()

        frm_report2.fis_vpropuan(belgeno_)
    End Sub
    ''' <summary>
    ''' Same as puankazanyazdir but loads the points-usage receipt.
    ''' </summary>
    Sub puankullanyazdir(ByVal belgeno_ As String)

        frm_report2.Show()

        frm_report2.fis_vpropuanKLN(belgeno_)
    End Sub

    ''' <summary>
    ''' Loads the transaction list and lets pending UI messages run before switching to the list
    ''' tab.
    ''' </summary>
    Private Sub btnislemliste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnislemliste.Click
        vprofisleriyukle()
        Application.DoEvents()
        TabC1.SelectedIndex = 3
    End Sub
End Class
