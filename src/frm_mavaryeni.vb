''' <summary>
''' Saves a new master record for a chosen "Kasa" entry and staff member. On load it fixes an ID
''' prefixed with "M", fills the register and staff lists, and shows that register's amount in
''' txtbpara. Pressing Enter moves focus from date to time, then register, staff and the save
''' button. The save button and the menu item both run kayitislemler. It checks the staff choice and
''' refuses a register that already has a staff name on record. It then saves through
''' save_mrk_mrdmaster and reads int_mrk_vrdmst to tell success from failure.
''' </summary>
Public Class frm_mavaryeni

    Private gelen_prsad As String

    Public Sub yeni()
    
        Try
            dttarih.Focus()
        Catch ex As Exception

        End Try

        
    End Sub
    Private Sub frm_mavaryeni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 498
        Me.Height = 248
        ' The ID is set once at load, so every save attempt from this form instance reuses it.
        lblvrdid.Text = "M" & VRDsidolustur()

        cmbkasa.Items.Clear()
        cmbkasa.Items.Add("Kasa 1")
        cmbkasa.Items.Add("Kasa 2")
        cmbkasa.Items.Add("Kasa 3")
        cmbkasa.Items.Add("Kasa 4")
        cmbkasa.Items.Add("Kasa 5")
        cmbkasa.Items.Add("Kasa 6")
        cmbkasa.Items.Add("Kasa 7")
        cmbkasa.Items.Add("Kasa 8")
        cmbkasa.Items.Add("Kasa 9")
        cmbkasa.Items.Add("Kasa 10")
        cmbkasa.Items.Add("Kasa 11")
        cmbkasa.Items.Add("Kasa 12")
        cmbkasa.Items.Add("Kasa 13")
        cmbkasa.Items.Add("Kasa 14")
        cmbkasa.Items.Add("Kasa 15")
        cmbkasa.Items.Add("Kasa 16")
        ' Selecting index 0 makes cmbkasa.Text "Kasa 1", which the amount lookup below depends on.
        cmbkasa.SelectedIndex = 0

        cmb_yukleprsmstMRKVRD(cmbpers)
        ' DoEvents lets pending UI messages run before the next lookup.
        Application.DoEvents()
        txtbpara.Text = get_Mvrd_bozukpara(cmbkasa.Text)
    End Sub
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    Private Sub dttarih_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dttarih.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            dtsaat.Focus()
        End If
    End Sub
    Private Sub dtsaat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtsaat.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbkasa.Focus()
        End If
    End Sub
    Private Sub cmbkasa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkasa.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbpers.Focus()
        End If
    End Sub
    Private Sub txtad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbpers.Focus()
        End If
    End Sub
    Private Sub cmbpers_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbpers.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
    End Sub
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    Public Sub kayitislemler()

        lblprskod.Text = get_PRSkod_addan(cmbpers.Text)
        ' The staff name is turned into a code first. An empty name, or a code of "", "0" or "-",
        ' counts as no valid choice and stops the save.
        If cmbpers.Text = "" Or lblprskod.Text = "" Or lblprskod.Text = "0" Or lblprskod.Text = "-" Then
            MsgBox("Personel (Kasiyer) Seçimi !", vbExclamation)
            Exit Sub
        End If

        gelen_prsad = get_Mvrd_prsad(cmbkasa.Text)
        ' Any returned name longer than one character blocks the save, so an empty or
        ' one-character result such as "-" lets it go ahead.
        If Len(gelen_prsad) > 1 Then
            MsgBox(cmbkasa.Text & " Vardiyası Oluşturulamadı !" & vbCrLf & _
            "Kasa Durumu : Açık , Personel : " & gelen_prsad, vbExclamation, "Hata !")
            Exit Sub
        End If
        ' Re-reading here overwrites anything typed into txtbpara. If rakamkontrol gives 0, the
        ' field is saved as "0".
        txtbpara.Text = get_Mvrd_bozukpara(cmbkasa.Text)
        mm = rakamkontrol(txtbpara.Text, False)
        If mm = 0 Then txtbpara.Text = "0"

        ' Both save paths are disabled during the save, so a second click cannot store the same ID
        ' again. They are re-enabled only on failure.
        btnkaydet.Enabled = False : cmm_kaydet.Enabled = False
        ' Keeps the first ten characters of the culture-formatted date, which drops its time, then
        ' adds hours and minutes from the time picker. A TimeOfDay of 09:30:00 gives "09:30".
        islemtarih = dttarih.Value.Date.ToString.Substring(0, 10) & " " & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)
        save_mrk_mrdmaster(lblvrdid.Text, cmbkasa.Text, lblprskod.Text, cmbpers.Text, txtbpara.Text, islemtarih)

        ' A zero left in int_mrk_vrdmst after the save is treated as failure.
        If int_mrk_vrdmst = 0 Then
            MsgBox("Kayıt Başarısız !" & vbCrLf & "Daha Fazla Bilgi İçin LogDosyalarını İnceleyebilirsiniz.", vbExclamation, "Hata")
            btnkaydet.Enabled = True : cmm_kaydet.Enabled = True
        Else

            If frm_mavardliste.Visible = True Then frm_mavardliste.listeyukle()
            Me.Close()

        End If


    End Sub
    Private Sub cmm_kaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub

    Private Sub cmbkasa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbkasa.LostFocus
        ' Keeps the amount matched to whichever register is chosen when focus leaves the combo.
        If cmbkasa.Text <> "" Then txtbpara.Text = get_Mvrd_bozukpara(cmbkasa.Text)
    End Sub
End Class
