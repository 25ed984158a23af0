' Collects payment for a sale or refund amount that frm_mavarsatis hands over through belirle,
' which fills the labels and picks the mode. Tab 0 chooses a path: tab 1 is "Nakit", tab 2 is
' "Kredi Kartı" with a POS account and criterion, and tab 3 is "C/H Veresiye" against a current
' account. LostFocus lookups read SQL rows through the shared conS, cmd2S and dread2S and copy the
' values into labels, which the save buttons read back later. Each save calls save_mrk_detay and
' then the matching push_mrk_master routine, reports to frm_mavarsatis.satistamamlamaislemleri and
' closes the form, so belirle must run first.
Imports System.Data.SqlClient


Public Class frm_mavarsatson
    ''' <summary>
    ''' Due date of the card payment: today plus the criterion's vade days, set in btnkktkaydet.
    ''' </summary>
    Dim posvade As DateTime
    ''' <summary>
    ''' Screen number from belirle, passed back through CInt when a payment completes, so it must
    ''' hold an integer string.
    ''' </summary>
    Dim GLEKRANNO As String

    Private Sub frm_mavarsatson_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 368
        Me.Height = 318
    End Sub
    Sub belirle(ByVal rakkam_ As String, ByVal kasa_ As String, ByVal prskod_ As String, ByVal personelad_ As String, ByVal vrdidsi_ As String, ByVal satisiade_ As String, ByVal ekranno_ As String)
        lbltutar.Text = rakkam_
        lblvrdid.Text = vrdidsi_
        lblvkasa.Text = kasa_
        lblvprskod.Text = prskod_
        lblvprsad.Text = personelad_
        lblsatiade.Text = satisiade_
        GLEKRANNO = ekranno_
        ' A first character of "İ" or "I" selects refund mode, where only the cash path stays
        ' enabled. satisiade_ must be non-empty, or Substring throws.
        If lblsatiade.Text.Substring(0, 1) = "İ" Or lblsatiade.Text.Substring(0, 1) = "I" Then
            Label2.Text = "İade :"
            btnnakit.Text = "Nakit İade"
            btnkkt.Enabled = False
            btnvrsye.Enabled = False
        Else
            ' Outside refund mode, a serial number longer than two characters in MDI1's combo box
            ' triggers frm_mavarsatis.INPOS_SATISBASLAT.
            If Len(MDI1.EcrSerialNoComboBox.Text) > 2 Then
                frm_mavarsatis.INPOS_SATISBASLAT()
            End If
            Label2.Text = "Alınan :"
            btnnakit.Text = "Nakit Ödeme"
            btnkkt.Enabled = True
            btnvrsye.Enabled = True
        End If
        cmbkriter.Items.Clear()
        cmbpos.Items.Clear()
        ' POS accounts are reloaded on each call. The criteria list stays empty until
        ' cmbpos_LostFocus fills it for the chosen account.
        cmb_yuklebnkPOShesap(cmbpos)
        Try
            btnnakit.Focus()
        Catch ex As Exception
        End Try


    End Sub
    Sub durumveresiye()
        TabC1.SelectedIndex = 3
        Try
            cmbch.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Sub durumkkt()
        TabC1.SelectedIndex = 2
        Try
            cmbpos.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Sub durumnakit()
        TabC1.SelectedIndex = 1
        ' The cash tab starts with the full amount received and zero change, so confirming without
        ' typing records the exact total.
        txtalinan.Text = lbltutar.Text
        txtkalan.Text = "0"
        Try
            txtalinan.Focus()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnvazgec_Click(sender As Object, e As EventArgs) Handles btnvazgec.Click
        Me.Close()
    End Sub

    Private Sub btnnakgeri_Click(sender As Object, e As EventArgs) Handles btnnakgeri.Click
        TabC1.SelectedIndex = 0
    End Sub

    Private Sub txtalinan_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtalinan.KeyPress
        ' Enter moves to the confirm button. It is marked handled here, so the filter below does
        ' not need to let it through.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnnaktamam.Focus()
        End If
        ' Only digits, backspace and comma pass. KeyPress does not see pasted text, which is why
        ' LostFocus checks the value again.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(8) Then
                If Not e.KeyChar = ","c Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtalinan_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtalinan.LostFocus
        ' The code treats mm = 0 as rakamkontrol rejecting the text, and resets the box to "0".
        mm = rakamkontrol(txtalinan.Text, False)
        If mm = 0 Then txtalinan.Text = "0"
        ' Change is received minus total, using VB's string-to-number conversion. For example, 100
        ' received against 85,50 gives 14,5, which paraformat then formats with "2".
        txtkalan.Text = (txtalinan.Text * 1) - (lbltutar.Text * 1)
        txtkalan.Text = paraformat(txtkalan.Text, "2", True)

    End Sub

    Private Sub btnnakit_Click(sender As Object, e As EventArgs) Handles btnnakit.Click
        durumnakit()
    End Sub

    Private Sub btnnaktamam_Click(sender As Object, e As EventArgs) Handles btnnaktamam.Click
        ' Disabled first so a second click cannot save again. It is re-enabled only on failure.
        btnnaktamam.Enabled = False
        If lblsatiade.Text.Substring(0, 1) = "S" Then
            lblislemid.Text = "S" & sidolustur()          'siparişten satış ödeme 
        ElseIf lblsatiade.Text.Substring(0, 1) = "I" Or lblsatiade.Text.Substring(0, 1) = "İ" Then
            lblislemid.Text = "I" & sidolustur() 'devir anı iade
        End If
        ' Reset so a value left from an earlier save cannot hide a failure; a value still at 0
        ' after the call counts as failed.
        int_save_mrk_detay = 0
        ' Cash row: type "Nakit", POS and account fields "0", due date today, timestamp from the
        ' first 16 characters of Now.ToString, and text "Nakit " plus the sale/refund label.
        save_mrk_detay(lblvrdid.Text, lblvkasa.Text, lblislemid.Text, lblsatiade.Text, "0", "0", "0", "Nakit", "0", lblvprskod.Text, lblvprsad.Text, "0", "0", lbltutar.Text, "0", "0", DateTime.Today.ToShortDateString, "0", "0", Now.ToString.Substring(0, 16), "Nakit " & lblsatiade.Text)
        If int_save_mrk_detay = 0 Then
            MsgBox("Kayıt Başarısız !" & vbNewLine & "Daha Fazla Bilgi İçin Log Dosyalarını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation, "Hata !")
            btnnaktamam.Enabled = True
            Exit Sub
        End If
        ' Runs only after the detail row is saved. The key is the kasa label text followed
        ' directly by the vrdid label text.
        push_mrk_masterNAKIT(lblvkasa.Text & lblvrdid.Text)
        ' The sale form receives the type, id, amount and screen number, then this form closes.
        frm_mavarsatis.satistamamlamaislemleri("Nakit", lblislemid.Text, lbltutar.Text, CInt(GLEKRANNO))
        Me.Close()
    End Sub

    Private Sub btnkkt_Click(sender As Object, e As EventArgs) Handles btnkkt.Click
        durumkkt()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TabC1.SelectedIndex = 0
    End Sub

    Private Sub cmbpos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbpos.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbkriter.Focus()
        End If
    End Sub
    Private Sub cmbkriter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkriter.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkktkaydet.Focus()
        End If
    End Sub

    Private Sub cmbpos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbpos.LostFocus
        ' An empty selection skips the lookup. The lookup's fallback "0" still has length 1, so
        ' criteria are then loaded for code "0".
        If Not cmbpos.Text = "" Then
            hesappbilgial()
            If Len(lblhesapkod.Text) > 0 Then
                cmbkriter.Items.Clear()
                cmb_yuklebnkPOSKriter(cmbkriter, lblhesapkod.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads hsp_kod from the first tbl_bnkhsp row whose hsp_ad equals the chosen POS name. With no
    ''' matching row, reading the column throws and the code becomes "0".
    ''' </summary>
    Sub hesappbilgial()
        Try
            cmd2S = New SqlCommand("Select * From tbl_bnkhsp where hsp_ad = @hsp_ad", conS)
            cmd2S.Parameters.AddWithValue("@hsp_ad", cmbpos.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblhesapkod.Text = dread2S("hsp_kod").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblhesapkod.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    Private Sub cmbkriter_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbkriter.LostFocus
        If Not cmbkriter.Text = "" Then
            POSkriterbilgial()
        End If
    End Sub

    ''' <summary>
    ''' Reads vade and satkom for the POS code and criterion. When no row is found, both become "0",
    ''' which gives a due date of today and no commission.
    ''' </summary>
    Sub POSkriterbilgial()
        Try
            cmd2S = New SqlCommand("Select * From tbl_bnkposdkrt where poskod = @poskod and kriter = @kriter", conS)
            cmd2S.Parameters.AddWithValue("@poskod", lblhesapkod.Text)
            cmd2S.Parameters.AddWithValue("@kriter", cmbkriter.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblvade.Text = dread2S("vade").ToString
            lblkomyuzde.Text = dread2S("satkom").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblvade.Text = "0"
            lblkomyuzde.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    Private Sub btnkktkaydet_Click(sender As Object, e As EventArgs) Handles btnkktkaydet.Click
        If cmbpos.Text = "" Or cmbkriter.Text = "" Then
            MsgBox("Pos ve/veya Kriter Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Values that are not numbers become "0", so the date and commission arithmetic below gets
        ' numbers.
        mm = rakamkontrol(lblkomyuzde.Text, False)
        If mm = 0 Then lblkomyuzde.Text = "0"
        mm = rakamkontrol(lblvade.Text, False)
        If mm = 0 Then lblvade.Text = "0"
        Try
            ' For example, vade 30 gives today plus 30 days. A value that AddDays rejects falls
            ' back to today.
            posvade = DateTime.Today.AddDays(lblvade.Text * 1)
        Catch ex As Exception
            posvade = DateTime.Today
        End Try

        lblislemid.Text = "K" & sidolustur()  'kredi kartı
        btnkktkaydet.Enabled = False
        int_save_mrk_detay = 0
        ' Commission is amount / 100 * satkom. For example, 200 at 1,5 gives 3. The POS code fills
        ' two argument positions and posvade is the due date.
        save_mrk_detay(lblvrdid.Text, lblvkasa.Text, lblislemid.Text, lblsatiade.Text, "0", "0", "0", "Kredi Kartı", lblhesapkod.Text, lblvprskod.Text, lblvprsad.Text, "0", "0", lbltutar.Text, lblhesapkod.Text, (lbltutar.Text * 1) / 100 * lblkomyuzde.Text, posvade.ToShortDateString, "0", "0", Now.ToString.Substring(0, 16), "KKT " & lblsatiade.Text)
        If int_save_mrk_detay = 0 Then
            MsgBox("Kayıt Başarısız !" & vbNewLine & "Daha Fazla Bilgi İçin Log Dosyalarını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation, "Hata !")
            btnkktkaydet.Enabled = True
            Exit Sub
        End If

        ' Same order as the cash path: master push only after a successful detail save, then
        ' completion and close.
        push_mrk_masterKKT(lblvkasa.Text & lblvrdid.Text)
        frm_mavarsatis.satistamamlamaislemleri("Kredi Kartı", lblislemid.Text, lbltutar.Text, CInt(GLEKRANNO))
        Me.Close()

    End Sub

    Private Sub cmbkriter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbkriter.SelectedIndexChanged

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        TabC1.SelectedIndex = 0
    End Sub

    Private Sub btnvrsye_Click(sender As Object, e As EventArgs) Handles btnvrsye.Click
        durumveresiye()
    End Sub

    Private Sub cmbch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbch.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnvkaydet.Focus()
        End If
    End Sub

    ''' <summary>
    ''' belirle never loads the account list, so this button is what fills cmbch through
    ''' cmb_yuklechkmstMVRSYE.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        cmbch.Items.Clear()
        cmb_yuklechkmstMVRSYE(cmbch)
        Try
            cmbch.Focus()
        Catch ex As Exception
        End Try


    End Sub
    Private Sub cmbch_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbch.LostFocus
        If Not cmbch.Text = "" Then
            bilgial_chk()
        End If
    End Sub
    ''' <summary>
    ''' Loads code, balance, grpint and available limit, where the limit is vfislimit minus
    ''' bakiyech; 5000 and 1200 give 3800. lblchfisvade becomes 1 on success and 0 on failure.
    ''' </summary>
    Sub bilgial_chk()
        Try
            cmd2S = New SqlCommand("Select * From tbl_chmst where ch_ad = @ch_ad", conS)
            cmd2S.Parameters.AddWithValue("@ch_ad", cmbch.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblchkod1.Text = dread2S("ch_kod").ToString
            lblchbakiye1.Text = paraformat(dread2S("bakiyech").ToString, "2", True)
            lblchgrpint1.Text = CDbl(dread2S("grpint").ToString)
            lblchfisvade.Text = CDbl(1)
            lblchkulllimit.Text = (CDbl(dread2S("vfislimit").ToString)) - CDbl(dread2S("bakiyech").ToString)
            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            ' When no row is found, the code becomes "0", which btnvkaydet rejects, and the limit
            ' becomes 1.
            lblchfisvade.Text = "0"
            lblchkod1.Text = "0"
            lblchbakiye1.Text = "0"
            lblchgrpint1.Text = "0"
            lblchkulllimit.Text = CDbl(1)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        ' Runs on both paths, so the limit is always shown formatted.
        lblchkulllimit.Text = paraformat(lblchkulllimit.Text, "2", True)
    End Sub

    Private Sub btnvkaydet_Click(sender As Object, e As EventArgs) Handles btnvkaydet.Click
        ' "0" matches the lookup fallback, so a name not found in tbl_chmst cannot be saved.
        If lblchkod1.Text = "" Or lblchkod1.Text = "0" Or cmbch.Text = "" Then
            MsgBox("C/H Seçimi !", MsgBoxStyle.Exclamation)
        Else
            ' With a limit of 3800, an amount of 4000 stops here. An amount equal to the limit
            ' passes.
            If lbltutar.Text * 1 > lblchkulllimit.Text * 1 Then
                MsgBox("Yetersiz Limit !", MsgBoxStyle.Exclamation)
            Else
                btnvkaydet.Enabled = False
                lblislemid.Text = "V" & sidolustur()  'Veresiye
                int_save_mrk_detay = 0
                ' Account code and name are passed, POS fields are "0" and the due date is today.
                ' The rest follows the cash path.
                save_mrk_detay(lblvrdid.Text, lblvkasa.Text, lblislemid.Text, lblsatiade.Text, "0", "0", "0", "C/H Veresiye", "0", lblvprskod.Text, lblvprsad.Text, lblchkod1.Text, cmbch.Text, lbltutar.Text, "0", "0", DateTime.Today.ToShortDateString, "0", "0", Now.ToString.Substring(0, 16), "VRS " & lblsatiade.Text)
                If int_save_mrk_detay = 0 Then
                    MsgBox("Kayıt Başarısız !" & vbNewLine & "Daha Fazla Bilgi İçin Log Dosyalarını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation, "Hata !")
                    btnvkaydet.Enabled = True
                    Exit Sub
                End If

                push_mrk_masterVRS(lblvkasa.Text & lblvrdid.Text)
                frm_mavarsatis.satistamamlamaislemleri("C/H Veresiye", lblislemid.Text, lbltutar.Text, CInt(GLEKRANNO))
                Me.Close()

            End If
        End If

    End Sub
End Class
