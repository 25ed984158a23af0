' Loads one card keyed by the code in txtkod: the main record from tbl_chmst, its plates from
' tbl_chplaka, its note from tbl_chnotx, and a picture from the file path stored on the card. The
' form moves between three button and field states: read-only (belirle_vazgec), new (belirle_yeni)
' and edit (belirle_duzelt). belirle_kartdetay is the entry point for showing a card; it puts the
' code into txtkod first, because every query filters on txtkod.Text. All queries share the
' connection conS and the fields cmd2S and dread2S, so each loader closes its reader before the
' next loader runs. Payment terms have two layouts stacked on the same spot by vd_pozison and
' switched by vade_standart and vade_ozel. Enter moves focus along a fixed chain of fields, and
' the numeric fields accept only digits, comma and backspace.
Partial Public Class frm_chyeni
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fixes the window size, starts in the read-only state so nothing is editable until a card is
    ''' shown or a new one is begun, and stacks the two terms layouts before either is shown.
    ''' </summary>
    Private Sub frm_chyeni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Height = 619
        Me.Width = 1044
        belirle_vazgec()
        cmb_yuklechkgrp(cmbgrp)
        Call vd_pozison()
        ' The two item texts must match, character for character, the strings that kartbilgigoster
        ' assigns to cmb_vad.Text when it selects a terms mode. Index 0 is the default for a blank
        ' form.
        cmb_vad.Items.Clear()
        cmb_vad.Items.Add("Takip Eden Ayın .. Günü")
        cmb_vad.Items.Add("Ayın Son Günü")
        cmb_vad.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Edit state for a card that is already shown. It differs from belirle_yeni in three ways:
    ''' txtkod is locked so the key being edited cannot change, the picture button is enabled, and
    ''' the fields are not cleared. Plate, analysis and note buttons are turned off while editing.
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
        GroupSet3.Enabled = True
        GroupSet4.Enabled = True
        btn_ekleresim.Enabled = True
        txtkod.Enabled = False

        btnyeniplaka.Enabled = False
        btnanal.Enabled = False
        btnyeninot.Enabled = False


        ' lbldurum carries the state marker, "d" here and "y" in belirle_yeni, so any code that
        ' reads lbldurum can tell which of the two states the form is in.
        lbldurum.Text = "d"
        ' Focus can fail when the control cannot take focus, for example while the form is not yet
        ' visible; the error is ignored so the state change itself still completes.
        Try
            cmbgrp.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' txtkod must be set before the loaders run, since chnotgoster, plakagoster and
    ''' kartbilgigoster all query by txtkod.Text. belirle_vazgec first puts the form into read-only
    ''' mode; the lines after it then re-enable only the actions that make sense for a saved card:
    ''' edit, delete, new plate, analysis and note.
    ''' </summary>
    Public Sub belirle_kartdetay(ByVal grp_ As String, ByVal snf_ As String, ByVal kod_ As String, ByVal ad_ As String)
        ' The Integer 1 is converted to the text "1" on assignment.
        lblgelengrup.Text = 1
        lblgelensinif.Text = 1
        txtkod.Text = kod_
        txtad.Text = ad_
        Me.Text = ad_ & " Kart Detayı"
        belirle_vazgec()
        tl_mesaj.Text = "Kart Bilgileri Gösterimde."
        btnyeniplaka.Enabled = True
        btnanal.Enabled = True
        btnyeninot.Enabled = True
        Call kartbilgigoster()
        cmm_duzelt.Enabled = True
        cmm_sil.Enabled = True
        Call plakagoster()
        Call chnotgoster()
        Call resimgoster()
        btnyeniplaka.Enabled = True
        btnanal.Enabled = True
        btnyeninot.Enabled = True
    End Sub
    ''' <summary>
    ''' With no note row, Read returns False and reading the ch_not item throws. The Catch then
    ''' shows an empty note instead of an error, and the reader is still closed so the shared fields
    ''' can be reused.
    ''' </summary>
    Public Sub chnotgoster()
        Try
            cmd2S = New SqlClient.SqlCommand("Select ch_not From tbl_chnotx WHERE ch_kod = @ch_kod", conS)
            cmd2S.Parameters.AddWithValue("@ch_kod", txtkod.Text)
            dread2S = cmd2S.ExecuteReader : dread2S.Read()
            txtchnot.Text = dread2S.Item("ch_not").ToString
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            txtchnot.Text = ""
            dread2S.Close() : cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the plate list from scratch. ingCount follows the index of the row just added so
    ''' that its subitems attach to it. Each row shows plk_id as the item text with image index 1,
    ''' then ch_kod, ch_plaka and surucuad as columns, sorted by plate.
    ''' </summary>
    Public Sub plakagoster()
        lvplaka.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_chplaka WHERE ch_kod = @ch_kod order by ch_plaka", conS)
            cmd2S.Parameters.AddWithValue("@ch_kod", txtkod.Text)

            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                lvplaka.Items.Add(dread2S.Item("plk_id").ToString, 1)
                lvplaka.Items(ingCount).SubItems.Add(dread2S.Item("ch_kod").ToString)
                lvplaka.Items(ingCount).SubItems.Add(dread2S.Item("ch_plaka").ToString)
                lvplaka.Items(ingCount).SubItems.Add(dread2S.Item("surucuad").ToString)
                ingCount += 1
            Loop
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close() : cmd2S.Dispose()
        End Try
        ' Scrolls the last plate into view. For example, with 3 plates ingCount ends at 3 and item
        ' 2 is shown. With no plates the index is -1, the call throws, and the error is ignored.
        Try
            lvplaka.Items(ingCount - 1).EnsureVisible()
        Catch ex As Exception
        End Try


        tl_mesaj.Text = lvplaka.Items.Count & " Plaka Listelendi.."
    End Sub
    ''' <summary>
    ''' The checkboxes and gelenvadeduzeni are reset before the query. If the card is missing or the
    ''' read fails partway, the flags then stay unchecked and Val("0") matches none of the terms
    ''' branches below.
    ''' </summary>
    Public Sub kartbilgigoster()
        chk_satici.Checked = False
        chkwe.Checked = False
        chk_sms.Checked = False
        chk_veresiye.Checked = False
        chk_yonkilit.Checked = False
        gelenvadeduzeni = "0"
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_chmst where ch_kod = @ch_kod", conS)
            cmd2S.Parameters.AddWithValue("@ch_kod", txtkod.Text)

            ' Only the first row is used; ch_kod is expected to identify one card.
            dread2S = cmd2S.ExecuteReader : dread2S.Read()
            gelengrup = dread2S.Item("ch_grp").ToString
            gelensinif = dread2S.Item("ch_snf").ToString
            txtotokod.Text = dread2S.Item("ch_ttskod").ToString
            txtad.Text = dread2S.Item("ch_ad").ToString
            txtyetkili.Text = dread2S.Item("yetkili").ToString
            txtozelkod.Text = dread2S.Item("ozelkod1").ToString
            txtmuhkod.Text = dread2S.Item("ozelkod2").ToString
            txtuetakip.Text = dread2S.Item("uet_stk").ToString
            txtprjkod.Text = dread2S.Item("prjkod").ToString


            txttel1.Text = dread2S.Item("telefon1").ToString
            txttel2.Text = dread2S.Item("telefon2").ToString
            txtfax.Text = dread2S.Item("fax").ToString
            txtgsm.Text = dread2S.Item("yetkiligsm").ToString
            txtmail.Text = dread2S.Item("firmamail").ToString
            txtweb.Text = dread2S.Item("url").ToString
            txtadres.Text = dread2S.Item("iletadres").ToString
            txtilce.Text = dread2S.Item("iletilce").ToString
            txtill.Text = dread2S.Item("iletil").ToString
            txtvd.Text = dread2S.Item("vdaire").ToString
            txtvn.Text = dread2S.Item("vno").ToString
            txttc.Text = dread2S.Item("tckimlik").ToString

            txtlmt_vgenel.Text = paraformat(dread2S.Item("vfislimit").ToString, "2", True)
            txtlmt_dgenel.Text = paraformat(dread2S.Item("chlimit").ToString, "2", True)
            txtlmt_vislem.Text = paraformat(dread2S.Item("tkvfslmt").ToString, "2", True)
            txtlmt_dislem.Text = paraformat(dread2S.Item("tkchmlmt").ToString, "2", True)
            txtisk_vfis.Text = paraformat(dread2S.Item("vfisiskyuz").ToString, "2", True)
            txtisk_fat.Text = paraformat(dread2S.Item("ftraiskyuz").ToString, "2", True)

            ' gelenvadeduzeni is read here, while the reader is still open, and only acted on
            ' after the reader is closed.
            gelenvadeduzeni = dread2S.Item("vadetur").ToString
            ' Multiplying the text by 1 forces a numeric conversion, so stored text such as "045"
            ' is shown as 45. Text that is not numeric makes the conversion throw; the Catch then
            ' reports it, and the fields after this point stay unfilled.
            txtvade_vfis.Text = dread2S.Item("vfisvade").ToString * 1
            txtvade_fat.Text = dread2S.Item("ftravade").ToString * 1
            txtvade_gun.Text = dread2S.Item("vadegun").ToString * 1
            lblresimyol.Text = dread2S.Item("chresim").ToString
            txtchbak.Text = paraformat(dread2S.Item("bakiyech").ToString, "2", True)
            ' Bit columns turn into the text "True" or "False"; a DBNull turns into empty text,
            ' which leaves the box unchecked because of the reset at the top.
            If dread2S.Item("iznalfat").ToString = "True" Then chk_satici.Checked = True
            If dread2S.Item("smsvrs").ToString = "True" Then chk_sms.Checked = True
            If dread2S.Item("sahplk").ToString = "True" Then chk_yonkilit.Checked = True
            If dread2S.Item("mrkvrs").ToString = "True" Then chk_veresiye.Checked = True
            If dread2S.Item("webary").ToString = "True" Then chkwe.Checked = True

            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            ' In a Catch block the VB Err object holds the caught exception, so its description is
            ' what the user sees. The reader is closed anyway so the next query can open a new
            ' one.
            MsgBox(Err.Description)
            dread2S.Close() : cmd2S.Dispose()
        End Try


        ' Val turns the text into a number: 1 is the standard terms layout, 2
        ' is "Takip Eden Ayın .. Günü" and 3 is "Ayın Son Günü".
        If Val(gelenvadeduzeni) = 1 Then
            ' Checking the radio also fires rdstd_CheckedChanged; the explicit vade_standart call
            ' applies the layout even if the radio was already checked and no event fires.
            rdstd.Checked = True
            Call vade_standart()
        ElseIf Val(gelenvadeduzeni) = 2 Then
            Call vade_ozel()
            rdozl.Checked = True
            cmb_vad.Text = "Takip Eden Ayın .. Günü"

        ElseIf Val(gelenvadeduzeni) = 3 Then
            rdozl.Checked = True
            cmb_vad.Text = "Ayın Son Günü"
        End If

        ' The group must be set before the class, because the class list is reloaded for whatever
        ' group ends up in cmbgrp. If the stored group cannot be applied, the first group is
        ' chosen instead; an empty list makes that fail too, and that error is ignored.
        Try
            cmbgrp.Text = gelengrup
        Catch ex As Exception
            MsgBox("Grup Bilgisi Artık Geçersiz !", MsgBoxStyle.Exclamation, gelengrup)
            Try
                cmbgrp.SelectedIndex = 0
            Catch ex1 As Exception

            End Try
        End Try
        ' Reloads cmbsnf for the group that is now selected, which may be the fallback group
        ' rather than the stored one.
        cmb_yuklechksnf(cmbsnf, cmbgrp.Text)

        Try
            cmbsnf.Text = gelensinif
        Catch ex As Exception
            MsgBox("Sınıf Bilgisi Artık Geçersiz !", MsgBoxStyle.Exclamation, gelengrup)
            Try
                cmbsnf.SelectedIndex = 0
            Catch ex2 As Exception

            End Try
        End Try
    End Sub
    ''' <summary>
    ''' The old image is detached before it is disposed, so the PictureBox never paints a disposed
    ''' image. Image.FromFile keeps its file locked for as long as the image lives, so disposing it
    ''' also frees the previous file. A blank, missing or unreadable path throws and leaves the box
    ''' empty.
    ''' </summary>
    Public Sub resimgoster()
        Try
            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
            Dim eskiResim As Image = PictureBox1.Image
            PictureBox1.Image = Nothing
            If eskiResim IsNot Nothing Then eskiResim.Dispose()
            PictureBox1.Image = Image.FromFile(lblresimyol.Text)
        Catch ex As Exception
            PictureBox1.Image = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Moves the special-terms controls (cmb_vad, txtvade_gun, Label26, Label27) onto the rows of
    ''' the standard ones (txtvade_vfis, txtvade_fat, Label16, Label25). Because vade_standart and
    ''' vade_ozel show one set and hide the other, the two layouts take turns in one place.
    ''' </summary>
    Public Sub vd_pozison()
        cmb_vad.Top = txtvade_vfis.Top
        txtvade_gun.Top = txtvade_fat.Top
        Label26.Top = Label16.Top
        Label27.Top = Label25.Top
    End Sub
    ''' <summary>
    ''' Plates, note and related buttons are cleared or disabled because the new card has no saved
    ''' code yet. The labels get Label1's colour, undoing any other colour set on them. txtkod is
    ''' editable only in this state.
    ''' </summary>
    Public Sub belirle_yeni()
        lvplaka.Items.Clear()
        btnyeniplaka.Enabled = False
        btnanal.Enabled = False
        btnyeninot.Enabled = False
        txtchnot.Text = ""
        TabControl1.SelectedIndex = 0
        Label4.ForeColor = Label1.ForeColor
        Label21.ForeColor = Label1.ForeColor
        Label2.ForeColor = Label1.ForeColor
        Label20.ForeColor = Label1.ForeColor


        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        GroupSet3.Enabled = True
        GroupSet4.Enabled = True
        btn_ekleresim.Enabled = False

        btnyeni.Enabled = False
        cmm_yeni.Enabled = False

        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        cmm_sil.Enabled = False
        cmm_duzelt.Enabled = False
        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True

        ' Order matters: texttemizle sets txtvade_gun to empty, and the vade_standart call after
        ' it sets it back to "0", so a new card starts with zero days.
        Call texttemizle()
        Me.Text = "Müşteri-Satıcı Kartı"
        tl_mesaj.Text = "İşlem Bekleniyor."
        Call vade_standart()
        txtkod.Enabled = True
        lbldurum.Text = "y"
        Try
            cmbgrp.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Read-only state: only the new-card actions remain usable, and all four field groups and the
    ''' picture button are locked. Field contents are left as they are.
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
        GroupSet3.Enabled = False
        GroupSet4.Enabled = False
        btn_ekleresim.Enabled = False

    End Sub
    ''' <summary>
    ''' Locks the same field groups as belirle_vazgec and also clears every field, but leaves the
    ''' buttons and menu items unchanged.
    ''' </summary>
    Public Sub xacilset1()
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False
        GroupSet3.Enabled = False
        GroupSet4.Enabled = False
        btn_ekleresim.Enabled = False
        Call texttemizle()
    End Sub
    ''' <summary>
    ''' Clears only the text boxes. The balance starts at "0" rather than empty; checkboxes, combo
    ''' boxes, plates, note and picture are left unchanged.
    ''' </summary>
    Public Sub texttemizle()
        txtad.Text = ""
        txtadres.Text = ""

        txtchbak.Text = "0"
        txtfax.Text = ""

        txtgsm.Text = ""
        txtilce.Text = ""
        txtill.Text = ""
        txtisk_fat.Text = ""
        txtisk_vfis.Text = ""
        txtkod.Text = ""
        txtlmt_dgenel.Text = ""
        txtlmt_dislem.Text = ""
        txtlmt_vgenel.Text = ""
        txtlmt_vislem.Text = ""

        txtmail.Text = ""
        txtmuhkod.Text = ""
        txtotokod.Text = ""
        txtozelkod.Text = ""
        txtprjkod.Text = ""
        txttc.Text = ""
        txttel1.Text = ""
        txttel2.Text = ""

        txtuetakip.Text = ""
        txtvade_fat.Text = ""
        txtvade_gun.Text = ""
        txtvade_vfis.Text = ""
        txtvd.Text = ""
        txtvn.Text = ""
        txtweb.Text = ""
        txtyetkili.Text = ""

    End Sub
    'Yeni kart açma
    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        belirle_yeni()
    End Sub

    Private Sub cmm_yeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_yeni.Click
        belirle_yeni()

    End Sub
    ''' <summary>
    ''' Shows the invoice and slip day boxes and hides the special-mode controls. txtvade_gun is
    ''' forced to "0" so a hidden day count is never carried over.
    ''' </summary>
    Public Sub vade_standart()
        Label16.Visible = True
        Label25.Visible = True
        txtvade_vfis.Visible = True
        txtvade_fat.Visible = True
        cmb_vad.Visible = False
        txtvade_gun.Visible = False
        Label27.Visible = False
        Label26.Visible = False
        txtvade_gun.Text = "0"
    End Sub
    Public Sub vade_ozel()
        Label16.Visible = False
        Label25.Visible = False
        txtvade_vfis.Visible = False
        txtvade_fat.Visible = False
        cmb_vad.Visible = True
        txtvade_gun.Visible = True
        Label27.Visible = True
        Label26.Visible = True
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when rdstd gains its check and when it loses it, so this single
    ''' handler covers both layouts.
    ''' </summary>
    Private Sub rdstd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdstd.CheckedChanged
        If rdstd.Checked = True Then
            vade_standart()

        Else
            vade_ozel()
        End If
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter (13) moves on to the class box; Escape (27) closes the form. Setting Handled stops the
    ''' key from being processed further.
    ''' </summary>
    Private Sub cmbgrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgrp.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbsnf.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub cmbsnf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbsnf.KeyPress
        ' In the new state the chain continues to the code box; while editing, txtkod is disabled,
        ' so focus skips straight to txtotokod.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If txtkod.Enabled = True Then
                txtkod.Focus()
            Else
                txtotokod.Focus()
            End If
        End If
    End Sub


    Private Sub txtotokod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtotokod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtad.Focus()
        End If
    End Sub

    Private Sub txtkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtotokod.Focus()
        End If
    End Sub

    Private Sub txtad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtyetkili.Focus()
        End If
    End Sub

    Private Sub txtyetkili_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtyetkili.KeyPress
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
            txtuetakip.Focus()
        End If
    End Sub

    Private Sub txtuetakip_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtuetakip.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtprjkod.Focus()
        End If
    End Sub

    Private Sub txtprjkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtprjkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txttel1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter is handled first; the filter after it marks Enter as handled again, which does no
    ''' harm. Digits, backspace and comma get through, so "0212" can be typed but spaces, "+" or "-"
    ''' cannot. Pasted text does not raise KeyPress and bypasses this filter.
    ''' </summary>
    Private Sub txttel1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttel1.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txttel2.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            'yalnız sayı değilmi ?            
            If e.KeyChar <> ControlChars.Back Then

                If Not (e.KeyChar = ",") Then
                    'Geri silme tuşumu    
                    'Virgül mü?    
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txttel1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttel1.TextChanged

    End Sub

    ''' <summary>
    ''' Same Enter step and digit, backspace and comma filter as txttel1.
    ''' </summary>
    Private Sub txttel2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttel2.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtfax.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            'yalnız sayı değilmi ?            
            If e.KeyChar <> ControlChars.Back Then

                If Not (e.KeyChar = ",") Then
                    'Geri silme tuşumu    
                    'Virgül mü?    
                    e.Handled = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same Enter step and digit, backspace and comma filter as txttel1.
    ''' </summary>
    Private Sub txtfax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtfax.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtgsm.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            'yalnız sayı değilmi ?            
            If e.KeyChar <> ControlChars.Back Then

                If Not (e.KeyChar = ",") Then
                    'Geri silme tuşumu    
                    'Virgül mü?    
                    e.Handled = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same Enter step and digit, backspace and comma filter as txttel1.
    ''' </summary>
    Private Sub txtgsm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtgsm.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtmail.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            'yalnız sayı değilmi ?            
            If e.KeyChar <> ControlChars.Back Then

                If Not (e.KeyChar = ",") Then
                    'Geri silme tuşumu    
                    'Virgül mü?    
                    e.Handled = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Email and web fields have no character filter, only the Enter step.
    ''' </summary>
    Private Sub txtmail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmail.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtweb.Focus()
        End If
    End Sub

    Private Sub txtweb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtweb.KeyPress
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
            txtill.Focus()
        End If
    End Sub


    Private Sub txtill_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtill.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtvd.Focus()
        End If
    End Sub

    Private Sub txtvd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvd.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtvn.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same digit, backspace and comma filter as txttel1.
    ''' </summary>
    Private Sub txtvn_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvn.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txttc.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            'yalnız sayı değilmi ?            
            If e.KeyChar <> ControlChars.Back Then

                If Not (e.KeyChar = ",") Then
                    'Geri silme tuşumu    
                    'Virgül mü?    
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same digit, backspace and comma filter as txttel1; Enter moves into the limit fields.
    ''' </summary>
    Private Sub txttc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttc.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtlmt_vgenel.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            'yalnız sayı değilmi ?            
            If e.KeyChar <> ControlChars.Back Then

                If Not (e.KeyChar = ",") Then
                    'Geri silme tuşumu    
                    'Virgül mü?    
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The limit and discount fields accept a comma so decimal amounts can be typed; the filter
    ''' does not stop more than one comma.
    ''' </summary>
    Private Sub txtlmt_vgenel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtlmt_vgenel.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtlmt_dgenel.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            'yalnız sayı değilmi ?            
            If e.KeyChar <> ControlChars.Back Then

                If Not (e.KeyChar = ",") Then
                    'Geri silme tuşumu    
                    'Virgül mü?    
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtlmt_dgenel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtlmt_dgenel.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtlmt_vislem.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            'yalnız sayı değilmi ?            
            If e.KeyChar <> ControlChars.Back Then

                If Not (e.KeyChar = ",") Then
                    'Geri silme tuşumu    
                    'Virgül mü?    
                    e.Handled = True
                End If
            End If
        End If
    End Sub


    Private Sub txtlmt_vislem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtlmt_vislem.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtlmt_dislem.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            'yalnız sayı değilmi ?            
            If e.KeyChar <> ControlChars.Back Then

                If Not (e.KeyChar = ",") Then
                    'Geri silme tuşumu    
                    'Virgül mü?    
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtlmt_dislem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtlmt_dislem.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtisk_vfis.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            'yalnız sayı değilmi ?            
            If e.KeyChar <> ControlChars.Back Then

                If Not (e.KeyChar = ",") Then
                    'Geri silme tuşumu    
                    'Virgül mü?    
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtisk_vfis_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtisk_vfis.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtisk_fat.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            'yalnız sayı değilmi ?            
            If e.KeyChar <> ControlChars.Back Then

                If Not (e.KeyChar = ",") Then
                    'Geri silme tuşumu    
                    'Virgül mü?    
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter goes to whichever terms layout is visible: the slip day box in standard mode,
    ''' otherwise the cmb_vad combo. Focusing a hidden control would fail.
    ''' </summary>
    Private Sub txtisk_fat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtisk_fat.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If txtvade_vfis.Visible = True Then
                txtvade_vfis.Focus()
            Else
                cmb_vad.Focus()
            End If
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            'yalnız sayı değilmi ?            
            If e.KeyChar <> ControlChars.Back Then

                If Not (e.KeyChar = ",") Then
                    'Geri silme tuşumu    
                    'Virgül mü?    
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to the invoice day box; the same digit, backspace and comma filter applies.
    ''' </summary>
    Private Sub txtvade_vfis_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvade_vfis.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtvade_fat.Focus()

        End If
        If Not Char.IsDigit(e.KeyChar) Then
            'yalnız sayı değilmi ?            
            If e.KeyChar <> ControlChars.Back Then

                If Not (e.KeyChar = ",") Then
                    'Geri silme tuşumu    
                    'Virgül mü?    
                    e.Handled = True
                End If
            End If
        End If
    End Sub


End Class
