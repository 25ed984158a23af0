''' <summary>
''' Edits the driver and address details attached to one plate record, either creating a new record
''' or updating an existing one. Callers prepare the form first: belirle_pplaka loads a record
''' through plakagoster and enters edit mode, while belirle_yeni only fills the owner labels before
''' btnyeni_Click clears the inputs. The mode is kept as text in lbldurum, "y" for new and "d" for
''' edit, and btnkaydet_Click reads it to choose between save_chplaka and edit_chplaka. After a
''' successful save, frm_chyeni is refreshed if it is visible and the inputs are locked again
''' through xacilisx.
''' </summary>
Public Class frm_tanplaka

    ''' <summary>
    ''' Passed to the save and edit calls; it is reset to 0 at the start of every save and set to 1
    ''' only when chkalt is ticked.
    ''' </summary>
    Dim altcari As Integer
    ''' <summary>
    ''' Filled from the altcari column by plakagoster; chkalt is ticked only when this is exactly 1,
    ''' so 0, 2 or an unparsable value leave it unticked.
    ''' </summary>
    Dim alttCH As Integer
    ''' <summary>
    ''' Holds the result of get_chad_plakadan; it is used only for the duplicate check and its
    ''' warning text.
    ''' </summary>
    Dim gelenchad As String

    Private Sub frm_tanplaka_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fixes the window at 410 by 366 pixels on every load.
        Me.Width = 410 : Me.Height = 366
    End Sub


    ''' <summary>
    ''' Resting state after a successful save: the inputs are locked and only a new entry can be
    ''' started.
    ''' </summary>
    Sub xacilisx()
        GroupSet1.Enabled = False
        btnyeni.Enabled = True
        btnkaydet.Enabled = False
    End Sub
    ''' <summary>
    ''' Enters new-entry mode and sets lbldurum to "y" so that btnkaydet_Click calls save_chplaka.
    ''' The owner labels are not cleared, so belirle_yeni must have set them before this runs.
    ''' </summary>
    Sub xyenix()
        GroupSet1.Enabled = True
        btnyeni.Enabled = False
        btnkaydet.Enabled = True

        textemizle()
        lbldurum.Text = "y"
        Try
            txtplaka.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the eight text boxes only; chkalt, the labels and lblplkid keep their values.
    ''' </summary>
    Sub textemizle()
        txtadres.Text = ""
        txtilce.Text = ""
        txtill.Text = ""
        txtplaka.Text = ""
        txtsurucu.Text = ""
        txttcc.Text = ""
        txtvdd.Text = ""
        txtvnn.Text = ""
    End Sub

    ''' <summary>
    ''' Opens an existing record. txtplaka and lblplkid are set before plakagoster because it uses
    ''' both as query parameters. Disabling txtplaka keeps the lookup key fixed during the edit.
    ''' lbldurum becomes "d" only after loading, which makes btnkaydet_Click call edit_chplaka and
    ''' skip the duplicate check.
    ''' </summary>
    Sub belirle_pplaka(ByVal chkod_ As String, ByVal ad_ As String, ByVal plaka_ As String, ByVal plkid_ As String)
        lblchkod.Text = chkod_
        lblchad.Text = ad_
        txtplaka.Text = plaka_ : txtplaka.Enabled = False
        lblplkid.Text = plkid_
        btnyeni.Enabled = False
        btnkaydet.Enabled = True

        plakagoster()
        lbldurum.Text = "d"
        Try
            txtsurucu.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Sub plakagoster()
        ' Resets the flag and the checkbox first, so a failed read cannot leave the previous
        ' record's value showing.
        alttCH = 0 : chkalt.Checked = False
        Try
            ' Matches on both the id and the plate text, so the row is found only when both agree.
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_chplaka where plk_id = @plk_id and ch_plaka = @ch_plaka", conS)
            cmd2S.Parameters.AddWithValue("@plk_id", lblplkid.Text)
            cmd2S.Parameters.AddWithValue("@ch_plaka", txtplaka.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            txtsurucu.Text = dread2S.Item("surucuad").ToString
            txtadres.Text = dread2S.Item("suadres").ToString
            txtilce.Text = dread2S.Item("suilce").ToString

            txtill.Text = dread2S.Item("suil").ToString
            txtvdd.Text = dread2S.Item("suvd").ToString
            txtvnn.Text = dread2S.Item("suvn").ToString
            txttcc.Text = dread2S.Item("sutc").ToString
            ' The stored value is parsed as a number. If it is not numeric, alttCH is set to 0.
            ' If no row was read, the reads above throw and the catch runs.
            Integer.TryParse(dread2S.Item("altcari").ToString, alttCH)

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            ' On failure only these three fields show "-"; the other four keep whatever they
            ' already held.
            txtsurucu.Text = "-"
            txtadres.Text = "-"
            txtilce.Text = "-"
            dread2S.Close()
            cmd2S.Dispose()
        End Try

        If alttCH * 1 = 1 Then
            chkalt.Checked = True
        End If

        ' The status line names the plate whether or not loading succeeded.
        tl_mesaj.Text = txtplaka.Text + " Bilgileri."
    End Sub

    ''' <summary>
    ''' Only records the owner for a new entry; the inputs stay as they are until btnyeni_Click runs
    ''' xyenix.
    ''' </summary>
    Sub belirle_yeni(ByVal chkod_ As String, ByVal ad_ As String)
        lblchkod.Text = chkod_
        lblchad.Text = ad_
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub

    Private Sub txtplaka_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtplaka.KeyPress
        ' Enter moves through the fields in a fixed chain that ends at btnkaydet; only this box
        ' and txtsurucu also close the form on Escape.
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True : txtsurucu.Focus()
        ElseIf e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True : Me.Close()                  ' Chr(27)
        End If
    End Sub
    Private Sub txtsurucu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsurucu.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True : txtadres.Focus()
        ElseIf e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True : Me.Close()                  ' Chr(27)
        End If
    End Sub
    Private Sub txtadres_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtadres.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True : txtilce.Focus()
        End If
    End Sub

    Private Sub txtilce_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtilce.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True : txtill.Focus()
        End If
    End Sub

    Private Sub txtill_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtill.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True : txtvdd.Focus()
        End If
    End Sub

    Private Sub txtvdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvdd.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True : txtvnn.Focus()
        End If
    End Sub

    Private Sub txtvnn_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvnn.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True : txttcc.Focus()
        End If
        ' Accepts only digits, Backspace and comma; every other key is swallowed. For example,
        ' typing "12a," leaves "12,".
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txttcc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttcc.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True : btnkaydet.Focus()
        End If
        ' Applies the same digit, Backspace and comma filter as txtvnn.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        texttrim(Me)
        altcari = 0
        ' Rejects an empty plate and any plate shorter than three characters: "AB" fails, "ABC"
        ' passes.
        If txtplaka.Text = "" Then
            MsgBox("Plaka Belirtiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Len(txtplaka.Text) < 3 Then
            MsgBox("Geçerli Bir Plaka Belirtiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Empty fields get placeholders, "-" for text and "0" for the two numeric boxes, so none
        ' of them is passed on empty.
        If txtsurucu.Text = "" Then txtsurucu.Text = "-"
        If txtadres.Text = "" Then txtadres.Text = "-"
        If txtilce.Text = "" Then txtilce.Text = "-"
        If txtill.Text = "" Then txtill.Text = "-"
        If txttcc.Text = "" Then txttcc.Text = "0"
        If txtvdd.Text = "" Then txtvdd.Text = "-"
        If txtvnn.Text = "" Then txtvnn.Text = "0"

        If chkalt.Checked = True Then altcari = 1

        ' Keeps only the first 50 characters of the name; for example, a 60-character name loses
        ' its last 10.
        If Len(lblchad.Text) > 50 Then
            lblchad.Text = lblchad.Text.Substring(0, 50)
        End If

        gelenchad = get_chad_plakadan(txtplaka.Text)
        ' When not editing, a returned name longer than two characters counts as the plate already
        ' being registered, and the save stops. A shorter or empty result lets the save go on.
        If Len(gelenchad) > 2 AndAlso lbldurum.Text <> "d" Then
            MsgBox("Bu Plaka Daha Önce," + vbCrLf + gelenchad + vbCrLf + "Adına Kaydedilmiş !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Disabled before the database call so a second click cannot start another save; it is
        ' re-enabled only on failure.
        btnkaydet.Enabled = False

        If lbldurum.Text = "y" Then
            ' A new row gets an id from sidolustur, today's short date string and two values read
            ' from MDI1 labels.
            save_chplaka(sidolustur(), lblchkod.Text, lblchad.Text, txtplaka.Text, txtsurucu.Text, txtadres.Text, txtilce.Text, txtill.Text, txtvdd.Text, txtvnn.Text, txttcc.Text, DateTime.Today.ToShortDateString, altcari, MDI1.lb_sube.Text, MDI1.lblstrCN.Text)
            ' int_chkkayit2 is read after the call; a value of 0 shows the failure message and
            ' re-enables the button so the save can be retried.
            If int_chkkayit2 = 0 Then
                MsgBox("Kayıt Başarısız !" + vbCrLf + "Hata Açıklaması İçin Log Dosyasını Okuyunuz.", MsgBoxStyle.Exclamation)
                btnkaydet.Enabled = True
            Else
                tl_mesaj.Text = "Kayıt Başarılı !"
                If frm_chyeni.Visible = True Then
                    frm_chyeni.plakagoster()
                End If
                xacilisx()
            End If

        ElseIf lbldurum.Text = "d" Then
            ' Edit reuses lblplkid instead of a new id and leaves out the two MDI1 values.
            edit_chplaka(lblplkid.Text, lblchkod.Text, lblchad.Text, txtplaka.Text, txtsurucu.Text, txtadres.Text, txtilce.Text, txtill.Text, txtvdd.Text, txtvnn.Text, txttcc.Text, DateTime.Today.ToShortDateString, altcari)
            If int_chkkayit2 = 0 Then
                MsgBox("Düzeltme Başarısız !" + vbCrLf + "Hata Açıklaması İçin Log Dosyasını Okuyunuz.", MsgBoxStyle.Exclamation)
                btnkaydet.Enabled = True
            Else
                tl_mesaj.Text = "Kayıt Başarılı !"
                If frm_chyeni.Visible = True Then
                    frm_chyeni.plakagoster()
                End If
                xacilisx()
            End If
        End If
    End Sub

    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        xyenix()
    End Sub

    Private Sub txtplaka_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtplaka.TextChanged

    End Sub

    Private Sub txtsurucu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsurucu.TextChanged

    End Sub

    Private Sub txtvnn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtvnn.TextChanged

    End Sub

    Private Sub txttcc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttcc.TextChanged

    End Sub
End Class
