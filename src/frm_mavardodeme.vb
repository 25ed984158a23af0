''' <summary>
''' Records a payment from a shift's till against a card from tbl_chmst (type index 0) or tbl_ggmst
''' (type index 1). The caller fills the shift, till and staff labels through belirle, which loads
''' the card list and clears the inputs. Leaving the type combo reloads the card list only when the
''' type changes, and leaving the card combo looks up that card's code and balance. Saving checks
''' the card and amount, writes one detail row, updates the master record keyed by till plus shift
''' id, and refreshes frm_mavardislem if it is open.
''' </summary>
Public Class frm_mavardodeme
    Private Sub frm_mavardodeme_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Width = 440
        Me.Height = 360
        cmbtur.Items.Clear()
        cmbtur.Items.Add("Nakit Ödeme")
        cmbtur.Items.Add("Gider Girişi")
        cmbtur.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' The caller passes shift id, staff code, staff name and till. lblne is set to "CH" to mark
    ''' that the loaded list matches type index 0, which Load selects by default; the type combo's
    ''' LostFocus handler reads this marker.
    ''' </summary>
    Sub belirle(ByVal vrdidsi_ As String, ByVal prskod_ As String, ByVal prsad_ As String, ByVal kasa_ As String)
        lblvkasa.Text = kasa_
        lblvpersonel.Text = prsad_
        lblvrdid.Text = vrdidsi_
        lblprskod.Text = prskod_
        cmbkart.Items.Clear()
        cmb_yuklechkmst(cmbkart)

        lblne.Text = "CH"
        xyeniset()
    End Sub
    Sub temzile()
        txtaciklama.Text = ""
        txtbelgeno.Text = ""
        txttutar.Text = ""
    End Sub
    Sub xyeniset()
        GroupSet1.Enabled = True
        GroupSet2.Enabled = True

        cmm_kaydet.Enabled = True
        btnkaydet.Enabled = True
        temzile()
        Try
            cmbtur.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Sub xacilisset()
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False

        cmm_kaydet.Enabled = False
        btnkaydet.Enabled = False
    End Sub
    Private Sub btnkapat_Click(sender As System.Object, e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Text, "Kapatıldı", False)
        Me.Close()
    End Sub


#Region "  Netin Ayarları "
    ''' <summary>
    ''' Enter is consumed and moves focus along the entry order cmbtur, cmbkart, txtbelgeno,
    ''' txtaciklama, txttutar, then btnkaydet; Escape closes the form only from this first field.
    ''' </summary>
    Private Sub cmbtur_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbtur.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbkart.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            xmesaj(Text, "Kapatıldı", False)
            Me.Close()
        End If
    End Sub
    Private Sub cmbkart_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkart.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtbelgeno.Focus()
        End If
    End Sub
    Private Sub txtbelgeno_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtbelgeno.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtaciklama.Focus()
        End If
    End Sub
    Private Sub txtaciklama_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txttutar.Focus()
        End If
    End Sub
    Private Sub txttutar_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
        ' The amount box accepts only digits, backspace (8) and comma (44), so decimals must be
        ' typed with a comma.
        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> Chr(8) Then
                If e.KeyChar <> Chr(44) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' The card list is reloaded only when the chosen type differs from the list recorded in lblne.
    ''' Re-entering the combo without changing type therefore keeps the current card selection,
    ''' while a real change clears it.
    ''' </summary>
    Private Sub cmbtur_LostFocus(sender As Object, e As System.EventArgs) Handles cmbtur.LostFocus
        If cmbtur.SelectedIndex = 0 Then
            If lblne.Text <> "CH" Then
                cmbkart.Items.Clear()
                cmb_yuklechkmst(cmbkart)
                lblne.Text = "CH"
            End If
        ElseIf cmbtur.SelectedIndex = 1 Then
            If lblne.Text <> "GG" Then
                cmbkart.Items.Clear()
                cmb_ggyukle_gider(cmbkart)
                lblne.Text = "GG"
            End If
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Empty card text skips the lookup, so lblkod and lblbakiye keep their earlier values.
    ''' </summary>
    Private Sub cmbkart_LostFocus(sender As Object, e As System.EventArgs) Handles cmbkart.LostFocus
        If cmbkart.Text <> "" Then
            If cmbtur.SelectedIndex = 0 Then
                bilgial_chk()
            ElseIf cmbtur.SelectedIndex = 1 Then
                bilgial_ggk()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The method matches the card by name and reads the first row. When no row matches, Read
    ''' returns False and reading a column throws, so the catch sets code and balance to "0".
    ''' </summary>
    Sub bilgial_chk()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_chmst where ch_ad = @ad", conS)
            cmd2S.Parameters.AddWithValue("@ad", cmbkart.Text)
            dread2S = cmd2S.ExecuteReader()
            dread2S.Read()
            lblkod.Text = dread2S("ch_kod").ToString
            lblbakiye.Text = paraformat(dread2S("bakiyech").ToString, "2", True)
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblkod.Text = "0"
            lblbakiye.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' This follows the same lookup as bilgial_chk, but against tbl_ggmst and its gg_kod and
    ''' ggbakiye columns.
    ''' </summary>
    Sub bilgial_ggk()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_ggmst where gg_ad = @ad", conS)
            cmd2S.Parameters.AddWithValue("@ad", cmbkart.Text)
            dread2S = cmd2S.ExecuteReader()
            dread2S.Read()
            lblkod.Text = dread2S("gg_kod").ToString
            lblbakiye.Text = paraformat(dread2S("ggbakiye").ToString, "2", True)
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblkod.Text = "0"
            lblbakiye.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' The card lookup runs again first, so lblkod matches the current text even if the combo never
    ''' lost focus. A failed lookup leaves "0", whose length of 1 fails the check and blocks the
    ''' save.
    ''' </summary>
    Sub kayitislemler()
        cmbkart_LostFocus(cmbkart, EventArgs.Empty)
        If Len(lblkod.Text) < 2 Or cmbkart.Text = "" Then
            MsgBox("Kart Seçimi !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        txtbelgeno.Text = Trim(txtbelgeno.Text)
        txtaciklama.Text = Trim(txtaciklama.Text)
        If txtbelgeno.Text = "" Then
            txtbelgeno.Text = belgenoolustur()
        End If
        If txtaciklama.Text = "" Then
            txtaciklama.Text = "Market Vardiyasından Ödeme"
        End If
        ' When rakamkontrol returns 0, the amount text is forced to "0", so the check below
        ' rejects it.
        mm = rakamkontrol(txttutar.Text, False)
        If mm = 0 Then
            txttutar.Text = "0"
        End If
        If txttutar.Text * 1 = 0 Then
            MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' Disabling the button stops a second click from writing twice; it is re-enabled only on a
        ' failed write, because success closes the form.
        btnkaydet.Enabled = False
        lblislemid.Text = "OG" + sidolustur()

        ' The flag is reset to 0 so the check after save_mrk_detay does not read a value left by
        ' an earlier save; 0 is treated as failure.
        int_save_mrk_detay = 0
        If cmbtur.SelectedIndex = 0 Then
            ' For type 0 the card code and name go in the 12th and 13th arguments. The type 1 call
            ' puts zeros there and passes them in the 18th and 19th arguments instead. The
            ' timestamp is the first 16 characters of Now.ToString.
            save_mrk_detay(lblvrdid.Text, lblvkasa.Text, lblislemid.Text, cmbtur.Text, "0", "0", "0", "Nakit ODM", "0", lblprskod.Text, lblvpersonel.Text, lblkod.Text, cmbkart.Text, txttutar.Text, "0", "0", Date.Today.ToShortDateString, "0", "0", Now.ToString.Substring(0, 16), "Nakit " & cmbtur.Text)
            If int_save_mrk_detay = 0 Then
                MsgBox("Kayıt Başarısız !" & vbCrLf & "Daha Fazla Bilgi İçin Log Dosyalarını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hata !")
                btnkaydet.Enabled = True
                Exit Sub
            End If
            ' The master key joins till and shift id with no separator; for example, till "K1" and
            ' shift "25" give "K125".
            push_mrk_masterCHODE(lblvkasa.Text & lblvrdid.Text)
            If frm_mavardislem.Visible Then
                frm_mavardislem.vrdbilgial()
            End If
        ElseIf cmbtur.SelectedIndex = 1 Then
            save_mrk_detay(lblvrdid.Text, lblvkasa.Text, lblislemid.Text, cmbtur.Text, "0", "0", "0", "Nakit GDR", "0", lblprskod.Text, lblvpersonel.Text, "0", "0", txttutar.Text, "0", "0", Date.Today.ToShortDateString, lblkod.Text, cmbkart.Text, Now.ToString.Substring(0, 16), "Nakit " & cmbtur.Text)
            If int_save_mrk_detay = 0 Then
                MsgBox("Kayıt Başarısız !" & vbCrLf & "Daha Fazla Bilgi İçin Log Dosyalarını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Hata !")
                btnkaydet.Enabled = True
                Exit Sub
            End If
            push_mrk_masterGIDER(lblvkasa.Text & lblvrdid.Text)
            If frm_mavardislem.Visible Then
                frm_mavardislem.vrdbilgial()
            End If
        End If
        MsgBox("Kayıt Başarılı !")
        Me.Close()
    End Sub
    ''' <summary>
    ''' The button and cmm_kaydet both run the same save routine.
    ''' </summary>
    Private Sub btnkaydet_Click(sender As System.Object, e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    Private Sub cmm_kaydet_Click(sender As System.Object, e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub
End Class
