''' <summary>
''' A Windows form that edits one SMS settings record. ayaroku blanks six text boxes, then fills
''' them from the first tbl_smsset row whose operator column equals the text of MDI1.lb_sube;
''' belirleilk runs that load and then puts focus on the user name box. Pressing Enter moves focus
''' along a fixed chain of boxes that ends at the save button. Saving trims the form, requires all
''' six fields, deletes the stored definition, saves a new one and then reads int_kullanici1 to
''' report the outcome.
''' </summary>
Public Class frm_tansms

    Private Sub frm_tansms_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Height = 338
        Me.Width = 408

    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub
    Public Sub belirleilk()


        ' The stored values are loaded before focus is set, so the user name box already shows its
        ' saved value when it receives focus.
        Call ayaroku()
        Try
            txtkulad.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub ayaroku()

        ' The boxes are blanked first, so a missing row or a failed query never leaves values from
        ' an earlier read on screen.
        txtdestekkod.Text = ""
        txtgsm.Text = ""
        txtkulad.Text = ""
        txtsifre.Text = ""
        txtsunucu.Text = ""
        txtsunucuad.Text = ""

        Try
            ' Veri tabanına bağlantı protokolu 
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_smsset where operator = @operator", conS) ' Data Command 
            ' The filter is the current text of a label on MDI1, so which record is shown depends
            ' on what that label holds when this runs.
            cmd2S.Parameters.AddWithValue("@operator", MDI1.lb_sube.Text)

            dread2S = cmd2S.ExecuteReader
            ' With no row the reader is released and the cleared fields stay empty.
            If Not dread2S.Read() Then
                dread2S.Close()
                cmd2S.Dispose()
                Exit Sub
            End If
            ' Column names differ from box names: sahip fills txtdestekkod and sunucuyonlen fills
            ' txtsunucuad.
            txtdestekkod.Text = dread2S.Item("sahip").ToString

            txtgsm.Text = dread2S.Item("yetkigsm").ToString
            txtkulad.Text = dread2S.Item("kulad").ToString
            txtsifre.Text = dread2S.Item("kulsifre").ToString
            txtsunucu.Text = dread2S.Item("sunucu").ToString
            txtsunucuad.Text = dread2S.Item("sunucuyonlen").ToString
            dread2S.Close()
            cmd2S.Dispose()
            tl_mesaj.Text = "Tanım Okundu"
        Catch ex As Exception
            ' The reader and command are released before the error text is shown in a critical
            ' message box.
            dread2S.Close()
            cmd2S.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try



    End Sub

    Private Sub txtkulad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtkulad.KeyPress
        ' Escape is handled only in this box and closes the form without saving.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            e.Handled = True
            Me.txtsifre.Focus()
        ElseIf e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub txtsifre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtsifre.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            e.Handled = True
            ' Enter moves focus through the boxes in this order: user name, password, txtsunucuad,
            ' txtsunucu, txtdestekkod, txtgsm, then the save button.
            Me.txtsunucuad.Focus()
        End If
    End Sub

    Private Sub txtsunucuad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtsunucuad.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            e.Handled = True
            Me.txtsunucu.Focus()
        End If
    End Sub

    Private Sub txtsunucu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtsunucu.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            e.Handled = True
            Me.txtdestekkod.Focus()
        End If
    End Sub

    Private Sub txtdestekkod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdestekkod.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            e.Handled = True
            Me.txtgsm.Focus()
        End If
    End Sub

    Private Sub txtgsm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtgsm.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            e.Handled = True
            Me.btnkaydet.Focus()
        End If
    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        ' Trimming runs before the checks, so a box holding only spaces counts as empty.
        Call texttrim(Me)
        If txtkulad.Text = "" Or txtsifre.Text = "" Or txtsunucu.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtsunucuad.Text = "" Or txtdestekkod.Text = "" Or txtgsm.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Disabling the button blocks a second click while the delete and save run; it is enabled
        ' again only on failure, because success closes the form.
        btnkaydet.Enabled = False
        Call delete_smstanim()
        Application.DoEvents()
        Call save_smstanim(txtkulad.Text, txtsifre.Text, txtsunucu.Text,
                           txtsunucuad.Text, txtgsm.Text, txtdestekkod.Text)
        ' After save_smstanim returns, a value of zero in int_kullanici1 is reported as a failed
        ' save.
        If int_kullanici1 = 0 Then
            MsgBox("Kayıt Başarısız !", MsgBoxStyle.Exclamation)
            btnkaydet.Enabled = True
        Else
            MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
            Me.Close()
        End If
    End Sub

    Private Sub chksfr_CheckedChanged(sender As Object, e As EventArgs) Handles chksfr.CheckedChanged
        If chksfr.Checked = True Then
            ' The null character switches masking off so the password is shown in plain text;
            ' unchecking brings back the asterisk mask.
            txtsifre.PasswordChar = ControlChars.NullChar
        ElseIf chksfr.Checked = False Then
            txtsifre.PasswordChar = "*"c
        End If
    End Sub

    Private Sub txtkulad_TextChanged(sender As Object, e As EventArgs) Handles txtkulad.TextChanged

    End Sub
End Class
