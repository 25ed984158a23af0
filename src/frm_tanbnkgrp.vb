''' <summary>
''' Maintains rows of the tbl_bnkgrp table, each a group name with a currency, through a list view
''' and a small edit panel. The label lbldurum holds the form's mode: "-" while browsing, "y" while
''' entering a new group and "d" while editing one. set_acilis and set_yeni switch the buttons, menu
''' items and panel to match, and kayitislemler reads the mode to choose between save_bnkgrp and
''' edit_bnkgrp. Clicking a row copies its name and currency into the panel and unlocks edit and
''' delete, and each successful save, edit or delete reloads the list with listeyukle and returns to
''' browsing.
''' </summary>
Public Class frm_tanbnkgrp
    Dim ingCount As Integer
    Private Sub frm_tanbnkgrp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 400
        Me.Height = 446
        set_acilis()
        ' The combo is cleared first, so it holds only the items cmb_dovizyukle adds.
        cmbdoviz.Items.Clear()
        Call cmb_dovizyukle(cmbdoviz)
    End Sub
    Sub texttemizle()
        txtad.Text = ""
    End Sub
    Sub listeyukle()
        lv1.Items.Clear()
        ' ingCount is the index of the row being filled; it starts at 0 because the list was just
        ' cleared, so the third record read is added at index 2 and its sub-items go onto
        ' Items(2).
        ingCount = 0

        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_bnkgrp order by bnk_grp", conS)
            dread2S = cmd2S.ExecuteReader

            While dread2S.Read()
                ' Column 0 holds bnkgrp_id, column 1 the group name and column 2 the currency
                ' name.
                lv1.Items.Add(dread2S.Item("bnkgrp_id").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2S.Item("bnk_grp").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S.Item("dovizad").ToString)
                ingCount += 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
            tl_mesaj.Text = lv1.Items.Count & " Grup "
        Catch ex As Exception
            ' On failure the status still shows how many rows were added before the error.
            tl_mesaj.Text = lv1.Items.Count & " Grup "
            MsgBox("Liste Yüklenemedi !" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, "Hata")
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' New-record mode unlocks the panel, leaves only save and cancel usable, and disables the list
    ''' so a click cannot overwrite the fields during entry.
    ''' </summary>
    Sub set_yeni()
        GroupSet1.Enabled = True
        btnyeni.Enabled = False
        cmmyen.Enabled = False
        btnkaydet.Enabled = True
        cmmkaydet.Enabled = True
        btnvazgec.Enabled = True
        cmmvazgec.Enabled = True
        cmmduzelt.Enabled = False
        cmmsil.Enabled = False
        lbldurum.Text = "y"
        lv1.Enabled = False
        Try
            txtad.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Browse mode locks the panel and leaves only "new" enabled; edit and delete stay off until a
    ''' row is clicked in lv1_Click.
    ''' </summary>
    Sub set_acilis()
        GroupSet1.Enabled = False
        btnyeni.Enabled = True
        cmmyen.Enabled = True
        btnkaydet.Enabled = False
        cmmkaydet.Enabled = False
        btnvazgec.Enabled = False
        cmmvazgec.Enabled = False
        cmmduzelt.Enabled = False
        cmmsil.Enabled = False
        lbldurum.Text = "-"
        lv1.Enabled = True
        Try
            lv1.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)

        Me.Close()
    End Sub

    Private Sub lv1_Click(sender As Object, e As EventArgs) Handles lv1.Click
        If lv1.Items.Count = 0 Then Exit Sub
        ' mm is reset to 0 so an earlier value cannot let the click through; secilimi raises it to
        ' 1 only when a row is selected.
        mm = 0
        secilimi()
        If mm = 0 Then Exit Sub
        txtad.Text = lv1.SelectedItems(0).SubItems(1).Text
        Try
            ' If setting the combo text throws, the stored currency is shown in a message and the
            ' rest of the click still runs.
            cmbdoviz.Text = lv1.SelectedItems(0).SubItems(2).Text
        Catch ex As Exception
            MsgBox("Döviz Tanımı :" & lv1.SelectedItems(0).SubItems(2).Text & vbNewLine & "Silinmiş veya Hatalı.", MsgBoxStyle.Exclamation)
        End Try
        cmmduzelt.Enabled = True
        cmmsil.Enabled = True
    End Sub
    Sub secilimi()
        Try
            ' Reading SelectedItems(0) throws when nothing is selected, which leaves mm at 0;
            ' otherwise kk gets the first column, the bnkgrp_id.
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        Select Case e.KeyChar
            ' Enter is matched but does nothing; only Escape closes the form.
            Case Chr(13)
            Case Chr(27)
                e.Handled = True
                Me.Close()
        End Select
    End Sub

    Private Sub btnvazgec_Click(sender As Object, e As EventArgs) Handles btnvazgec.Click
        set_acilis()
    End Sub

    Private Sub cmmvazgec_Click(sender As Object, e As EventArgs) Handles cmmvazgec.Click
        set_acilis()
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        texttemizle()
        txtad.Enabled = True
        set_yeni()
    End Sub

    Private Sub cmmyen_Click(sender As Object, e As EventArgs) Handles cmmyen.Click
        texttemizle()
        txtad.Enabled = True
        set_yeni()
    End Sub

    Private Sub cmmkaydet_Click(sender As Object, e As EventArgs) Handles cmmkaydet.Click
        kayitislemler()
    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    Private Sub cmmduzelt_Click(sender As Object, e As EventArgs) Handles cmmduzelt.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If txtad.Text = "" Then MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        ' Edit mode reuses set_yeni, then sets the mode to "d" and locks the name, so only the
        ' currency can change and the name identifies the row passed to edit_bnkgrp.
        set_yeni()
        lbldurum.Text = "d"
        txtad.Enabled = False
        Try
            cmbdoviz.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmmsil_Click(sender As Object, e As EventArgs) Handles cmmsil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If txtad.Text = "" Then MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        ans = MsgBox("Kayıt : " & txtad.Text & " Silinsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbNo Then Exit Sub
        ' mm here takes the count from ver_bnkkayitsayi_grup; a count of 3 shows the "3 Adet Kart
        ' Var" message and nothing is deleted, while 0 lets the delete run.
        mm = ver_bnkkayitsayi_grup(txtad.Text)
        If mm * 1 > 0 Then
            MsgBox(txtad.Text & " Grubuna Bağlı " & mm & " Adet Kart Var.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Silme Başarısız !")
        Else
            delete_bnkgrp(txtad.Text)
            xmesaj(Me.Text, "Silme Komutu İşlendi !", False)
            listeyukle()
            set_acilis()
        End If
    End Sub
    Sub kayitislemler()
        ' texttrim runs before the empty check, so the check sees its result.
        texttrim(Me)
        If txtad.Text = "" Or cmbdoviz.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        ' Save is disabled while the call runs and re-enabled only on failure so the user can
        ' retry; on success set_acilis leaves it disabled.
        btnkaydet.Enabled = False
        If lbldurum.Text = "y" Then
            ' The new row takes an id from sidolustur plus the texts of MDI1's lblstrCN and
            ' lb_sube, the latter turned into a number by multiplying by 1.
            save_bnkgrp(sidolustur, txtad.Text, cmbdoviz.Text, MDI1.lblstrCN.Text, MDI1.lb_sube.Text * 1)
            ' int_bnkkayit1 equal to 0 after the call is treated as failure.
            If int_bnkkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
                Exit Sub
            End If
            xmesaj(Me.Text, "Kayıt Başarılı !", False)
            listeyukle()
            set_acilis()
            Exit Sub
        ElseIf lbldurum.Text = "d" Then
            edit_bnkgrp(txtad.Text, cmbdoviz.Text)
            If int_bnkkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
                Exit Sub
            End If
            xmesaj(Me.Text, "Düzeltme Başarılı !", False)
            listeyukle()
            set_acilis()
        End If
    End Sub

    Private Sub txtad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtad.KeyPress
        Select Case e.KeyChar
            Case Chr(13)
                ' Handled stops the Enter key reaching the text box while focus moves on to the
                ' currency combo.
                e.Handled = True
                cmbdoviz.Focus()
        End Select
    End Sub

    Private Sub cmbdoviz_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbdoviz.KeyPress
        Select Case e.KeyChar
            Case Chr(13)
                ' Enter on the combo moves focus to the save button, ending the keyboard path from
                ' name to currency to save.
                e.Handled = True
                btnkaydet.Focus()
        End Select
    End Sub

    Private Sub txtad_TextChanged(sender As Object, e As EventArgs) Handles txtad.TextChanged

    End Sub


End Class
