''' <summary>
''' Shows, creates, edits and deletes one personnel card from tbl_prsmst. The text of lbldurum holds
''' the mode: "y" is set by belirle_yeni, "d" by belirle_duzelt and "-" after a successful save, and
''' kayitislemler uses it to choose between save_prsmst (insert) and edit_prsmst (update). Callers
''' open an existing card through belirle_kartdetay, which locks the form with belirle_vazgec, loads
''' the row with kartbilgigoster and then enables the edit and delete items. kartbilgigoster and
''' grupbilgioku share the command cmd2S, the reader dread2S and the connection conS, and each
''' closes the reader on both its success and error paths. The Enter key moves focus from field to
''' field up to the save button, and after a save or delete the list form frm_prsliste is reloaded
''' if it is visible.
''' </summary>
Public Class frm_prsyeni

    Private ingCount As Decimal
    ''' <summary>
    ''' Holds the code that Mod_Ver.get_PRSkod_addan returns for the typed name when a new card is
    ''' saved; a result longer than one character means the name is already taken.
    ''' </summary>
    Private gelenkod As String
    ''' <summary>
    ''' sayhrk and sayvrd hold, as text, the movement and shift counts read during a delete; any
    ''' nonzero count blocks the delete.
    ''' </summary>
    Private sayhrk As String
    Private sayvrd As String
    ''' <summary>
    ''' These five integers are 0/1 copies of the check boxes chk_mar, chk_saha, chk_vrs, chkwe and
    ''' chkyk, rebuilt in kayitislemler right before each save.
    ''' </summary>
    Private xmarketx As Integer
    Private xsahax As Integer
    Private xveresix As Integer
    Private xwebary As Integer
    Private xsahplk As Integer

    Private Sub frm_prsyeni_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub
    ''' <summary>
    ''' Sets a fixed size, fills the group combo through cmb_yukleprsgrp and fills the status and
    ''' account-type lists with their first item selected; belirle_yeni relies on "Aktif" being one
    ''' of the status items.
    ''' </summary>
    Private Sub frm_prsyeni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 816
        Me.Height = 486

        cmb_yukleprsgrp(cmbgrp)

        cmbdurum.Items.Clear()
        cmbdurum.Items.Add("Aktif")
        cmbdurum.Items.Add("Pasif")
        cmbdurum.SelectedIndex = 0

        cmbhesap.Items.Clear()
        cmbhesap.Items.Add("STD -Standart")
        cmbhesap.Items.Add("PST -Pirim Sistemi")
        cmbhesap.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Switches a loaded card into edit mode. Unlike new mode, status and leaving date become
    ''' editable, while the code box is locked because kartbilgigoster found the record by that
    ''' code.
    ''' </summary>
    Public Sub belirle_duzelt()

        btnyeni.Enabled = False
        cmm_yeni.Enabled = False

        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True

        cmm_sil.Enabled = False
        cmm_duzelt.Enabled = False

        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True

        GroupSet1.Enabled = True
        GroupSet2.Enabled = True

        cmbdurum.Enabled = True
        dtayril.Enabled = True

        txtkod.Enabled = False

        ' "d" makes kayitislemler run the update branch.
        lbldurum.Text = "d"

        Try
            cmbgrp.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Modgenel.xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts the form in read-only state: the field groups and save, cancel, edit and delete are
    ''' disabled. The values are kept and lbldurum is left unchanged; because save is disabled,
    ''' lbldurum is only read again after belirle_yeni or belirle_duzelt has set it.
    ''' </summary>
    Public Sub belirle_vazgec()

        btnyeni.Enabled = True
        cmm_yeni.Enabled = True

        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False

        cmm_sil.Enabled = False
        cmm_duzelt.Enabled = False

        cmm_vazgec.Enabled = False
        btnvazgec.Enabled = False

        GroupSet1.Enabled = False
        GroupSet2.Enabled = False

    End Sub

    ''' <summary>
    ''' Entry point for showing an existing card. The order matters: belirle_vazgec disables edit
    ''' and delete, so they are enabled again only after the row has been loaded.
    ''' </summary>
    Public Sub belirle_kartdetay(ByVal grp_ As String, ByVal kod_ As String, ByVal ad_ As String)

        Me.Text = ad_ & " Kart Detayı"

        txtad.Text = ad_
        txtkod.Text = kod_

        belirle_vazgec()

        tl_mesaj.Text = "Kart Bilgileri Gösterimde."

        Try
            ' If the group is not found in the list, the user is warned and the first group is
            ' selected instead.
            cmbgrp.Text = grp_
            ' FindStringExact returns -1 when no item matches exactly, and the thrown exception
            ' sends that case to the warning below.
            If cmbgrp.FindStringExact(grp_) < 0 Then Throw New ArgumentException(grp_)
        Catch ex As Exception
            MsgBox("Grup Bilgisi Artık Geçersiz !", MsgBoxStyle.Exclamation, "Grup : " & grp_)
            Try
                ' A nested Try because setting SelectedIndex to 0 throws when the group list is
                ' empty.
                cmbgrp.SelectedIndex = 0
            Catch ex2 As Exception

            End Try
        End Try

        ' kartbilgigoster looks the record up by txtkod.Text, so the code must be set, as it is
        ' above, before this call.
        kartbilgigoster()

        cmm_duzelt.Enabled = True
        cmm_sil.Enabled = True

    End Sub


    Public Sub kartbilgigoster()

        ' The boxes are cleared first because the reads below only ever tick them; otherwise ticks
        ' from the previously shown card would stay.
        chk_mar.Checked = False
        chk_saha.Checked = False
        chk_vrs.Checked = False
        chkwe.Checked = False
        chkyk.Checked = False

        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_prsmst where prs_kod = @prs_kod", conS)
            cmd2S.Parameters.AddWithValue("@prs_kod", txtkod.Text)
            dread2S = cmd2S.ExecuteReader
            ' The result of Read is not checked; when no row has this code, the first field access
            ' throws and the error is shown in the catch.
            dread2S.Read()

            ' ToString turns a DBNull column into an empty string, so null columns show as empty
            ' boxes.
            txtotokod.Text = dread2S("prs_otokod").ToString
            txtaciklama.Text = dread2S("aciklama").ToString
            txtozelkod.Text = dread2S("ozelkod1").ToString
            txtmuhkod.Text = dread2S("ozelkod2").ToString

            txtprjkodd.Text = dread2S("prjkod").ToString
            txtsigno.Text = dread2S("sigortano").ToString
            txtadres.Text = dread2S("adres").ToString
            txtilce.Text = dread2S("ilce").ToString
            txtil.Text = dread2S("il").ToString
            txttelefon.Text = dread2S("telefon").ToString
            txtgsm.Text = dread2S("gsm").ToString
            txtemail.Text = dread2S("email").ToString

            ' If assigning the stored account type fails, the first list item is selected instead;
            ' the status combo below uses the same fallback.
            Try
                cmbhesap.Text = dread2S("ptakiphesap").ToString
            Catch ex As Exception
                cmbhesap.SelectedIndex = 0
            End Try

            Try
                cmbdurum.Text = dread2S("durum").ToString
            Catch ex As Exception
                cmbdurum.SelectedIndex = 0
            End Try

            txttc.Text = dread2S("tckimlik").ToString
            ' Multiplying by 1 forces a numeric conversion, so a stored "05" is shown as "5". An
            ' empty value leaves the box empty.
            If dread2S("maasgunu").ToString = "" Then txtmaasgun.Text = "" Else txtmaasgun.Text = dread2S("maasgunu").ToString * 1

            txtnetmaas.Text = Modgenel.paraformat(dread2S("netmaas").ToString, "2", True)
            txtagi.Text = Modgenel.paraformat(dread2S("brsaly").ToString, "2", True)

            ' Only the first 10 characters of the stored date text are kept. A start date shorter
            ' than that throws, and the catch below is reached with the later fields still showing
            ' older values. An empty leaving date is skipped.
            dtbasla.Value = dread2S("trhisbasi").ToString.Substring(0, 10)
            If dread2S("trhissonu").ToString <> "" Then dtayril.Text = dread2S("trhissonu").ToString.Substring(0, 10)

            txtbakiye.Text = Modgenel.paraformat(dread2S("prsbakiye").ToString, "2", True)

            ' A bit column gives "True" or "False" through ToString; any other value, including
            ' empty, leaves the box unticked.
            If dread2S("mrkvrd").ToString = "True" Then chk_mar.Checked = True
            If dread2S("pvdizn").ToString = "True" Then chk_saha.Checked = True
            If dread2S("mrkvrs").ToString = "True" Then chk_vrs.Checked = True
            If dread2S("webary").ToString = "True" Then chkwe.Checked = True
            If dread2S("shplk").ToString = "True" Then chkyk.Checked = True

            ' The reader is closed because conS is shared, and another command such as
            ' grupbilgioku's cannot read on the connection while this reader is open.
            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            ' Shows the message of the exception just caught; the reader and command are then
            ' released as on the normal path.
            MsgBox(Err.Description)
            dread2S.Close()
            cmd2S.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Prepares an empty card for entry. Status is forced to "Aktif" and locked, and the leaving
    ''' date is disabled, so a new card is saved as active with whatever date the picker holds.
    ''' </summary>
    Public Sub belirle_yeni()

        ' Resets the required-field labels, which kayitislemler paints red on a failed check, to
        ' the colour of Label7.
        Label2.ForeColor = Label7.ForeColor
        Label4.ForeColor = Label7.ForeColor
        Label20.ForeColor = Label7.ForeColor

        GroupSet1.Enabled = True
        GroupSet2.Enabled = True

        btnyeni.Enabled = False
        cmm_yeni.Enabled = False

        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True

        cmm_sil.Enabled = False
        cmm_duzelt.Enabled = False

        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True

        cmbdurum.Text = "Aktif"
        cmbdurum.Enabled = False
        dtayril.Enabled = False

        texttemizle()
        Me.Text = "Personel Kartı"

        tl_mesaj.Text = "İşlem Bekleniyor."
        txtkod.Enabled = True
        lbldurum.Text = "y"

        Try
            cmbgrp.Focus()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Only text boxes are reset, and the balance box shows "0". Combos, check boxes, date pickers
    ''' and lblgrpint keep the values of the previous card until they are set again.
    ''' </summary>
    Public Sub texttemizle()

        txtaciklama.Text = ""
        txtad.Text = ""
        txtadres.Text = ""
        txtagi.Text = ""
        txtbakiye.Text = "0"
        txtemail.Text = ""
        txtgsm.Text = ""
        txtil.Text = ""
        txtilce.Text = ""
        txtkod.Text = ""
        txtmaasgun.Text = ""
        txtmuhkod.Text = ""
        txtnetmaas.Text = ""
        txtotokod.Text = ""
        txtozelkod.Text = ""
        txtprjkodd.Text = ""
        txtsigno.Text = ""
        txttc.Text = ""
        txttelefon.Text = ""

    End Sub

    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        belirle_yeni()
    End Sub


    Private Sub cmm_yeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_yeni.Click
        belirle_yeni()
    End Sub

    Private Sub cmm_vazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_vazgec.Click
        belirle_vazgec()
    End Sub

    Private Sub btnvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvazgec.Click
        belirle_vazgec()
    End Sub

    ''' <summary>
    ''' Enter skips the code box when it is locked in edit mode; Esc closes the form.
    ''' </summary>
    Private Sub cmbgrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgrp.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If txtkod.Enabled = True Then txtkod.Focus() Else txtotokod.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub txtkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtotokod.Focus()
        End If
    End Sub

    Private Sub txtotokod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtotokod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtad.Focus()
        End If
    End Sub

    Private Sub txtad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtaciklama.Focus()
        End If
    End Sub

    Private Sub txtaciklama_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtozelkod.Focus()
        End If
    End Sub

    Private Sub txtozelkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtozelkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtmuhkod.Focus()
        End If
    End Sub

    Private Sub txtmuhkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmuhkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtprjkodd.Focus()
        End If
    End Sub

    Private Sub txtprjkodd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtprjkodd.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtsigno.Focus()
        End If
    End Sub
    Private Sub txtsigno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsigno.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtadres.Focus()
        End If
    End Sub

    Private Sub txtadres_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtadres.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtilce.Focus()
        End If
    End Sub

    Private Sub txtilce_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtilce.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtil.Focus()
        End If
    End Sub

    Private Sub txtil_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtil.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txttelefon.Focus()
        End If
    End Sub

    ''' <summary>
    ''' After the Enter handling, any key other than a digit, backspace (Chr(8)) or comma is
    ''' swallowed, so typing "0 532-1" leaves "05321". The phone, GSM, ID, pay-day and amount boxes
    ''' use the same filter.
    ''' </summary>
    Private Sub txttelefon_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttelefon.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtgsm.Focus()
        End If

        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(8) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If

    End Sub
    Private Sub txtgsm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtgsm.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtemail.Focus()
        End If

        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(8) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If

    End Sub
    Private Sub txtemail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtemail.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbhesap.Focus()
        End If

    End Sub
    ''' <summary>
    ''' The status combo is disabled in new mode, so Enter goes straight to the ID box.
    ''' </summary>
    Private Sub cmbhesap_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbhesap.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If cmbdurum.Enabled = True Then cmbdurum.Focus() Else txttc.Focus()
        End If
    End Sub

    Private Sub cmbdurum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbdurum.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txttc.Focus()
        End If
    End Sub

    Private Sub txttc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttc.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtmaasgun.Focus()
        End If


        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(8) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If

    End Sub

    Private Sub txtmaasgun_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmaasgun.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtnetmaas.Focus()
        End If

        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(8) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If

    End Sub

    Private Sub txtnetmaas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtnetmaas.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtagi.Focus()
        End If

        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(8) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If

    End Sub
    Private Sub txtagi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtagi.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            dtbasla.Focus()
        End If

        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(8) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The leaving-date picker is disabled in new mode, so Enter jumps to the save button.
    ''' </summary>
    Private Sub dtbasla_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtbasla.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If dtayril.Enabled = True Then dtayril.Focus() Else btnkaydet.Focus()
        End If
    End Sub

    Private Sub dtayril_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtayril.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    Private Sub cmm_kaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub

    ''' <summary>
    ''' Validates the form and saves it. Required fields are checked, empty optional fields are
    ''' filled with placeholders, numeric fields are checked and the flags are built, and only then
    ''' does lbldurum choose insert or update.
    ''' </summary>
    Public Sub kayitislemler()

        texttrim(Me)

        ' Code, name and group are required; Label2, Label4 and Label20 are painted red and stay
        ' red until belirle_yeni resets them.
        If txtkod.Text = "" Or txtad.Text = "" Or cmbgrp.Text = "" Then
            MsgBox("Zorunlu Alanları Doldurunuz !", MsgBoxStyle.Exclamation)
            Label2.ForeColor = Color.Red
            Label4.ForeColor = Color.Red
            Label20.ForeColor = Color.Red
            Exit Sub
        End If

        ' A code of "0" is also rejected by the edit and delete handlers, which treat it as no
        ' card.
        If txtkod.Text = "0" Then
            MsgBox("Geçersiz Kod !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Empty optional fields get placeholder values ("-", "0", "@", or "1" for the pay day), so
        ' save_prsmst and edit_prsmst never receive empty text for them.
        If txtotokod.Text = "" Then txtotokod.Text = "-"
        If txtaciklama.Text = "" Then txtaciklama.Text = "-"
        If txtozelkod.Text = "" Then txtozelkod.Text = "-"
        If txtmuhkod.Text = "" Then txtmuhkod.Text = "-"
        If txtprjkodd.Text = "" Then txtprjkodd.Text = "0"
        If txtsigno.Text = "" Then txtsigno.Text = "0"

        If txtadres.Text = "" Then txtadres.Text = "-"
        If txtilce.Text = "" Then txtilce.Text = "-"
        If txtil.Text = "" Then txtil.Text = "-"
        If txttelefon.Text = "" Then txttelefon.Text = "0"
        If txtgsm.Text = "" Then txtgsm.Text = "0"
        If txtemail.Text = "" Then txtemail.Text = "@"

        If txttc.Text = "" Then txttc.Text = "0"
        If txtmaasgun.Text = "" Then txtmaasgun.Text = "1"
        If txtnetmaas.Text = "" Then txtnetmaas.Text = "0"

        If txtagi.Text = "" Then txtagi.Text = "0"

        ' Whenever rakamkontrol returns 0 for the text, the pay day falls back to "1" and the two
        ' amounts fall back to "0".
        mm = rakamkontrol(txtmaasgun.Text, False)
        If mm = 0 Then txtmaasgun.Text = "1"

        mm = rakamkontrol(txtnetmaas.Text, False)
        If mm = 0 Then txtnetmaas.Text = "0"

        mm = rakamkontrol(txtagi.Text, False)
        If mm = 0 Then txtagi.Text = "0"

        ' Zeroing before setting means a box unticked since the last save is stored as 0.
        xmarketx = 0
        xsahax = 0
        xveresix = 0
        xwebary = 0
        xsahplk = 0
        If chk_mar.Checked = True Then xmarketx = 1
        If chk_saha.Checked = True Then xsahax = 1
        If chkwe.Checked = True Then xwebary = 1
        If chkyk.Checked = True Then xsahplk = 1
        If chk_vrs.Checked = True Then xveresix = 1

        ' This check compares exact text and covers only these three spellings. It runs after the
        ' placeholders above, so those stay visible when the save is refused.
        If txtkod.Text = "OTM" Or txtkod.Text = "otm" Or txtkod.Text = "Otm" Then
            MsgBox("Geçersiz Personel Kodu !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        ' The save button is disabled before the database work starts. The duplicate-name exit
        ' and a failed save turn it back on; a successful save leaves it off through belirle_vazgec.
        btnkaydet.Enabled = False

        If lbldurum.Text = "y" Then
            ' Only new cards are checked for a duplicate name; edits skip this lookup.
            gelenkod = Mod_Ver.get_PRSkod_addan(txtad.Text)

            If Len(gelenkod) > 1 Then
                MsgBox("Bu İsim daha önce kaydedilmiş !", MsgBoxStyle.Exclamation)

                btnkaydet.Enabled = True
                Exit Sub
            End If



            ' lblgrpint comes from grupbilgioku when the group combo loses focus, or is "0" if
            ' that read failed. Both dates go through ToShortDateString even when the leaving-date
            ' picker is disabled.
            save_prsmst(cmbgrp.Text, txtkod.Text, txtotokod.Text, txtad.Text, txtaciklama.Text, txtozelkod.Text, txtmuhkod.Text, _
                               txtadres.Text, txtilce.Text, txtil.Text, txttelefon.Text, txtgsm.Text, _
                               txtemail.Text, cmbhesap.Text, txtmaasgun.Text, txtnetmaas.Text, txtsigno.Text, _
                               txttc.Text, dtbasla.Value.ToShortDateString, dtayril.Value.ToShortDateString, cmbdurum.Text, _
                               xmarketx, xsahax, xveresix, xwebary, xsahplk, CInt(lblgrpint.Text * 1), txtprjkodd.Text, txtagi.Text)


            ' A zero in int_prskayit1 after the call counts as failure, and the save button is
            ' enabled again for a retry.
            If int_prskayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation)
                btnkaydet.Enabled = True

            Else

                MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
                ' "-" matches neither branch, so saving does nothing until belirle_yeni or
                ' belirle_duzelt sets a mode again.
                lbldurum.Text = "-"
                belirle_vazgec()


                If frm_prsliste.Visible = True Then
                    frm_prsliste.listeyukle()
                End If

            End If

        ElseIf lbldurum.Text = "d" Then

            ' The group number is read again here because cmbgrp_LostFocus fetches it only in new
            ' mode, so a group changed during editing is saved with its own number.
            lblgrpint.Text = get_prsgrupint(cmbgrp.Text)

            edit_prsmst(cmbgrp.Text, txtkod.Text, txtotokod.Text, txtad.Text, txtaciklama.Text, txtozelkod.Text, txtmuhkod.Text, _
                                 txtadres.Text, txtilce.Text, txtil.Text, txttelefon.Text, txtgsm.Text, _
                                 txtemail.Text, cmbhesap.Text, txtmaasgun.Text, txtnetmaas.Text, txtsigno.Text, _
                                 txttc.Text, dtbasla.Value.ToShortDateString, dtayril.Value.ToShortDateString, cmbdurum.Text, _
                                 xmarketx, xsahax, xveresix, xwebary, xsahplk, CInt(lblgrpint.Text * 1), txtprjkodd.Text, txtagi.Text)


            If int_prskayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation)
                btnkaydet.Enabled = True

            Else

                MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
                lbldurum.Text = "-"
                belirle_vazgec()

                If frm_prsliste.Visible = True Then
                    frm_prsliste.listeyukle()

                End If
            End If

        End If


    End Sub

    Private Sub cmbgrp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgrp.LostFocus
        ' The group defaults are read only while creating a card. In edit mode, lblgrpint is
        ' read again just before saving.
        If lbldurum.Text = "y" Then
            If cmbgrp.Text <> "" Then
                grupbilgioku()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the chosen group's row. Its district and city overwrite whatever is in those boxes,
    ''' and its number goes to lblgrpint. On any failure, including a missing row, lblgrpint becomes
    ''' "0" and the address boxes are left unchanged.
    ''' </summary>
    Public Sub grupbilgioku()

        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_prsgrp where prs_grp = @prs_grp", conS)
            cmd2S.Parameters.AddWithValue("@prs_grp", cmbgrp.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()

            txtilce.Text = dread2S("ilce").ToString
            txtil.Text = dread2S("il").ToString
            lblgrpint.Text = dread2S("grpint").ToString

            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            lblgrpint.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Edit mode is offered only while a real card code is loaded.
    ''' </summary>
    Private Sub cmm_duzelt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_duzelt.Click
        If txtkod.Text = "" Or txtkod.Text = "0" Then Exit Sub
        belirle_duzelt()
    End Sub

    ''' <summary>
    ''' Deleting needs a card code, a password equal to MDI1.lblyetsifre.Text, a Yes confirmation,
    ''' and no linked movement or shift records, checked in that order.
    ''' </summary>
    Private Sub cmm_sil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_sil.Click
        If txtkod.Text = "" Or txtkod.Text = "0" Then Exit Sub

        If Dialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If

        ' The dialog is disposed only after its password text has been copied out.
        Dialog1.Dispose()

        If strnumber = MDI1.lblyetsifre.Text Then
            'ok
        Else
            MsgBox("Geçersiz Şifre")
            Exit Sub
        End If

        ans = MsgBox("Personel Kartı : " & txtad.Text & " Silinsin mi ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")

        If ans = vbNo Then Exit Sub

        sayhrk = Mod_Ver.ver_KartHRKsayi(txtkod.Text, "PRS")
        ' When rakamkontrol returns 0 for the movement count text, the count is treated as "0".
        mm = rakamkontrol(sayhrk, False)
        If mm = 0 Then sayhrk = "0"

        sayvrd = Mod_Ver.ver_prsDahilVRdsayi(txtkod.Text)

        ' For example, with sayhrk "3" and sayvrd "0" the message reports 3 movements and 0
        ' shifts, and nothing is deleted.
        If sayhrk * 1 > 0 Or sayvrd * 1 > 0 Then
            MsgBox("Bu Personel Kartına Bağlı, " & vbNewLine & sayhrk & _
      " Adet Hareket," & vbNewLine & sayvrd & "  Adet Vardiya Kaydı Mevcut.", MsgBoxStyle.Exclamation, "Silme Başarısız !")
            Exit Sub
        End If

        ' After the delete the list is refreshed, and the form closes because the card it shows no
        ' longer exists.
        delete_prskart(txtkod.Text, txtad.Text)

        If frm_prsliste.Visible = True Then
            frm_prsliste.listeyukle()
        End If

        Me.Close()

    End Sub


    Private Sub cmbgrp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbgrp.SelectedIndexChanged
    End Sub

    Private Sub txtkod_TextChanged(sender As Object, e As EventArgs) Handles txtkod.TextChanged

    End Sub
End Class
