''' <summary>
''' Runs five cheque operations from one tabbed form: collection ("Evrak Tahsilatı"), takas,
''' collection from takas, ciro and payment. A caller first runs belirle to pick the tab and fill
''' the labels with the cheque's id, number, due date, amount and account codes. Each save handler
''' reads the cheque from those labels rather than from parameters. Each save validates its inputs,
''' builds yenitarih from the chosen date plus the current clock, and disables its button. It then
''' calls the shared posting routines in a fixed order, refreshes frm_cksntliste if shown, closes
''' frm_cksntyeni if shown, and closes itself.
''' </summary>
Public Class frm_cksn_islem
    ''' <summary>
    ''' Fixes the window size and fills every combo once, so each tab finds its lists ready
    ''' whichever one belirle selects.
    ''' </summary>
    Private Sub frm_cksn_islem_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.Width = 430
        Me.Height = 352

        cmbgider.Items.Clear()
        cmb_ggyukle_gider(cmbgider)
        cmbgidertak.Items.Clear()
        cmb_ggyukle_gider(cmbgidertak)
        cmbkasa.Items.Clear()
        cmb_yukleKasa(cmbkasa)

        cmbbankahsp.Items.Clear()
        cmb_yuklebnkhesap(cmbbankahsp)

        ' The bank entry goes in first with a leading "*", ahead of the cash boxes; btnkaydetodeme
        ' tells bank from cash only by that first character, so no cash box name should start with
        ' "*".
        cmbodeyer.Items.Clear()
        cmbodeyer.Items.Add("* Banka Hesabı")
        cmb_yukleKasa(cmbodeyer)

        ' Seeds the hidden clock picker; each save sets it to Now again before building yenitarih.
        Try
            dtsaat.Value = Now
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Must be called after the form is created and before any save, because the save handlers read
    ''' every cheque value from the labels set here. istip_ 0 to 4 picks the tab, title and first
    ''' focused control; any other value only sets the tab index and labels.
    ''' </summary>
    Sub belirle(ByVal istip_ As Int32, ByVal chkod_ As String, ByVal chad_ As String, ByVal cekno_ As String, ByVal cekvade_ As String, ByVal cekids_ As String, ByVal cektutar_ As String, ByVal tkshspno_ As String, ByVal hspkod_ As String)
        TabControl1.SelectedIndex = istip_
        lblcekid.Text = cekids_
        lblchad.Text = chad_
        lblchkod.Text = chkod_
        lblcekno.Text = cekno_
        lblvade.Text = cekvade_
        lbltutar.Text = cektutar_
        lbltkshesapkod.Text = tkshspno_
        lblhspkod.Text = hspkod_
        ' Only the collection path resets its expense field here; the takas-collection path
        ' instead turns an empty txttakmasraf into "0" at save time.
        If istip_ = 0 Then '---- CEK Tahsilatı
            txtmasraf.Text = "0"
            Me.Text = "Evrak Tahsilatı"
            Try
                dttarih.Focus()
            Catch ex As Exception
            End Try
        ElseIf istip_ = 1 Then '--------------- Çek Takas
            Me.Text = "Evrak - Takas"
            Try
                dttarihtks.Focus()
            Catch ex As Exception
            End Try
        ElseIf istip_ = 2 Then '--------------- Takastan tshl
            Me.Text = "Takastan Tahsilat"
            Try
                dttahtak.Focus()
            Catch ex As Exception
            End Try
        ElseIf istip_ = 3 Then '--------------- Çek Ciro
            ' The cari list is loaded only when the ciro tab is used, so other operations skip
            ' that query.
            cmbch.Items.Clear()
            cmb_yuklechkmst(cmbch)

            Me.Text = "Evrak Ciro"
            Try
                dtcirotarih.Focus()
            Catch ex As Exception
            End Try
        ElseIf istip_ = 4 Then '--------------- Çek Ödeme
            Me.Text = "Evrak Ödeme"
            Try
                dtodetarih.Focus()
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Shared by all save handlers; each overwrites it before use, so no value carries from one
    ''' save to another.
    ''' </summary>
    Dim yenitarih As String
    Private Sub btnkapat1_Click(sender As System.Object, e As System.EventArgs) Handles btnkapat1.Click
        Me.Close()
    End Sub

    Private Sub btnkaydet1_Click(sender As System.Object, e As System.EventArgs) Handles btnkaydet1.Click
        ' Both checks need at least two characters, so an unset label (empty or a single "0" or
        ' "-") blocks the save before any posting.
        If Len(lblchad.Text) < 2 Or Len(lblchkod.Text) < 2 Then
            MsgBox("Çek Seçimi !", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If
        If Len(lblcekid.Text) < 2 Then
            MsgBox("Çek Seçimi !", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If
        ' Whenever rakamkontrol returns 0, the expense text is forced to "0", so the numeric
        ' comparisons below work on a valid number.
        mm = rakamkontrol(txtmasraf.Text, False)
        If mm = 0 Then
            txtmasraf.Text = "0"
        End If
        ' The expense must be strictly below the cheque amount; for an amount of 1000, an expense
        ' of 1000 is rejected and 999 leaves a net of 1.
        If txtmasraf.Text * 1 >= lbltutar.Text * 1 Then
            MsgBox("Geçersiz Masraf Girişi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' An expense card is required only when there is an expense; with zero expense,
        ' lblmasrafkod keeps whatever text it already had and is still passed to xceksnt_detay.
        If txtmasraf.Text * 1 > 0 Then
            If cmbgider.Text = "" Then
                MsgBox("Masraf Gider Kartı Seçimi !", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            End If
            lblmasrafkod.Text = get_GGKkod_addan(cmbgider.Text)
        End If
        If cmbkasa.Text = "" Then
            MsgBox("Kasa Seçiniz !", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If
        Try
            dtsaat.Value = Now
        Catch ex As Exception
        End Try
        ' TimeOfDay.ToString gives "hh:mm:ss.fffffff", and the first five characters keep hours
        ' and minutes, so 14:07:33.5 becomes "14:07", appended after the picked date.
        yenitarih = dttarih.Value.ToShortDateString & " " & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)
        ' Disabled before any posting so a second click cannot post the cheque twice; a failed
        ' validation above returns earlier and leaves the button usable.
        btnkaydet1.Enabled = False
        ' Net amount reaching the cash box: 1000 with an expense of 25 gives 975. This net goes to
        ' xceksnt_detay and xkasahrk, while push_chk_cekislem and puch_cek_tipi get the full
        ' lbltutar.
        lbltahsiltutar.Text = lbltutar.Text * 1 - txtmasraf.Text * 1
        xceksnt_detay(lblcekid.Text, lblcekno.Text, dttarih.Value.ToShortDateString, "Tahsilat", lblchad.Text, lblchkod.Text, "Tahsil Edildi.", "-", "0", "-", txtmasraf.Text, lblmasrafkod.Text, "-", "-", "0", lbltahsiltutar.Text, sidolustur, False, MDI1.lblstrCN.Text)
        push_chk_cekislem(lblcekid.Text, "Cek-TSHL", lbltutar.Text, "0", lblchkod.Text)
        xkasahrk(cmbkasa.Text, yenitarih, belgenoolustur, lblchkod.Text, lblchad.Text & " Çeki", lbltahsiltutar.Text, "0", lblcekno.Text & " Nolu Çek Tahsilatı", "Çek Tahsil", "0", "0", "CEK", lblcekid.Text, sidolustur, "TL", "1", "1", "Çek", "0")

        ' The expense posting runs only for a positive expense, using the card code found during
        ' validation.
        If txtmasraf.Text * 1 > 0 Then '--------- masraf gider
            xgelgithrk(lblmasrafkod.Text, yenitarih, belgenoolustur, lblcekno.Text & " Nolu Çek Tahsilatı (" & lblchad.Text & ")", txtmasraf.Text, "0", "Çek Masrafı", "0", "CEK", lblcekid.Text, sidolustur, lblchkod.Text, 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
        End If
        puch_cek_tipi(lblcekid.Text, "Tahsil Edilen", lbltutar.Text, "0", lblchkod.Text)
        ' Refreshes the list only if it is open, so the changed cheque shows at once; the same
        ' closing steps end every save handler.
        If frm_cksntliste.Visible = True Then
            frm_cksntliste.listeyukle()
        End If
        If frm_cksntyeni.Visible = True Then
            frm_cksntyeni.Close()
        End If
        Me.Close()
    End Sub

    Private Sub dttarih_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles dttarih.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtmasraf.Focus()
        End If
    End Sub

    Private Sub txtmasraf_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtmasraf.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbgider.Focus()
        End If
        ' Only digits, backspace and comma get through; after Enter has already set Handled above,
        ' this check sets it again, with the same outcome.
        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> Chr(8) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub cmbgider_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgider.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbkasa.Focus()
        End If
    End Sub

    Private Sub cmbkasa_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkasa.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet1.Focus()
        End If
    End Sub


    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub dttarihtks_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles dttarihtks.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbbankahsp.Focus()
        End If
    End Sub

    Private Sub cmbbankahsp_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbbankahsp.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydettks.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Shared by the takas and ciro saves to compare the due date with the chosen date.
    ''' </summary>
    Dim tar1 As Date
    Dim tar2 As Date
    Private Sub btnkaydettks_Click(sender As System.Object, e As System.EventArgs) Handles btnkaydettks.Click
        If cmbbankahsp.Text = "" Then
            MsgBox("Banka Hesabı Seçiniz !", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If
        ' The label text is converted to a Date implicitly. A due date earlier than the chosen
        ' takas date is rejected, and the comparison includes any time part the two values carry.
        tar1 = lblvade.Text
        tar2 = dttarihtks.Value
        If tar1 < tar2 Then
            MsgBox("Çek Vade Tarihinden Sonra Takas İşlemi Geçersiz !", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If
        If Len(lblchad.Text) < 2 Or Len(lblchkod.Text) < 2 Then
            MsgBox("Çek Seçimi !", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If
        If Len(lblcekid.Text) < 2 Then
            MsgBox("Çek Seçimi !", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If
        ' The bank code is looked up from the selected account name just before posting, so a
        ' changed selection is always used.
        lblbnkkod.Text = get_BNKkod_addan(cmbbankahsp.Text)
        Try
            dtsaat.Value = Now
        Catch ex As Exception
        End Try
        yenitarih = dttarihtks.Value.ToShortDateString & " " & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)
        btnkaydettks.Enabled = False
        xceksnt_detay(lblcekid.Text, lblcekno.Text, dttarihtks.Value.ToShortDateString, "Takas", lblchad.Text, lblchkod.Text, "Takas İşlemi.", cmbbankahsp.Text, lblbnkkod.Text, "Beklemede", "0", "-", "-", "-", "0", "0", sidolustur, False, MDI1.lblstrCN.Text)
        ' Takas posts no cash or bank movement here; it only calls xceksnt_detay with "Beklemede"
        ' and the bank, then sets the cheque type to "Takasta".
        puch_cek_tipiTKS(lblcekid.Text, "Takasta", lblbnkkod.Text, lblchkod.Text)
        If frm_cksntliste.Visible = True Then
            frm_cksntliste.listeyukle()
        End If
        If frm_cksntyeni.Visible = True Then
            frm_cksntyeni.Close()
        End If
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub dttahtak_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles dttahtak.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txttakmasraf.Focus()
        End If
    End Sub

    Private Sub txttakmasraf_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txttakmasraf.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbgidertak.Focus()
        End If
        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> Chr(8) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub cmbgidertak_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgidertak.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydettaktahsil.Focus()
        End If
    End Sub

    Private Sub btnkaydettaktahsil_Click(sender As System.Object, e As System.EventArgs) Handles btnkaydettaktahsil.Click
        If Len(lblchad.Text) < 2 Or Len(lblchkod.Text) < 2 Then
            MsgBox("Çek Seçimi !", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If
        If Len(lblcekid.Text) < 2 Then
            MsgBox("Çek Seçimi !", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If
        ' Unlike the direct collection path, an empty field becomes "0" before rakamkontrol runs.
        If txttakmasraf.Text = "" Then
            txttakmasraf.Text = "0"
        End If
        mm = rakamkontrol(txttakmasraf.Text, False)
        If mm = 0 Then
            txttakmasraf.Text = "0"
        End If
        If txttakmasraf.Text * 1 >= lbltutar.Text * 1 Then
            MsgBox("Geçersiz Masraf Girişi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txttakmasraf.Text * 1 > 0 Then
            If cmbgidertak.Text = "" Then
                MsgBox("Masraf Gider Kartı Seçimi !", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            End If
            lblmasrafkod.Text = get_GGKkod_addan(cmbgidertak.Text)
        End If
        Try
            dtsaat.Value = Now
        Catch ex As Exception
        End Try
        yenitarih = dttahtak.Value.ToShortDateString & " " & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)
        btnkaydettaktahsil.Enabled = False
        lbltahsiltutar.Text = lbltutar.Text * 1 - txttakmasraf.Text * 1
        ' The net amount goes into the first amount argument of xbnkhrk for account
        ' lbltkshesapkod; the payment path passes its amount in the second argument instead.
        xbnkhrk(lbltkshesapkod.Text, yenitarih, belgenoolustur, lblcekno.Text & " Nolu Çek Tahsilatı (" & lblchad.Text & ")", lbltahsiltutar.Text, "0", "Çek Tahsilatı", "TL", "0", "CEK", lblcekid.Text, sidolustur, lblchkod.Text, "0", "0", 1, "0", 0, dttahtak.Value.ToShortDateString, MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)

        xceksnt_detay(lblcekid.Text, lblcekno.Text, dttahtak.Value.ToShortDateString, "T.Tahsilat", lblchad.Text, lblchkod.Text, "Tahsil Edildi.", "-", "0", "-", txttakmasraf.Text, lblmasrafkod.Text, "-", "-", "0", lbltahsiltutar.Text, sidolustur, False, MDI1.lblstrCN.Text)
        push_chk_cekislem(lblcekid.Text, "Cek-TSHL", lbltutar.Text, "0", lblchkod.Text)

        If txttakmasraf.Text * 1 > 0 Then '--------- masraf gider
            xgelgithrk(lblmasrafkod.Text, yenitarih, belgenoolustur, lblcekno.Text & " Nolu Takas Çek Tahsilatı (" & lblchad.Text & ")", txttakmasraf.Text, "0", "Çek Masrafı", "0", "CEK", lblcekid.Text, sidolustur, lblchkod.Text, 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
        End If
        puch_cek_tipi(lblcekid.Text, "Tahsil Edilen", lbltutar.Text, "0", lblchkod.Text)
        If frm_cksntliste.Visible = True Then
            frm_cksntliste.listeyukle()
        End If
        If frm_cksntyeni.Visible = True Then
            frm_cksntyeni.Close()
        End If
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub dtcirotarih_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles dtcirotarih.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbch.Focus()
        End If
    End Sub

    Private Sub cmbch_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbch.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydetciro.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the code and group of the cari named in cmbch through the connection conS. Results
    ''' land in lblcirochkod and lblchgrpint, which btnkaydetciro later reads.
    ''' </summary>
    Sub bilgial_chk()
        ' Reset first, so a failed lookup cannot leave the code of a previously chosen cari
        ' behind.
        lblcirochkod.Text = "0"

        Try
            cmd3S = New SqlClient.SqlCommand("Select ch_kod,grpint From tbl_chmst where ch_ad = @ch_ad", conS)
            cmd3S.Parameters.AddWithValue("@ch_ad", cmbch.Text)
            dread3S = cmd3S.ExecuteReader
            ' The Read result is not checked; when no row matches, Item throws and the catch sets
            ' both labels to "0".
            dread3S.Read()
            lblcirochkod.Text = dread3S.Item("ch_kod").ToString
            lblchgrpint.Text = dread3S.Item("grpint").ToString * 1
            dread3S.Close()
            cmd3S.Dispose()
        Catch ex As Exception
            lblcirochkod.Text = "0"
            lblchgrpint.Text = "0"

            dread3S.Close()
            cmd3S.Dispose()
        End Try
    End Sub

    Private Sub btnkaydetciro_Click(sender As System.Object, e As System.EventArgs) Handles btnkaydetciro.Click
        ' lblcirochkod is filled only by bilgial_chk on LostFocus, so a cari name typed without
        ' leaving the combo, or not found, still shows "0" and is rejected here.
        If lblcirochkod.Text = "" Or lblcirochkod.Text = "0" Or lblcirochkod.Text = "-" Or cmbch.Text = "" Then
            MsgBox("Cari Hesap Seçiniz ! - 1", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If
        tar1 = lblvade.Text
        tar2 = dtcirotarih.Value
        If tar1 < tar2 Then
            MsgBox("Çek Vade Tarihinden Sonra Ciro İşlemi Geçersiz !", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If

        ' A cheque cannot be endorsed back to the cari it came from.
        If lblcirochkod.Text = lblchkod.Text Then
            MsgBox("Başka Bir Cari Hesap Seçiniz !", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If
        Try
            dtsaat.Value = Now
        Catch ex As Exception
        End Try

        yenitarih = dtcirotarih.Value.ToShortDateString & " " & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)
        btnkaydetciro.Enabled = False
        ' The detail call gets the current clock text cut to 16 characters, not dtcirotarih; only
        ' the xcarihrk posting below uses the picked date through yenitarih.
        xceksnt_detay(lblcekid.Text, lblcekno.Text, Now.ToString.Substring(0, 16), "Ciro", cmbch.Text, lblcirochkod.Text, "Ciro İşlemi.", "-", "0", "-", "0", "-", "-", "-", "0", "0", sidolustur, False, MDI1.lblstrCN.Text)
        puch_cek_tipiCRO(lblcekid.Text, "Ciro Edilen", lblchkod.Text, lblcirochkod.Text)
        push_chk_cekislem(lblcekid.Text, "Cek-CRO", lbltutar.Text, "0", lblchkod.Text)

        ' The receiving cari gets the full cheque amount. The due date, the "CEK-" prefixed number
        ' and the group from bilgial_chk are passed with it, and lblchgrpint is multiplied by 1
        ' before CInt.
        xcarihrk(lblcirochkod.Text, yenitarih, belgenoolustur, "Çek Ciro (" & lblvade.Text & " Vadeli," & lblchad.Text & " Çeki)", lbltutar.Text, "0", "Çekle Ödeme (Ciro)", "Plakasız", "CEK", sidolustur, sidolustur, "0", "0", lblvade.Text, "0", "0", "CEK-" & lblcekno.Text, "0", "0", lblcekid.Text, 0, 0, CInt(lblchgrpint.Text * 1), 0, "Nakit", lbltutar.Text, "1", "-", "0", "1", "-", "0", "1", lblchad.Text)

        If frm_cksntliste.Visible = True Then
            frm_cksntliste.listeyukle()
        End If
        If frm_cksntyeni.Visible = True Then
            frm_cksntyeni.Close()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the lookup each time the combo loses focus with text, keeping the code label in step
    ''' with the latest choice.
    ''' </summary>
    Private Sub cmbch_LostFocus(sender As Object, e As System.EventArgs) Handles cmbch.LostFocus
        If cmbch.Text = "" Then
            Exit Sub
        Else
            bilgial_chk()
        End If
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub dtodetarih_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles dtodetarih.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbodeyer.Focus()
        End If
    End Sub

    Private Sub cmbodeyer_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbodeyer.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydetodeme.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Code of the paying source: the cheque's account code for the bank entry, otherwise the cash
    ''' box name.
    ''' </summary>
    Dim odemekod As String

    Private Sub btnkaydetodeme_Click(sender As System.Object, e As System.EventArgs) Handles btnkaydetodeme.Click
        If cmbodeyer.Text = "" Then
            MsgBox("Ödeme Yeri Seçiniz !", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If
        ' The user must confirm the amount and source; answering No leaves the button enabled and
        ' nothing posted.
        ans = CInt(MsgBox(lbltutar.Text & " Tutarındaki Çek " & cmbodeyer.Text & " İle Ödemesi Tamamlanıyor.." & Chr(13) & Chr(10) & "İşleme Devam Edilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay"))
        If ans = vbNo Then
            Exit Sub
        End If
        ' Safe to take the first character because an empty cmbodeyer was rejected above.
        If cmbodeyer.Text.Substring(0, 1) = "*" Then
            odemekod = lblhspkod.Text
        Else
            odemekod = cmbodeyer.Text
        End If
        btnkaydetodeme.Enabled = False
        Try
            dtsaat.Value = Now
        Catch ex As Exception
        End Try

        yenitarih = dtodetarih.Value.ToShortDateString & " " & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)
        xceksnt_detay(lblcekid.Text, lblcekno.Text, Now.ToString.Substring(0, 16), "Ödeme", lblchad.Text, lblchkod.Text, "Çek Ödemesi.", "-", "0", "-", "0", "-", cmbodeyer.Text, odemekod, "0", lbltutar.Text, sidolustur, False, MDI1.lblstrCN.Text)
        push_chk_cekislem(lblcekid.Text, "Cek-ODN", lbltutar.Text, "0", lblchkod.Text)
        If cmbodeyer.Text.Substring(0, 1) = "*" Then
            ' Pays from account lblhspkod with the amount in the second amount argument, and
            ' passes the cheque's due date where the takas collection passes the picked date.
            xbnkhrk(lblhspkod.Text, yenitarih, belgenoolustur, lblcekno.Text & " Nolu Çek Ödemesi", "0", lbltutar.Text, "Çek Ödemesi", "TL", "0", "CEK", lblcekid.Text, sidolustur, lblchad.Text, "0", "0", 0, "0", 0, lblvade.Text, MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)
        Else
            xkasahrk(cmbodeyer.Text, yenitarih, belgenoolustur, lblchkod.Text, lblchad.Text, "0", lbltutar.Text, lblcekno.Text & " Nolu Çek Ödemesi", "Çek Ödemesi", "0", "0", "CEK", lblcekid.Text, sidolustur, "TL", "1", "1", lblcekno.Text, "0")
        End If
        ' The cheque type changes only after the bank or cash posting.
        puch_cek_tipi(lblcekid.Text, "Verilen Eski", lbltutar.Text, "0", lblchkod.Text)

        If frm_cksntliste.Visible = True Then
            frm_cksntliste.listeyukle()
        End If
        If frm_cksntyeni.Visible = True Then
            frm_cksntyeni.Close()
        End If
        Me.Close()
    End Sub
End Class
