Imports System.Data.SqlClient
''' <summary>
''' Offset ("Mahsup İşlemi") between two customer accounts: the first account is debited and the
''' second credited with the same amount. Each tbl_chhrk row carries the other row's belgeid as its
''' karsikod (as a bank-to-bank transfer does), so deleting the entry from either account's
''' statement (frm_chhardok) also removes the other side.
''' </summary>
Public Class frm_chmahsup
    ''' <summary>
    ''' Both ids are made fresh on each save, one for the debit row and one for the credit row, and
    ''' are passed to xcarihrk in crossed order.
    ''' </summary>
    Dim ssid1 As String
    Dim ssid2 As String

    ''' <summary>
    ''' Both combos are filled with the same account list before the form enters new-entry state.
    ''' </summary>
    Private Sub frm_chmahsup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbkart1.Items.Clear()
        cmb_yuklechkmst(cmbkart1)
        cmbkart2.Items.Clear()
        cmb_yuklechkmst(cmbkart2)
        xyeniset()
    End Sub
    ''' <summary>
    ''' Resets the group numbers to "0" and the codes and balances to empty, so a stale account from
    ''' the previous entry cannot pass validation.
    ''' </summary>
    Sub temizletext()
        cmbkart1.Text = "" : lblkod1.Text = "" : lblbakiye1.Text = "" : lblgrpint1.Text = "0"
        cmbkart2.Text = "" : lblkod2.Text = "" : lblbakiye2.Text = "" : lblgrpint2.Text = "0"
        txtbelgeno.Text = ""
        txtaciklama.Text = ""
        txttutar.Text = ""
        dttarih.Value = Date.Today
    End Sub
    ''' <summary>
    ''' Opens the two groups and enables Save and Cancel while disabling New; any failure of the
    ''' focus call is ignored.
    ''' </summary>
    Sub xyeniset()
        temizletext()
        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        btnyeni.Enabled = False
        btnkaydet.Enabled = True
        btnvazgec.Enabled = True
        tl_mesaj.Text = "Yeni Mahsup Fişi.."
        Try
            cmbkart1.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Used after a save or a cancel: fields stay filled but locked, and only New unlocks them,
    ''' clearing them first.
    ''' </summary>
    Sub xacilisset()
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False
        btnyeni.Enabled = True
        btnkaydet.Enabled = False
        btnvazgec.Enabled = False
    End Sub
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        xyeniset()
    End Sub
    Private Sub btnvazgec_Click(sender As Object, e As EventArgs) Handles btnvazgec.Click
        xacilisset()
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı !", False)
        Me.Close()
    End Sub
    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    ''' <summary>
    ''' CMAHSP1 stands for the debit side and CMAHSP2 for the credit side; the button and F7 pass
    ''' the same tag for each side.
    ''' </summary>
    Private Sub btnxc1_Click(sender As Object, e As EventArgs) Handles btnxc1.Click
        frm_aracari.Show() : frm_aracari.belirle("CMAHSP1")
    End Sub
    Private Sub btnxc2_Click(sender As Object, e As EventArgs) Handles btnxc2.Click
        frm_aracari.Show() : frm_aracari.belirle("CMAHSP2")
    End Sub
    Private Sub cmbkart1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbkart1.KeyDown
        If e.KeyCode = Keys.F7 Then frm_aracari.Show() : frm_aracari.belirle("CMAHSP1")
    End Sub
    Private Sub cmbkart2_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbkart2.KeyDown
        If e.KeyCode = Keys.F7 Then frm_aracari.Show() : frm_aracari.belirle("CMAHSP2")
    End Sub
    Private Sub cmbkart1_GotFocus(sender As Object, e As EventArgs) Handles cmbkart1.GotFocus, cmbkart2.GotFocus
        tl_mesaj.Text = "F7 > Cari Bul / Ekle"
    End Sub
    ''' <summary>
    ''' Leaving a filled combo looks the account up; leaving it empty keeps whatever the labels
    ''' held.
    ''' </summary>
    Private Sub cmbkart1_LostFocus(sender As Object, e As EventArgs) Handles cmbkart1.LostFocus
        If cmbkart1.Text <> "" Then bilgial_chk(cmbkart1.Text, lblkod1, lblbakiye1, lblgrpint1)
    End Sub
    Private Sub cmbkart2_LostFocus(sender As Object, e As EventArgs) Handles cmbkart2.LostFocus
        If cmbkart2.Text <> "" Then bilgial_chk(cmbkart2.Text, lblkod2, lblbakiye2, lblgrpint2)
    End Sub
    ''' <summary>
    ''' Looks the account up by its exact name; no match sets the code to "0", which the save
    ''' rejects.
    ''' </summary>
    Sub bilgial_chk(ByVal chad_ As String, ByVal lblkod_ As Label, ByVal lblbakiye_ As Label, ByVal lblgrpint_ As Label)
        ' Read's result is not checked, so a name with no row makes the field access throw, and
        ' the catch writes "0" into all three labels.
        Try
            cmd2S = New SqlCommand("Select * From tbl_chmst where ch_ad = @ch_ad", conS)
            cmd2S.Parameters.AddWithValue("@ch_ad", chad_)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblkod_.Text = dread2S("ch_kod").ToString
            lblbakiye_.Text = paraformat(dread2S("bakiyech").ToString, "2", True)
            lblgrpint_.Text = CDbl(dread2S("grpint").ToString) * 1
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblkod_.Text = "0" : lblbakiye_.Text = "0" : lblgrpint_.Text = "0"
            Try
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' A code shorter than 2 characters rejects both an empty code and the "0" a failed lookup
    ''' leaves. A non-numeric amount such as "abc" becomes "0" and then fails the greater-than-zero
    ''' check.
    ''' </summary>
    Sub kayitislemler()
        If cmbkart1.Text = "" Or Len(lblkod1.Text) < 2 Then
            MsgBox("Borçlanacak Hesabı Seçiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        If cmbkart2.Text = "" Or Len(lblkod2.Text) < 2 Then
            MsgBox("Alacaklanacak Hesabı Seçiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        If lblkod1.Text = lblkod2.Text Then
            MsgBox("Aynı Hesaplar Arasında Mahsup Yapılamaz !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        mm = rakamkontrol(txttutar.Text, False)
        If mm = 0 Then txttutar.Text = "0"
        If CDbl(txttutar.Text) * 1 <= 0 Then
            MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        txtaciklama.Text = Trim(txtaciklama.Text)
        If txtaciklama.Text = "" Then txtaciklama.Text = "Mahsup İşlemi"
        txtbelgeno.Text = Trim(txtbelgeno.Text)
        If txtbelgeno.Text = "" Then txtbelgeno.Text = "MF" & belgenoolustur()

        ' The inputs are locked before writing, so a second Save click cannot post the entry
        ' twice.
        btnkaydet.Enabled = False
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False

        ' The date is the first 10 characters of the chosen date's text, plus the current time cut
        ' to hours and minutes.
        islemtarih = dttarih.Value.Date.ToString.Substring(0, 10) & " " & Now.TimeOfDay.ToString.Substring(0, 5)
        ssid1 = "MF" & sidolustur()
        ssid2 = "MF" & sidolustur()

        ' The flag is cleared first; if it is still 0 after the debit write, the save is treated
        ' as failed and the inputs are unlocked. For example, an amount of 250 goes in as debit
        ' 250 with signed amount +250, and the description names the credit account.
        int_chhrkkayit1 = 0
        xcarihrk(lblkod1.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text & " (" & cmbkart2.Text & ")", txttutar.Text, "0", "Mahsup İşlemi", "Plakasız", "Müşteri-Satıcı", ssid2, ssid1, "0", "0", Date.Today.ToShortDateString, "0", "0", "Mahsup", "0", "0", "0", 1, 1, CInt(lblgrpint1.Text), 0, "Nakit", CDbl(txttutar.Text) * 1, "1", "-", "0", "0", "-", "0", "0", cmbkart2.Text)
        If int_chhrkkayit1 = 0 Then
            MsgBox("Kayıt Başarısız !", MsgBoxStyle.Exclamation)
            btnkaydet.Enabled = True
            GroupSet1.Enabled = True
            GroupSet2.Enabled = True
            Exit Sub
        End If
        ' The credit row mirrors the first row: amounts swap to credit 250 and -250, the ids swap
        ' places, and the description names the debit account.
        xcarihrk(lblkod2.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text & " (" & cmbkart1.Text & ")", "0", txttutar.Text, "Mahsup İşlemi", "Plakasız", "Müşteri-Satıcı", ssid1, ssid2, "0", "0", Date.Today.ToShortDateString, "0", "0", "Mahsup", "0", "0", "0", 1, 1, CInt(lblgrpint2.Text), 0, "Nakit", CDbl(txttutar.Text) * -1, "1", "-", "0", "0", "-", "0", "0", cmbkart1.Text)

        xacilisset()
        ' An open account list is reloaded so its balances include both new rows.
        If frm_chliste.Visible Then frm_chliste.listeyukle()
        tl_mesaj.Text = "İşlem Bekleniyor.."
        MsgBox("Kayıt Başarılı !")
    End Sub
    ''' <summary>
    ''' Enter moves through account 1, account 2, date, document number, description and amount to
    ''' Save; Escape here closes the form.
    ''' </summary>
    Private Sub cmbkart1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbkart1.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbkart2.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            Me.Close()
        End If
    End Sub
    Private Sub cmbkart2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbkart2.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : dttarih.Focus()
    End Sub
    Private Sub dttarih_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dttarih.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtbelgeno.Focus()
    End Sub
    Private Sub txtbelgeno_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbelgeno.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtaciklama.Focus()
    End Sub
    Private Sub txtaciklama_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txttutar.Focus()
    End Sub
    ''' <summary>
    ''' Only digits, Backspace and the comma as decimal separator get through; Enter is also marked
    ''' handled after it moves focus to Save.
    ''' </summary>
    Private Sub txttutar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then
                If Not e.KeyChar = "," Then e.Handled = True
            End If
        End If
    End Sub
End Class
