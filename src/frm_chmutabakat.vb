''' <summary>
''' A form that records a reconciliation for one account as two linked movements. belirle supplies
''' the account code, name and balance, and the amount starts equal to the balance. fahesapla sets
''' the difference to amount minus balance; it runs when the amount field loses focus and again on
''' save. kayitislemler validates the input, then writes an account movement through xcarihrk and an
''' expense-card movement through xgelgithrk. Both movements share one document number and the same
''' two generated ids. After saving, the form refreshes frm_chliste if it is visible and closes.
''' </summary>
Public Class frm_chmutabakat
    ''' <summary>
    ''' Filled on each save: the document number, and two ids that are passed in opposite order to
    ''' the two movement calls.
    ''' </summary>
    Dim belgeen As String
    Dim sidd1 As String
    Dim sidd2 As String
    Private Sub frm_chmutabakat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 447
        Me.Height = 322
        cmbgider.Items.Clear()
        cmb_ggyukle_giderVF(cmbgider)
    End Sub

    ''' <summary>
    ''' The caller must use this to supply the account. The amount starts equal to the balance, so
    ''' the difference stays 0, and a save is refused, until the user changes the amount.
    ''' </summary>
    Public Sub belirle(ByVal chkod_ As String, ByVal chad_ As String, ByVal bakiye_ As String)
        lblchkod.Text = chkod_
        lblchad.Text = chad_
        lblbakiye.Text = bakiye_
        txttutar.Text = bakiye_
        Try
            cmbgider.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmbgider_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbgider.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txttutar.Focus()
        End If
    End Sub

    Private Sub txttutar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtaciklama.Focus()
        End If
        ' Only digits, backspace and comma reach the text. Enter is also swallowed here after it
        ' moves focus.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ControlChars.Back Then
                If Not e.KeyChar = Chr(44) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtaciklama_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
    End Sub

    Private Sub txttutar_LostFocus(sender As Object, e As EventArgs) Handles txttutar.LostFocus
        fahesapla()
    End Sub
    Sub fahesapla()
        ' When the check returns 0, the field becomes "0", so the conversion below always gets a
        ' number.
        Modgenel.mm = rakamkontrol_NEg_olabilir(txttutar.Text, False)
        If mm = 0 Then txttutar.Text = "0"
        Modgenel.mm = rakamkontrol_NEg_olabilir(lblbakiye.Text, False)
        If mm = 0 Then lblbakiye.Text = "0"

        ' For example, an amount of 150 against a balance of 100 gives 50, and an amount of 80
        ' gives -20.
        lblfark.Text = (CDbl(txttutar.Text) * 1) - (CDbl(lblbakiye.Text) * 1)
        lblfark.Text = (Modgenel.paraformat(lblfark.Text, "2", True))
    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        kayitislemler()

    End Sub

    Public Sub kayitislemler()
        fahesapla()
        ' The code is looked up from the selected name before validation, so the empty-code check
        ' below sees the result.
        If cmbgider.Text <> "" Then lblgiderkod.Text = get_GGKkod_addan(cmbgider.Text)

        If Len(lblchkod.Text) < 2 Then
            MsgBox("C/H Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If CDbl(lblfark.Text) * 1 = 0 Then
            MsgBox("Geçersiz Fark !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If cmbgider.Text = "" Or lblgiderkod.Text = "" Then
            MsgBox("Mutabakat İçin Gider Kartı Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        txtaciklama.Text = Trim(txtaciklama.Text)

        ' A description shorter than 2 characters is replaced by today's date plus a fixed text.
        If Len(txtaciklama.Text) < 2 Then txtaciklama.Text = Date.Today.ToShortDateString & " Tarihli Mutabakat"

        ' These stay disabled because the form closes after a successful save.
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        sidd1 = sidolustur()
        sidd2 = sidolustur()
        belgeen = belgenoolustur()

        ' The sign chooses the columns. A difference of 50 goes as the fifth argument of xcarihrk
        ' and the sixth of xgelgithrk. A difference of -20 is sent as 20 in the swapped positions.
        If CDbl(lblfark.Text) * 1 > 0 Then
            xcarihrk(lblchkod.Text, Now.ToString.Substring(0, 16), belgeen, txtaciklama.Text, lblfark.Text, "0", "Mutabakat", "Plakasız", "GG", sidd2, sidd1, "0", "0", Date.Today.ToShortDateString, "0", "0", cmbgider.Text, "0", "0", "0", 0, 0, 0, 0, "Nakit", lblfark.Text, "1", "-", "0", "1", "-", "0", "1", "Mutabakat")
            xgelgithrk(lblgiderkod.Text, Now.ToString.Substring(0, 16), belgeen, txtaciklama.Text, "0", lblfark.Text, "Mutabakat", "0", "CH", sidd1, sidd2, lblchad.Text, 0, (CDbl(MDI1.lb_sube.Text) * 1), MDI1.lblstrCN.Text, True)
        ElseIf CDbl(lblfark.Text) * 1 < 0 Then
            xcarihrk(lblchkod.Text, Now.ToString.Substring(0, 16), belgeen, txtaciklama.Text, "0", CDbl(lblfark.Text) * -1, "Mutabakat", "Plakasız", "GG", sidd2, sidd1, "0", "0", Date.Today.ToShortDateString, "0", "0", cmbgider.Text, "0", "0", "0", 0, 0, 0, 0, "Nakit", lblfark.Text, "1", "-", "0", "1", "-", "0", "1", "Mutabakat")
            xgelgithrk(lblgiderkod.Text, Now.ToString.Substring(0, 16), belgeen, txtaciklama.Text, CDbl(lblfark.Text) * -1, "0", "Mutabakat", "0", "CH", sidd1, sidd2, lblchad.Text, 0, (CDbl(MDI1.lb_sube.Text) * 1), MDI1.lblstrCN.Text, True)
        End If
        MsgBox("Kayıt Başarılı !")

        ' Reloads the list so the new movement appears in frm_chliste.
        If frm_chliste.Visible Then frm_chliste.listeyukle()
        Me.Close()

    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı !", False)
        Me.Close()
    End Sub

    Private Sub cmbgider_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbgider.SelectedIndexChanged

    End Sub

    Private Sub txttutar_TextChanged(sender As Object, e As EventArgs) Handles txttutar.TextChanged

    End Sub
End Class
