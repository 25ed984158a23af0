''' <summary>
''' Form that edits eight mail settings, including SMTP and POP3 hosts, port, user and password,
''' stored as string values under one HKEY_CURRENT_USER registry key. Load only fixes the window
''' size, so the caller must run belirleilk to fill the boxes from the registry and focus the first
''' field. Pressing Enter in each box moves focus down a fixed chain that ends on the save button.
''' Saving checks that every box is filled, writes all eight values back and closes the form.
''' </summary>
Public Class frm_tanmail

    Private Sub frm_tanmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Overrides the designer size on every load, so any size change made in the designer has
        ' no effect at runtime.
        Me.Width = 409
        Me.Height = 404
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub


    Sub belirleilk()
        ayaroku()
        ' Any exception from Focus is swallowed, so the loaded values stay in place even if
        ' focusing fails.
        Try
            txtsmtp.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Sub ayaroku()
        txtad.Text = ""
        txtbaslik.Text = ""
        txtemail.Text = ""
        txtkullanici.Text = ""
        txtpop3.Text = ""
        txtport.Text = ""
        txtsifre.Text = ""
        txtsmtp.Text = ""

        ' A missing value falls back to the "" default, so on a first run every box shows empty.
        txtsmtp.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\POP3\", "SMTP", "")
        txtpop3.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\POP3\", "POP3", "")
        txtad.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\POP3\", "GOAD", "")
        txtemail.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\POP3\", "EMIL", "")
        txtbaslik.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\POP3\", "BSLK", "")
        txtport.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\POP3\", "PORT", "")
        txtkullanici.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\POP3\", "KULL", "")
        txtsifre.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\POP3\", "SFRE", "")
    End Sub


#Region "enter tuşunda geçiş"
    ''' <summary>
    ''' Each handler below catches Enter (Chr(13)) and sets Handled so the box does not process the
    ''' key itself. It then moves focus in this order: smtp, pop3, ad, email, baslik, port,
    ''' kullanici, sifre, and finally the save button.
    ''' </summary>
    Private Sub txtsmtp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsmtp.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtpop3.Focus()
        End If
    End Sub

    Private Sub txtpop3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpop3.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtad.Focus()
        End If
    End Sub

    Private Sub txtad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtemail.Focus()
        End If
    End Sub

    Private Sub txtemail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtemail.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtbaslik.Focus()
        End If
    End Sub

    Private Sub txtbaslik_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbaslik.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtport.Focus()
        End If
    End Sub

    Private Sub txtport_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtport.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtkullanici.Focus()
        End If
    End Sub

    Private Sub txtkullanici_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkullanici.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtsifre.Focus()
        End If
    End Sub

    Private Sub txtsifre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsifre.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
    End Sub

#End Region


    Private Sub chksfr_CheckedChanged(sender As Object, e As EventArgs) Handles chksfr.CheckedChanged
        ' Chr(0) turns masking off, so a checked box shows the password in plain text and an
        ' unchecked one masks it with "*".
        If chksfr.Checked = True Then
            txtsifre.PasswordChar = Chr(0)
        ElseIf chksfr.Checked = False Then
            txtsifre.PasswordChar = "*"
        End If
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        ' texttrim runs before the checks, so the empty tests below see whatever text it leaves in
        ' the boxes.
        texttrim(Me)

        ' Both checks use Or across four boxes each, so any one empty field of the eight stops the
        ' save before anything is written. The port is not checked to be numeric.
        If txtad.Text = "" Or txtbaslik.Text = "" Or txtemail.Text = "" Or txtkullanici.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If txtpop3.Text = "" Or txtport.Text = "" Or txtsifre.Text = "" Or txtsmtp.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Disabling the button blocks a second click during the writes. It is re-enabled only in
        ' the Catch, because on success the form closes.
        btnkaydet.Enabled = False

        Try

            ' SetValue creates the key if it does not exist. If a write fails partway, the values
            ' written before it stay in the registry, and the error message is shown.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\POP3\", "SMTP", txtsmtp.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\POP3\", "POP3", txtpop3.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\POP3\", "GOAD", txtad.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\POP3\", "EMIL", txtemail.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\POP3\", "BSLK", txtbaslik.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\POP3\", "PORT", txtport.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\POP3\", "KULL", txtkullanici.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\POP3\", "SFRE", txtsifre.Text)

            MsgBox("Kayıt Başarılı !", vbInformation)
            Me.Close()
        Catch ex As Exception
            btnkaydet.Enabled = True
            MsgBox(Err.Description)
        End Try

    End Sub

End Class
