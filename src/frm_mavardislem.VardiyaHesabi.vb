' Loads one shift's transactions into a list and works out the shift's cash shortfall or surplus
' on this form. vrdbilgial reads the shift's summary row into labels, sets the buttons from the
' status text, then calls ackfazlahesapla, which reads those same labels back as numbers. So the
' labels serve both as display and as the figures later arithmetic uses. yeniden_acikhesapla
' repeats the calculation with the two typed amounts txtbozuk and txtteslim in place of the stored
' ones. Every query looks up the shift by the text of lblkasa joined to lblvrdid and runs on the
' shared connection conS.
Imports System.Data.SqlClient
Partial Public Class frm_mavardislem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds lvtah from tbl_mrkdet rows for the current branch and shift key. The branch number
    ''' is CInt of MDI1.lb_sube's text and is put straight into the SQL, while the key goes in as a
    ''' parameter. Each row becomes one item: the transaction type as its text and ten subitems,
    ''' from payment type through islemid. Refunds ('İade İşlemi') match none of the three queries
    ''' and never appear.
    ''' </summary>
    Sub vrdislemdoldur()
        lvtah.Items.Clear()
        ingCount = 0
        ' Rows from three queries are appended in sequence: non-sale transactions, then card
        ' sales, then credit sales. ingCount is reset only here, so it must keep counting across
        ' all three loops to address each new row; a query that fails midway sets it back to the
        ' item count.
        sqlex = "SELECT *  From tbl_mrkdet where islemtur <> 'İade İşlemi' and islemtur <> 'Standart Satış' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and mvrksaid = @mvrksaid order by islemtur,tarih"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            ' The key is plain text joined with no separator, so cash point "3" and shift "15"
            ' give "315".
            cmd2.Parameters.AddWithValue("@mvrksaid", lblkasa.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read = True
                ' Image index 0 is shown for every item. Because the list was cleared first,
                ' ingCount equals the index of the item just added, and the SubItems calls that
                ' follow rely on that.
                lvtah.Items.Add(dread2.Item("islemtur").ToString, 0)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("odemetur").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("chkod").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("chad").ToString)
                ' Multiplying by 1 turns the amount text into a number before it is added. A
                ' non-numeric value throws, which ends this query's loop with a message.
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("tutar").ToString * 1)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("poshesapno").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("gg_kod").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("gg_adi").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("possatkom").ToString)
                ' This needs at least 10 characters. A shorter value throws, which stops this
                ' query's remaining rows with a message, but the next query still runs.
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("posvadetarihi").ToString.Substring(0, 10))
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("islemid").ToString)
                ingCount += 1
            Loop
            ' The reader must be closed before the next SqlCommand runs on conS, since a
            ' connection without multiple active result sets allows only one open reader.
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            ' Closing here also frees conS for the next query after a partial load.
            dread2.Close()
            cmd2.Dispose()
            ingCount = lvtah.Items.Count
            xmesaj(Me.Text, "Liste Eksik Yüklendi ! " & ex.Message, True)
        End Try
        ' Second block: only standard sales paid by credit card ('Kredi Kartı'), appended after
        ' the non-sale rows.
        sqlex = "SELECT *  From tbl_mrkdet where islemtur = 'Standart Satış' and odemetur ='Kredi Kartı' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and mvrksaid = @mvrksaid order by islemtur,tarih"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@mvrksaid", lblkasa.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read = True
                lvtah.Items.Add(dread2.Item("islemtur").ToString, 0)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("odemetur").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("chkod").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("chad").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("tutar").ToString * 1)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("poshesapno").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("gg_kod").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("gg_adi").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("possatkom").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("posvadetarihi").ToString.Substring(0, 10))
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("islemid").ToString)
                ingCount += 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            dread2.Close()
            cmd2.Dispose()
            ingCount = lvtah.Items.Count
            xmesaj(Me.Text, "Liste Eksik Yüklendi ! " & ex.Message, True)
        End Try
        ' Third block: standard sales on account ('C/H Veresiye'), appended last.
        sqlex = "SELECT *  From tbl_mrkdet where islemtur = 'Standart Satış' and odemetur ='C/H Veresiye' and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and mvrksaid = @mvrksaid order by islemtur,tarih"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@mvrksaid", lblkasa.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read = True
                lvtah.Items.Add(dread2.Item("islemtur").ToString, 0)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("odemetur").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("chkod").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("chad").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("tutar").ToString * 1)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("poshesapno").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("gg_kod").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("gg_adi").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("possatkom").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("posvadetarihi").ToString.Substring(0, 10))
                lvtah.Items(ingCount).SubItems.Add(dread2.Item("islemid").ToString)
                ingCount += 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            dread2.Close()
            cmd2.Dispose()
            xmesaj(Me.Text, "Liste Eksik Yüklendi ! " & ex.Message, True)
        End Try

    End Sub
    ''' <summary>
    ''' Works out the shift balance from the cash-only labels. Card sales, on-account sales and card
    ''' collections are shown on the form but are not part of either sum. The result is written to
    ''' lblacikfazla, which replaces the value vrdbilgial loaded from the row.
    ''' </summary>
    Sub ackfazlahesapla()

        ' Each label whose rakamkontrol result is 0 is rewritten to "0", so the *1 conversions
        ' further down get a value they can convert.
        mm = rakamkontrol(lbldevirbpara.Text, False)
        If mm = 0 Then lbldevirbpara.Text = "0"

        mm = rakamkontrol(lblnakitsatis.Text, False)
        If mm = 0 Then lblnakitsatis.Text = "0"

        mm = rakamkontrol(lblnkttahsil.Text, False)
        If mm = 0 Then lblnkttahsil.Text = "0"

        mm = rakamkontrol(lblgelir.Text, False)
        If mm = 0 Then lblgelir.Text = "0"

        mm = rakamkontrol(lbliade.Text, False)
        If mm = 0 Then lbliade.Text = "0"

        mm = rakamkontrol(lblnakitodemeler.Text, False)
        If mm = 0 Then lblnakitodemeler.Text = "0"

        mm = rakamkontrol(lblgiderler.Text, False)
        If mm = 0 Then lblgiderler.Text = "0"

        mm = rakamkontrol(lbldevredenpara.Text, False)
        If mm = 0 Then lbldevredenpara.Text = "0"

        mm = rakamkontrol(lblprsteslimat.Text, False)
        If mm = 0 Then lblprsteslimat.Text = "0"

        ' Inflows are carried-in money + cash sales + cash collections + income.
        ngirisler = lbldevirbpara.Text * 1 + lblnakitsatis.Text * 1 + lblnkttahsil.Text * 1 + lblgelir.Text * 1
        ' Outflows are refunds + cash payments + expenses + money carried forward + personnel
        ' delivery.
        ncikislar = lbliade.Text * 1 + lblnakitodemeler.Text * 1 + lblgiderler.Text * 1 + lbldevredenpara.Text * 1 + lblprsteslimat.Text * 1

        lbltoplamgiris.Text = paraformat(ngirisler, "2", True)
        lbltoplamcikis.Text = paraformat(ncikislar, "2", True)

        ' Balance is outflows minus inflows. For example, inflows of 1000 and outflows of 950 give
        ' -50, shown as a shortfall in pink, while outflows of 1020 give 20, shown as a surplus in
        ' green.
        lblacikfazla.Text = (ncikislar * 1) - (ngirisler * 1)
        lblacikfazla.Text = paraformat(lblacikfazla.Text, "2", True)

        ' These tests turn the formatted text from paraformat back into a number with *1, so they
        ' depend on that text still being numeric.
        If lblacikfazla.Text * 1 < 0 Then
            Label34.Text = "Hesap Açığı :"
            lblacikfazla.BackColor = Color.LightPink
        ElseIf lblacikfazla.Text * 1 > 0 Then
            Label34.Text = "Hesap Fazlası :"
            lblacikfazla.BackColor = Color.Green
        ElseIf lblacikfazla.Text * 1 = 0 Then
            Label34.Text = "Hesap Durumu :"
            ' On zero the label goes back to its default color, which clears any pink or green
            ' left by an earlier calculation.
            lblacikfazla.ResetBackColor()
        End If

    End Sub
    ''' <summary>
    ''' Loads the summary row for the current shift key into the figure labels, sets the button
    ''' states from the status, and recalculates the balance. It needs lblkasa and lblvrdid to be
    ''' filled first.
    ''' </summary>
    Sub vrdbilgial()

        Try
            ' One row per cash point and shift id is expected. If there is none, the first Item
            ' call throws, the error is shown and the figures are set to 0.
            cmd2S = New SqlCommand("Select * from tbl_mrkkasa where mvrksaid = @mvrksaid", conS)
            cmd2S.Parameters.AddWithValue("@mvrksaid", lblkasa.Text & lblvrdid.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()

            lblsprskod.Text = dread2S.Item("prskod").ToString

            ' A NULL column becomes an empty string, and *1 on that throws. The rest of the row is
            ' then skipped and the catch sets every figure to 0.
            lbldevirbpara.Text = paraformat(dread2S.Item("devirbpara").ToString * 1, "2", True)
            lblnakitsatis.Text = paraformat(dread2S.Item("nakitsatis").ToString * 1, "2", True)
            lblkktsatislar.Text = paraformat(dread2S.Item("possatis").ToString * 1, "2", True)
            lblchveresiye.Text = paraformat(dread2S.Item("chveresiye").ToString * 1, "2", True)
            lblprsveresiye.Text = paraformat(dread2S.Item("phveresiye").ToString * 1, "2", True)
            lbliade.Text = paraformat(dread2S.Item("iade").ToString * 1, "2", True)
            lblnkttahsil.Text = paraformat(dread2S.Item("nkttahsilat").ToString * 1, "2", True)
            lblkkttahsil.Text = paraformat(dread2S.Item("postahsilat").ToString * 1, "2", True)
            lblnakitodemeler.Text = paraformat(dread2S.Item("nktodeme").ToString * 1, "2", True)
            lblgelir.Text = paraformat(dread2S.Item("gelir").ToString * 1, "2", True)
            lblgiderler.Text = paraformat(dread2S.Item("gider").ToString * 1, "2", True)
            lbldevredenpara.Text = paraformat(dread2S.Item("devredenbpra").ToString * 1, "2", True)
            lblacikfazla.Text = paraformat(dread2S.Item("acikfazla").ToString * 1, "2", True)
            lblvrddurum.Text = dread2S.Item("durum").ToString
            ' The opening time needs at least 16 characters of text, enough for date plus hours
            ' and minutes. Shorter text throws into the catch.
            lblacltarih.Text = dread2S.Item("actrh").ToString.Substring(0, 16)
            lblprsteslimat.Text = paraformat(dread2S.Item("teslimat").ToString * 1, "2", True)

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
            ' Only the figure labels are cleared here. lblsprskod, lblvrddurum and lblacltarih
            ' keep whatever they held before, including a previous shift's values.
            For Each l As Label In {lbldevirbpara, lblnakitsatis, lblkktsatislar, lblchveresiye, lblprsveresiye, lbliade, lblnkttahsil, lblkkttahsil, lblnakitodemeler, lblgelir, lblgiderler, lbldevredenpara, lblacikfazla, lblprsteslimat}
                l.Text = "0"
            Next
            MsgBox(ex.Message, vbExclamation)
        End Try

        ' A status starting with "A" counts as open and anything else counts as closed. This runs
        ' outside the Try, so an empty status makes Substring throw to the caller.
        If lblvrddurum.Text.Substring(0, 1) = "A" Then
            Panel4.BackColor = Color.Green
            drm_v_acik()
        Else
            Panel4.BackColor = Color.Red
            drm_v_kapali()
        End If

        ' Lets pending UI messages, such as the panel recolor, run before the recalculation.
        Application.DoEvents()
        ackfazlahesapla()
    End Sub

    ''' <summary>
    ''' Closed shift: accepting and saving are off, while cancelling (btn_iptal, cmm_ipta) is on.
    ''' The other buttons stay enabled.
    ''' </summary>
    Sub drm_v_kapali()
        btn_satis.Enabled = True
        btn_odeme.Enabled = True
        btn_tahsilat.Enabled = True
        btn_posveri.Enabled = True

        btn_kabul.Enabled = False
        cmm_kaydet.Enabled = False

        cmm_vliste.Enabled = True
        btn_vrapor.Enabled = True


        cmm_yeni.Enabled = True

        btn_iptal.Enabled = True
        cmm_ipta.Enabled = True

    End Sub
    ''' <summary>
    ''' Open shift: the opposite of drm_v_kapali for accept/save and cancel. The rest is the same.
    ''' </summary>
    Sub drm_v_acik()
        btn_satis.Enabled = True
        btn_odeme.Enabled = True
        btn_tahsilat.Enabled = True
        btn_posveri.Enabled = True

        btn_kabul.Enabled = True
        cmm_kaydet.Enabled = True

        cmm_vliste.Enabled = True
        btn_vrapor.Enabled = True


        cmm_yeni.Enabled = True

        btn_iptal.Enabled = False
        cmm_ipta.Enabled = False

    End Sub

    ''' <summary>
    ''' Only a status beginning with "K" is refused, so any other status, not just "A", opens the
    ''' sale form. The target form's default instance is shown and given the shift id, personnel
    ''' code, cashier and cash point before start3 runs. This form then closes, unlike the payment
    ''' and collection handlers.
    ''' </summary>
    Private Sub btn_satis_Click(sender As Object, e As EventArgs) Handles btn_satis.Click
        If lblvrddurum.Text.Substring(0, 1) = "K" Then
            MsgBox("Vardiya Kapalı Durumda !", vbExclamation)
        Else
            frm_mavarsatis.Show()
            frm_mavarsatis.belirle(lblvrdid.Text, lblsprskod.Text, lblkasiyer.Text, lblkasa.Text)
            frm_mavarsatis.start3()
            Me.Close()
        End If


    End Sub

    ''' <summary>
    ''' Opens the payment form with the same four values and leaves this form open.
    ''' </summary>
    Private Sub btn_odeme_Click(sender As Object, e As EventArgs) Handles btn_odeme.Click
        If lblvrddurum.Text.Substring(0, 1) = "K" Then
            MsgBox("Vardiya Kapalı Durumda !", vbExclamation)
        Else
            frm_mavardodeme.Show()
            frm_mavardodeme.belirle(lblvrdid.Text, lblsprskod.Text, lblkasiyer.Text, lblkasa.Text)
        End If

    End Sub

    ''' <summary>
    ''' Opens the collection/income form with the same four values and leaves this form open.
    ''' </summary>
    Private Sub btn_tahsilat_Click(sender As Object, e As EventArgs) Handles btn_tahsilat.Click
        If lblvrddurum.Text.Substring(0, 1) = "K" Then
            MsgBox("Vardiya Kapalı Durumda !", vbExclamation)
        Else
            frm_mavardtahgel.Show()
            frm_mavardtahgel.belirle(lblvrdid.Text, lblsprskod.Text, lblkasiyer.Text, lblkasa.Text)
        End If

    End Sub

    ''' <summary>
    ''' The transaction list opens whatever the status is. It gets the status text too, so that form
    ''' can make its own decision.
    ''' </summary>
    Private Sub btn_islemliste_Click(sender As Object, e As EventArgs) Handles btn_islemliste.Click
        frm_mavardisliste.Show()
        frm_mavardisliste.belirle(lblvrdid.Text, lblsprskod.Text, lblkasiyer.Text, lblkasa.Text, lblvrddurum.Text)

    End Sub

    ''' <summary>
    ''' Recalculates from the stored labels, which drops the typed txtbozuk/txtteslim figures from
    ''' the shown balance, then returns to the first menu.
    ''' </summary>
    Private Sub btnvazgec_Click(sender As Object, e As EventArgs) Handles btnvazgec.Click
        ackfazlahesapla()
        ilkmenu()
    End Sub

    ''' <summary>
    ''' The button and the menu item both lead to kabulmenu, guarded by the same closed-status
    ''' check.
    ''' </summary>
    Private Sub btn_kabul_Click(sender As Object, e As EventArgs) Handles btn_kabul.Click
        If lblvrddurum.Text.Substring(0, 1) = "K" Then
            MsgBox("Vardiya Kapalı Durumda !", vbExclamation)
        Else
            kabulmenu()
        End If

    End Sub

    Private Sub cmm_kaydet_Click(sender As Object, e As EventArgs) Handles cmm_kaydet.Click
        If lblvrddurum.Text.Substring(0, 1) = "K" Then
            MsgBox("Vardiya Kapalı Durumda !", vbExclamation)
        Else
            kabulmenu()
        End If

    End Sub

    ''' <summary>
    ''' Cashier mode: cmbkart is refilled with the cashier's name as its only entry, and that entry
    ''' is selected. Any error from the selection is ignored.
    ''' </summary>
    Private Sub rd1_CheckedChanged(sender As Object, e As EventArgs) Handles rd1.CheckedChanged

        If rd1.Checked = True Then
            cemesajekle("Açık/Fazla Tipi Kasiyer Olarak Değiştirildi..")
            cmbkart.Items.Clear()
            cmbkart.Items.Add(lblkasiyer.Text)
            Try
                cmbkart.SelectedIndex = 0
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Expense-card mode: cmbkart is cleared and then filled by cmb_ggyukle_gelirgider.
    ''' </summary>
    Private Sub rd2_CheckedChanged(sender As Object, e As EventArgs) Handles rd2.CheckedChanged
        If rd2.Checked = True Then
            cemesajekle("Açık/Fazla Tipi Gider Kartı Olarak Değiştirildi..")
            cmbkart.Items.Clear()
            cmb_ggyukle_gelirgider(cmbkart)
        End If
    End Sub


    ''' <summary>
    ''' Enter moves focus along the entry chain cmbkasa → cmbkart → btnkaydet. The date picker chain
    ''' runs dtkaptarih → txtteslim → txtbozuk → cmbkasa.
    ''' </summary>
    Private Sub cmbkasa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkasa.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Me.cmbkart.Focus()
        End If
    End Sub

    Private Sub cmbkart_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkart.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Me.btnkaydet.Focus()
        End If
    End Sub
    Private Sub dtkaptarih_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtkaptarih.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Me.txtteslim.Focus()
        End If
    End Sub
    Private Sub txtteslim_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtteslim.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Me.txtbozuk.Focus()
        End If
        ' Only digits, backspace and comma (the decimal separator) get through. Enter is also
        ' blocked from being typed because it is not a digit. Pasted text is not filtered, and the
        ' rakamkontrol check in yeniden_acikhesapla still covers that text.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ControlChars.Back Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txtbozuk_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbozuk.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Me.cmbkasa.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ControlChars.Back Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Manual recalculation using the typed amounts.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        yeniden_acikhesapla()

    End Sub
    ''' <summary>
    ''' Same balance as ackfazlahesapla, except that the typed change/float (txtbozuk) and delivery
    ''' (txtteslim) replace lbldevredenpara and lblprsteslimat among the outflows. For example,
    ''' inflows of 1000 against refunds 0, payments 100, expenses 50, txtbozuk 200 and txtteslim 600
    ''' give outflows of 950 and a balance of -50, a shortfall.
    ''' </summary>
    Sub yeniden_acikhesapla()
        mm = rakamkontrol(lbldevirbpara.Text, False)
        If mm = 0 Then lbldevirbpara.Text = "0"

        mm = rakamkontrol(lblnakitsatis.Text, False)
        If mm = 0 Then lblnakitsatis.Text = "0"

        mm = rakamkontrol(lblnkttahsil.Text, False)
        If mm = 0 Then lblnkttahsil.Text = "0"

        mm = rakamkontrol(lblgelir.Text, False)
        If mm = 0 Then lblgelir.Text = "0"

        mm = rakamkontrol(lbliade.Text, False)
        If mm = 0 Then lbliade.Text = "0"

        mm = rakamkontrol(lblnakitodemeler.Text, False)
        If mm = 0 Then lblnakitodemeler.Text = "0"

        mm = rakamkontrol(lblgiderler.Text, False)
        If mm = 0 Then lblgiderler.Text = "0"

        ' Empty or rejected text in the two boxes is rewritten to "0", so the user sees the value
        ' the sum actually used.
        mm = rakamkontrol(txtbozuk.Text, False)
        If mm = 0 Then txtbozuk.Text = "0"

        mm = rakamkontrol(txtteslim.Text, False)
        If mm = 0 Then txtteslim.Text = "0"

        ngirisler = lbldevirbpara.Text * 1 + lblnakitsatis.Text * 1 + lblnkttahsil.Text * 1 + lblgelir.Text * 1
        ncikislar = lbliade.Text * 1 + lblnakitodemeler.Text * 1 + lblgiderler.Text * 1 + txtbozuk.Text * 1 + txtteslim.Text * 1

        lbltoplamgiris.Text = paraformat(ngirisler, "2", True)
        lbltoplamcikis.Text = paraformat(ncikislar, "2", True)

        lblacikfazla.Text = (ncikislar * 1) - (ngirisler * 1)
        lblacikfazla.Text = paraformat(lblacikfazla.Text, "2", True)

        If lblacikfazla.Text * 1 < 0 Then
            Label34.Text = "Hesap Açığı :"
            lblacikfazla.BackColor = Color.LightPink
        ElseIf lblacikfazla.Text * 1 > 0 Then
            Label34.Text = "Hesap Fazlası :"
            lblacikfazla.BackColor = Color.Green
        ElseIf lblacikfazla.Text * 1 = 0 Then
            ' On zero only the caption changes, and the label keeps whatever color the last
            ' non-zero result gave it.
            Label34.Text = "Hesap Durumu :"
        End If

        cemesajekle("Açık/Fazla Yeniden Hesaplandı..")


    End Sub

    ''' <summary>
    ''' Leaving the delivery box recalculates the balance straight away, so the shown result follows
    ''' each edit.
    ''' </summary>
    Private Sub txtteslim_LostFocus(sender As Object, e As EventArgs) Handles txtteslim.LostFocus
        yeniden_acikhesapla()
    End Sub
End Class
