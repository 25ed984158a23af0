Imports System.Data.SqlClient
''' <summary>
''' Cash in ("Tahsilat") or cash out ("Tediye") of one till against a customer, income-expense,
''' staff or bank card. The till row (tbl_ksadet) carries the link id in belgeid and the counter
''' entry's own id in karsikod; the counter entry carries the link id in karsikod, which is what
''' frm_kasa's delete (tedtahsil) removes by.
''' </summary>
Public Class frm_kasaislem
    ''' <summary>
    ''' Both ids are generated again on every save in kayitislemler and then read by karsikaydet, so
    ''' karsikaydet must run after they are set. The till call receives them as ssid2, ssid1, and
    ''' every counter-entry call receives them as ssid1, ssid2.
    ''' </summary>
    Dim ssid1 As String
    Dim ssid2 As String
    ''' <summary>
    ''' Exactly one of giren and cikan holds the amount text, and the other holds "0". The
    ''' income-expense, staff and bank calls take them in the order cikan, giren.
    ''' </summary>
    Dim giren As String
    Dim cikan As String
    ''' <summary>
    ''' karsikaydet sets this from cmbislem. Only the customer, income-expense and staff calls use
    ''' it, because the bank call builds its own text.
    ''' </summary>
    Dim karsiislemtur As String

    ''' <summary>
    ''' Both lists are refilled and set to index 0, so each new form starts on a customer receipt.
    ''' </summary>
    Private Sub frm_kasaislem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbislem.Items.Clear()
        cmbislem.Items.Add("Tahsilat")
        cmbislem.Items.Add("Tediye")
        cmbislem.SelectedIndex = 0

        ' Index order is used by kartlistesi, kartbilgial and karsikaydet.
        cmbtur.Items.Clear()
        cmbtur.Items.Add("Müşteri-Satıcı")
        cmbtur.Items.Add("Gelir-Gider")
        cmbtur.Items.Add("Personel")
        cmbtur.Items.Add("Banka Hesapları")
        ' Setting the index here fires SelectedIndexChanged, but that handler reloads only while
        ' cmbtur has focus. That is why the card list is loaded explicitly on the next line.
        cmbtur.SelectedIndex = 0
        kartlistesi()
    End Sub
    ''' <summary>
    ''' Sets the till, the day and its currency. caridenmi_ marks an entry opened from the account
    ''' list, whose save refreshes frm_chliste.
    ''' </summary>
    Sub belirle(ByVal kasa_ As String, ByVal tarih_ As String, ByVal doviz_ As String, ByVal caridenmi_ As Boolean)
        lblkasa.Text = kasa_
        lbldoviz.Text = doviz_
        ' A blank or "0" currency falls back to "TL", so lbldoviz is never empty when it reaches
        ' the till and bank calls.
        If lbldoviz.Text = "" Or lbldoviz.Text = "0" Then lbldoviz.Text = "TL"
        Try
            ' An unparseable day string does not stop the form from opening. The picker falls back
            ' to today.
            dttarih.Value = CDate(tarih_)
        Catch ex As Exception
            dttarih.Value = Date.Today
        End Try
        ' labelGon is read only after a successful save, where "CHK" also reloads the account list
        ' if it is visible.
        If caridenmi_ = True Then
            labelGon.Text = "CHK"
        Else
            labelGon.Text = "0"
        End If
        Me.Text = "Kasa İşlemi : " & kasa_
    End Sub
    ''' <summary>
    ''' The entry type, card type and day are kept, so consecutive entries reuse them. lblgrpint
    ''' returns to "0" because the card lookup may skip it.
    ''' </summary>
    Sub temizletext()
        txtaciklama.Text = ""
        txtbelgeno.Text = ""
        txttutar.Text = ""
        cmbkart.Text = ""
        lblkod1.Text = ""
        lblbakiye.Text = ""
        lblgrpint.Text = "0"
    End Sub
    ''' <summary>
    ''' Edit state: inputs open, New locked until the entry is saved or cancelled.
    ''' </summary>
    Sub xyeniset()
        temizletext()
        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        btnyeni.Enabled = False
        btnkaydet.Enabled = True
        btnvazgec.Enabled = True
        tl_mesaj.Text = "Yeni Kasa İşlemi.."
        Try
            cmbislem.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The fields are not cleared here. They stay filled, though disabled, until New calls
    ''' temizletext.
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
    ''' Each cmbtur index loads its own card list, and any other index leaves the list empty.
    ''' Clearing lblkod1 means the save rejects the entry until a card is looked up again.
    ''' </summary>
    Sub kartlistesi()
        cmbkart.Items.Clear()
        If cmbtur.SelectedIndex = 0 Then
            cmb_yuklechkmst(cmbkart)
        ElseIf cmbtur.SelectedIndex = 1 Then
            cmb_ggyukle_gelirgider(cmbkart)
        ElseIf cmbtur.SelectedIndex = 2 Then
            cmb_yukleprsmst(cmbkart)
        ElseIf cmbtur.SelectedIndex = 3 Then
            cmb_yuklebnkhesap(cmbkart)
        End If
        cmbkart.Text = ""
        lblkod1.Text = ""
        lblbakiye.Text = ""
    End Sub
    Private Sub cmbtur_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbtur.SelectedIndexChanged
        ' The Focused guard limits reloads to changes the user makes. Programmatic index changes,
        ' such as the one in Load, do not clear cmbkart.
        If cmbtur.Focused Then kartlistesi()
    End Sub
    Private Sub cmbkart_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbkart.KeyDown
        ' The account finder only applies to the customer type, and "KSAISL" is passed to it just
        ' as btnxc1 does.
        If cmbtur.SelectedIndex = 0 And e.KeyCode = Keys.F7 Then
            frm_aracari.Show()
            frm_aracari.belirle("KSAISL")
        End If
    End Sub
    Private Sub btnxc1_Click(sender As Object, e As EventArgs) Handles btnxc1.Click
        If cmbtur.SelectedIndex <> 0 Then Exit Sub
        frm_aracari.Show()
        frm_aracari.belirle("KSAISL")
    End Sub
    Private Sub cmbkart_GotFocus(sender As Object, e As EventArgs) Handles cmbkart.GotFocus
        If cmbtur.SelectedIndex = 0 Then tl_mesaj.Text = "F7 > Cari Bul / Ekle"
    End Sub
    Private Sub cmbkart_LostFocus(sender As Object, e As EventArgs) Handles cmbkart.LostFocus
        tl_mesaj.Text = "Kasa İşlemi Devam Ediyor.."
        ' An empty box skips the lookup, so lblkod1 keeps its last value. The save still rejects
        ' the entry because it checks cmbkart.Text first.
        If cmbkart.Text <> "" Then kartbilgial()
    End Sub
    ''' <summary>
    ''' Looks the counter card up by its exact name. No match leaves the code at "0", which the save
    ''' rejects.
    ''' </summary>
    Sub kartbilgial()
        ' The table and column names only ever come from these literals. The typed name is the one
        ' value bound as a parameter.
        Dim tablo As String = "tbl_chmst"
        Dim adalan As String = "ch_ad"
        Dim kodalan As String = "ch_kod"
        Dim bakiyealan As String = "bakiyech"
        If cmbtur.SelectedIndex = 1 Then
            tablo = "tbl_ggmst" : adalan = "gg_ad" : kodalan = "gg_kod" : bakiyealan = "ggbakiye"
        ElseIf cmbtur.SelectedIndex = 2 Then
            tablo = "tbl_prsmst" : adalan = "prs_ad" : kodalan = "prs_kod" : bakiyealan = "prsbakiye"
        ElseIf cmbtur.SelectedIndex = 3 Then
            tablo = "tbl_bnkhsp" : adalan = "hsp_ad" : kodalan = "hsp_kod" : bakiyealan = "hsp_bakiye"
        End If
        Try
            cmd2S = New SqlCommand("Select * From " & tablo & " where " & adalan & " = @ad", conS)
            cmd2S.Parameters.AddWithValue("@ad", cmbkart.Text)
            dread2S = cmd2S.ExecuteReader
            ' If no row matches, Read returns False, the next field access throws, and the Catch
            ' sets the code, balance and group to "0".
            dread2S.Read()
            lblkod1.Text = dread2S(kodalan).ToString
            lblbakiye.Text = paraformat(dread2S(bakiyealan).ToString, "2", True)
            ' Bank accounts carry no group.
            If cmbtur.SelectedIndex = 3 Then
                lblgrpint.Text = "0"
            Else
                ' An empty or non-numeric grpint makes CDbl throw. The Catch then zeroes lblkod1
                ' as well, so such a card cannot be saved.
                lblgrpint.Text = CDbl(dread2S("grpint").ToString) * 1
            End If
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblkod1.Text = "0" : lblbakiye.Text = "0" : lblgrpint.Text = "0"
            ' Closing is wrapped separately because the reader or command may have failed before
            ' it was created or opened.
            Try
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub
    Sub kayitislemler()
        ' A till code shorter than two characters counts as no till, which mirrors the
        ' one-character "0" convention used elsewhere.
        If Len(lblkasa.Text) < 2 Then
            MsgBox("Kasa Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If cmbkart.Text = "" Or lblkod1.Text = "" Or lblkod1.Text = "0" Then
            MsgBox("Karşı Hesap Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' When rakamkontrol returns 0, the amount text is forced to "0", so the next check rejects
        ' it instead of CDbl throwing on bad text.
        mm = rakamkontrol(txttutar.Text, False)
        If mm = 0 Then txttutar.Text = "0"
        If CDbl(txttutar.Text) * 1 <= 0 Then
            MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        txtaciklama.Text = Trim(txtaciklama.Text)
        ' With a receipt from card "ABC" and a blank description, the text becomes "Kasa Tahsilat
        ' (ABC)".
        If txtaciklama.Text = "" Then txtaciklama.Text = "Kasa " & cmbislem.Text & " (" & cmbkart.Text & ")"
        txtbelgeno.Text = Trim(txtbelgeno.Text)
        If txtbelgeno.Text = "" Then txtbelgeno.Text = "KI" & belgenoolustur()

        ' Inputs and the save button are locked before any write, so a second click cannot record
        ' the same entry twice.
        btnkaydet.Enabled = False
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False

        ' Date of the chosen day with the time of the entry, "dd.MM.yyyy HH:mm".
        islemtarih = dttarih.Value.Date.ToString.Substring(0, 10) & " " & Now.TimeOfDay.ToString.Substring(0, 5)
        ssid1 = "KI" & sidolustur()
        ssid2 = sidolustur()
        ' For an amount of 150, a receipt gives giren "150" and cikan "0", and a payment gives
        ' giren "0" and cikan "150".
        If cmbislem.SelectedIndex = 0 Then
            giren = txttutar.Text : cikan = "0"
        Else
            giren = "0" : cikan = txttutar.Text
        End If

        ' The till movement is written first, then karsikaydet writes the counter entry using the
        ' same islemtarih, document number and id pair.
        xkasahrk(lblkasa.Text, islemtarih, txtbelgeno.Text, lblkod1.Text, cmbkart.Text, giren, cikan, txtaciklama.Text, cmbislem.Text, "0", "0", cmbtur.Text, ssid2, ssid1, lbldoviz.Text, "1", "1", "-", "0")
        karsikaydet()

        ' The form returns to idle before the lists are refreshed. Each list is reloaded only if
        ' its form is visible.
        xacilisset()
        If labelGon.Text = "CHK" Then
            If frm_chliste.Visible Then frm_chliste.listeyukle()
        End If
        If frm_kasa.Visible Then frm_kasa.listeyukle()
        tl_mesaj.Text = "İşlem Bekleniyor.."
        MsgBox("Kayıt Başarılı !")
    End Sub
    ''' <summary>
    ''' Counter entry: money into the till is a credit on the counter card (its second amount),
    ''' money out a debit (its first amount); for a bank account the bank side is the reverse of the
    ''' till.
    ''' </summary>
    Sub karsikaydet()
        If cmbislem.SelectedIndex = 0 Then
            karsiislemtur = "Nakit Tahsilat"
        Else
            karsiislemtur = "Nakit Ödeme"
        End If
        ' For a customer, a receipt of 150 passes "0" and "150" as the two amounts with a signed
        ' value of -150. A payment passes "150" and "0" with +150.
        If cmbtur.SelectedIndex = 0 Then
            If cmbislem.SelectedIndex = 0 Then
                ' The due date is today's date rather than dttarih, and CInt(lblgrpint.Text)
                ' relies on the group lookup having left a whole number.
                xcarihrk(lblkod1.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, "0", txttutar.Text, karsiislemtur, "Plakasız", "Kasa", ssid1, ssid2, "0", "0", Date.Today.ToShortDateString, "0", "0", lblkasa.Text, "0", "0", "0", 0, 0, CInt(lblgrpint.Text), 0, "Nakit", CDbl(txttutar.Text) * -1, "1", "-", "0", "0", "-", "0", "0", lblkasa.Text)
            Else
                xcarihrk(lblkod1.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, txttutar.Text, "0", karsiislemtur, "Plakasız", "Kasa", ssid1, ssid2, "0", "0", Date.Today.ToShortDateString, "0", "0", lblkasa.Text, "0", "0", "0", 0, 0, CInt(lblgrpint.Text), 0, "Nakit", CDbl(txttutar.Text) * 1, "1", "-", "0", "0", "-", "0", "0", lblkasa.Text)
            End If
        ElseIf cmbtur.SelectedIndex = 1 Then
            ' Passing cikan before giren means a 150 receipt reaches the income-expense card as
            ' "0" then "150". The branch number comes from MDI1.lb_sube.
            xgelgithrk(lblkod1.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, cikan, giren, karsiislemtur, "0", "Kasa", ssid1, ssid2, lblkasa.Text, CInt(CDbl(lblgrpint.Text) * 1), CDbl(MDI1.lb_sube.Text) * 1, MDI1.lblstrCN.Text, True)
        ElseIf cmbtur.SelectedIndex = 2 Then
            xprshrk(lblkod1.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, cikan, giren, karsiislemtur, "0", "Kasa", ssid1, ssid2, lblkasa.Text, CDbl(MDI1.lb_sube.Text) * 1, True, MDI1.lblstrCN.Text)
        ElseIf cmbtur.SelectedIndex = 3 Then
            ' The bank movement also gets the till's currency, and its description is "Kasa " plus
            ' the entry type, for example "Kasa Tediye".
            xbnkhrk(lblkod1.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, cikan, giren, "Kasa " & cmbislem.Text, lbldoviz.Text, "0", "Kasa", ssid1, ssid2, lblkasa.Text, "0", "0", 0, "0", 0, Date.Today.ToShortDateString, CDbl(MDI1.lb_sube.Text) * 1, True, MDI1.lblstrCN.Text)
        End If
    End Sub
    Private Sub cmbislem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbislem.KeyPress
        ' Enter walks the fields in order: type, card, date, document number, description, amount,
        ' then the save button. Escape here closes the form without a save.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbtur.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            Me.Close()
        End If
    End Sub
    Private Sub cmbtur_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbtur.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : cmbkart.Focus()
    End Sub
    Private Sub cmbkart_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbkart.KeyPress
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
    Private Sub txttutar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttutar.KeyPress
        ' Chr(13) is not a digit, so after the focus moves, the filter below marks Enter as
        ' handled a second time, which changes nothing.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
        ' Digits, backspace and the decimal comma only.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then
                If Not e.KeyChar = "," Then e.Handled = True
            End If
        End If
    End Sub
End Class
