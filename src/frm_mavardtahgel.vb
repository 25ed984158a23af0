Imports System.Data.SqlClient
''' <summary>
''' Cash collections from customers and income entries taken in a market shift, the counterpart of
''' frm_mavardodeme. Each entry is a tbl_mrkdet row of the shift (odemetur "Nakit TAH" or
''' "Nakit GLR"); the shift's nkttahsilat and gelir totals in tbl_mrkkasa are then summed again
''' from those rows.
''' </summary>
Public Class frm_mavardtahgel
    ''' <summary>
    ''' The selected index decides three things together: which card list cmbkart shows, which
    ''' master table is looked up, and which odemetur value is saved (0 gives "Nakit TAH", 1 gives
    ''' "Nakit GLR").
    ''' </summary>
    Private Sub frm_mavardtahgel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbtur.Items.Clear()
        cmbtur.Items.Add("Nakit Tahsilat")
        cmbtur.Items.Add("Gelir Girişi")
        cmbtur.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Stores the shift, staff and till in hidden labels and loads the account list, which matches
    ''' type index 0.
    ''' </summary>
    Sub belirle(ByVal vrdidsi_ As String, ByVal prskod_ As String, ByVal prsad_ As String, ByVal kasa_ As String)
        ' These labels hold the shift context that kayitislemler writes into every entry.
        lblvkasa.Text = kasa_
        lblvpersonel.Text = prsad_
        lblvrdid.Text = vrdidsi_
        lblprskod.Text = prskod_
        cmbkart.Items.Clear()
        cmb_yuklechkmst(cmbkart)
        ' Setting lblne to "CH" here keeps cmbtur_LostFocus from reloading accounts while type
        ' index 0 stays selected.
        lblne.Text = "CH"
        xyeniset()
    End Sub
    Sub temizle()
        txtaciklama.Text = ""
        txtbelgeno.Text = ""
        txttutar.Text = ""
    End Sub
    Sub xyeniset()
        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        btnkaydet.Enabled = True
        temizle()
        ' Focus is wrapped in Try so a failed focus call cannot stop the reset.
        Try
            cmbtur.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Text, "Kapatıldı", False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' lblne records which list cmbkart holds: "CH" accounts, "GG" income cards.
    ''' </summary>
    Private Sub cmbtur_LostFocus(sender As Object, e As EventArgs) Handles cmbtur.LostFocus
        ' The list is reloaded only when leaving the type box with a kind different from the
        ' loaded one. For example, 0 then 1 loads income cards and sets "GG", and going back to 0
        ' reloads accounts.
        If cmbtur.SelectedIndex = 0 Then
            If lblne.Text <> "CH" Then
                cmbkart.Items.Clear()
                cmb_yuklechkmst(cmbkart)
                lblne.Text = "CH"
            End If
        ElseIf cmbtur.SelectedIndex = 1 Then
            If lblne.Text <> "GG" Then
                cmbkart.Items.Clear()
                cmb_ggyukle_gelir(cmbkart)
                lblne.Text = "GG"
            End If
        End If
    End Sub
    Private Sub cmbkart_LostFocus(sender As Object, e As EventArgs) Handles cmbkart.LostFocus
        ' An empty card skips the lookup, which leaves lblkod as it was.
        If cmbkart.Text = "" Then Exit Sub
        If cmbtur.SelectedIndex = 0 Then
            bilgial("Select * From tbl_chmst where ch_ad = @ad", "ch_kod", "bakiyech")
        Else
            bilgial("Select * From tbl_ggmst where gg_ad = @ad", "gg_kod", "ggbakiye")
        End If
    End Sub
    ''' <summary>
    ''' Reads the first row matching the card name and shows its code and balance from the given
    ''' columns. When no row matches, indexing the reader throws, and the catch sets both labels to
    ''' "0".
    ''' </summary>
    Sub bilgial(ByVal sql_ As String, ByVal kodalan_ As String, ByVal bakiyealan_ As String)
        Try
            cmd2S = New SqlCommand(sql_, conS)
            cmd2S.Parameters.AddWithValue("@ad", cmbkart.Text)
            dread2S = cmd2S.ExecuteReader()
            dread2S.Read()
            lblkod.Text = dread2S(kodalan_).ToString
            lblbakiye.Text = paraformat(dread2S(bakiyealan_).ToString, "2", True)
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblkod.Text = "0"
            lblbakiye.Text = "0"
            Try
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub
    Sub kayitislemler()
        ' A failed lookup leaves lblkod as "0", whose length is 1. This check therefore rejects it
        ' along with an empty card.
        If Len(lblkod.Text) < 2 Or cmbkart.Text = "" Then
            MsgBox("Kart Seçimi !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        txtbelgeno.Text = Trim(txtbelgeno.Text)
        txtaciklama.Text = Trim(txtaciklama.Text)
        ' A blank document number is generated. A blank description becomes a default built from
        ' the type text, for example "Market Vardiyasından Nakit Tahsilat".
        If txtbelgeno.Text = "" Then txtbelgeno.Text = belgenoolustur()
        If txtaciklama.Text = "" Then txtaciklama.Text = "Market Vardiyasından " & cmbtur.Text
        mm = rakamkontrol(txttutar.Text, False)
        ' When rakamkontrol returns 0, the amount is forced to "0" so that the zero check below
        ' rejects it.
        If mm = 0 Then txttutar.Text = "0"
        If txttutar.Text * 1 = 0 Then
            MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' Saving is disabled before the write so a second click cannot store the entry twice. It
        ' is re-enabled only on failure.
        btnkaydet.Enabled = False
        lblislemid.Text = "TG" + sidolustur()
        ' save_mrk_detay's result is read from int_save_mrk_detay below. It must start at 0 here
        ' so that a save that does not change it counts as failed.
        int_save_mrk_detay = 0
        If cmbtur.SelectedIndex = 0 Then
            ' Collections put the account code and name in the customer columns.
            save_mrk_detay(lblvrdid.Text, lblvkasa.Text, lblislemid.Text, cmbtur.Text, "0", "0", "0", "Nakit TAH", "0", lblprskod.Text, lblvpersonel.Text, lblkod.Text, cmbkart.Text, txttutar.Text, "0", "0", Date.Today.ToShortDateString, "0", "0", Now.ToString.Substring(0, 16), txtaciklama.Text)
        Else
            ' Income entries keep the account columns at "0" and carry the income card instead.
            save_mrk_detay(lblvrdid.Text, lblvkasa.Text, lblislemid.Text, cmbtur.Text, "0", "0", "0", "Nakit GLR", "0", lblprskod.Text, lblvpersonel.Text, "0", "0", txttutar.Text, "0", "0", Date.Today.ToShortDateString, lblkod.Text, cmbkart.Text, Now.ToString.Substring(0, 16), txtaciklama.Text)
        End If
        If int_save_mrk_detay = 0 Then
            MsgBox("Kayıt Başarısız !" & vbCrLf & "Daha Fazla Bilgi İçin Log Dosyalarını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hata !")
            btnkaydet.Enabled = True
            Exit Sub
        End If
        ' The shift totals are recomputed from all matching rows rather than increased by this
        ' amount. Repeated or deleted entries therefore still give correct sums.
        mastertoplamlar(lblvkasa.Text & lblvrdid.Text)
        ' Refreshes the shift form if it is open so that it shows the new totals.
        If frm_mavardislem.Visible Then
            frm_mavardislem.vrdbilgial()
        End If
        MsgBox("Kayıt Başarılı !")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Sums the shift's cash collections and income from tbl_mrkdet into tbl_mrkkasa.
    ''' </summary>
    Sub mastertoplamlar(ByVal mvrksaid_ As String)
        Try
            ' Each subquery sums one odemetur kind for the shift, and coalesce turns a shift with
            ' no such rows into 0 instead of NULL.
            cmd3S = New SqlCommand("UPDATE tbl_mrkkasa SET nkttahsilat = (Select coalesce(sum(tutar),0) From tbl_mrkdet where mvrksaid = @mvrksaid and odemetur = 'Nakit TAH'), gelir = (Select coalesce(sum(tutar),0) From tbl_mrkdet where mvrksaid = @mvrksaid and odemetur = 'Nakit GLR') where mvrksaid = @mvrksaid", conR)
            cmd3S.Parameters.AddWithValue("@mvrksaid", mvrksaid_)
            cmd3S.ExecuteNonQuery()
            cmd3S.Dispose()
        Catch ex As Exception
            ' A failure here is only reported through xmesaj. The entry saved above stays stored.
            xmesaj("UPT tbl_mrkkasa PUSH TAHGEL", Err.Description, False)
        End Try
    End Sub
    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    Private Sub cmbtur_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbtur.KeyPress
        ' Enter moves focus along cmbtur, cmbkart, txtbelgeno, txtaciklama, txttutar and then the
        ' save button. Esc closes the form.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbkart.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            Me.Close()
        End If
    End Sub
    Private Sub cmbkart_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbkart.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtbelgeno.Focus()
    End Sub
    Private Sub txtbelgeno_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbelgeno.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtaciklama.Focus()
    End Sub
    Private Sub txtaciklama_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txttutar.Focus()
    End Sub
    Private Sub txttutar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
        ' Only digits, backspace (8) and comma (44) reach the amount box; every other key is
        ' swallowed. Enter is already marked handled above.
        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> Chr(8) Then
                If e.KeyChar <> Chr(44) Then e.Handled = True
            End If
        End If
    End Sub
End Class
