' Maintains the rows of tbl_prsgrp: it lists them in lv1, copies a clicked row into the text
' boxes, and adds, edits or deletes a row. The label lbldurum holds the form's mode. set_acilis
' sets it to "-" (idle), set_yeni sets it to "y" (new), and cmmduzelt_Click changes it to "d"
' (edit). kayitislemler reads this mode to choose between save_prsgrp and edit_prsgrp. After each
' successful save, edit or delete, the list is reloaded with listeyukle and the form goes back to
' idle. Pressing Enter moves focus through txtad, txtilce, txtill, txtprim, txtavma and then the
' save button.
Imports System.Data.SqlClient
Public Class frm_tanprsgrp
    ''' <summary>
    ''' Index of the row being filled in listeyukle, so each SubItems.Add goes onto the item just
    ''' added; it is reset to 0 on every reload.
    ''' </summary>
    Dim ingCount As Integer
    Private Sub frm_tanprsgrp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 406
        Me.Height = 450
        ' The form opens in idle mode: the edit group is disabled and only "new" is available.
        Call set_acilis()
    End Sub
    Public Sub texttemizle()
        Me.txtad.Text = ""
        Me.txtprim.Text = ""
        Me.txtilce.Text = ""
        Me.txtill.Text = ""
        Me.txtavma.Text = ""
    End Sub
    Public Sub listeyukle()
        lv1.Items.Clear()
        ingCount = 0
        Try
            ' cmd2S, dread2S and conS are shared fields; the reader is closed and the command
            ' disposed on both the success and error paths so they are not left open.
            cmd2S = New SqlCommand("Select * From tbl_prsgrp order by prs_grp", conS)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                ' The item text holds prsgrp_id and uses image index 0. Sub-items 1 to 5 hold
                ' prs_grp, ilce, il, prmyuzde and avansmaasyz in that order, and lv1_Click reads
                ' them back by these same indexes.
                lv1.Items.Add(dread2S("prsgrp_id").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2S("prs_grp").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("ilce").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("il").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("prmyuzde").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("avansmaasyz").ToString, "2", False))
                ingCount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
            tl_mesaj.Text = lv1.Items.Count & " Grup "
        Catch ex As Exception
            If dread2S IsNot Nothing AndAlso Not dread2S.IsClosed Then dread2S.Close()
            If cmd2S IsNot Nothing Then cmd2S.Dispose()
            MsgBox("Liste Yüklenemedi !" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, "Hata")
        End Try
    End Sub
    Public Sub set_yeni()
        GroupSet1.Enabled = True
        btnyeni.Enabled = False
        cmmyen.Enabled = False

        btnkaydet.Enabled = True
        cmmkaydet.Enabled = True
        btnvazgec.Enabled = True
        cmmvazgec.Enabled = True

        cmmduzelt.Enabled = False
        cmmsil.Enabled = False
        lbldurum.Text = "y" 'y= yeni demek
        ' The list is disabled during entry so a click cannot overwrite the text boxes being
        ' edited.
        lv1.Enabled = False
        Try
            txtad.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Public Sub set_acilis()
        GroupSet1.Enabled = False
        btnyeni.Enabled = True
        cmmyen.Enabled = True

        btnkaydet.Enabled = False
        cmmkaydet.Enabled = False
        btnvazgec.Enabled = False
        cmmvazgec.Enabled = False

        cmmduzelt.Enabled = False
        cmmsil.Enabled = False
        lbldurum.Text = "-" 'acillis ya da herhangi birsey yapilmamis
        lv1.Enabled = True
        Try
            lv1.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        Call xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub
    Private Sub txtad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtad.KeyPress
        ' Character 13 is Enter; marking it handled swallows it, and focus moves to the next box.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            txtilce.Focus()
        End If
    End Sub

    Private Sub txtilce_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtilce.KeyPress
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            txtill.Focus()
        End If
    End Sub

    Private Sub txtill_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtill.KeyPress
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            txtprim.Focus()
        End If
    End Sub

    Private Sub txtprim_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtprim.KeyPress
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            txtavma.Focus()
        End If
        ' Only digits, backspace (8) and comma pass through; for example "12,5" can be typed but
        ' the dot in "12.5" is dropped. Enter also reaches this branch and is marked handled a
        ' second time, with the same effect.
        If Not Char.IsDigit(e.KeyChar) Then
            If Asc(e.KeyChar) = 8 Then
            ElseIf (e.KeyChar = ",") Then
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtavma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtavma.KeyPress
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            btnkaydet.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Asc(e.KeyChar) = 8 Then
            ElseIf (e.KeyChar = ",") Then
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub lv1_Click(sender As Object, e As EventArgs) Handles lv1.Click
        If lv1.Items.Count = 0 Then Exit Sub
        ' mm is a shared flag that secilimi sets to 1 when a row is selected and to 0 otherwise.
        mm = 0
        Call secilimi()
        If mm = 0 Then Exit Sub
        Me.txtad.Text = lv1.SelectedItems(0).SubItems(1).Text
        Me.txtilce.Text = lv1.SelectedItems(0).SubItems(2).Text
        Me.txtill.Text = lv1.SelectedItems(0).SubItems(3).Text
        Me.txtprim.Text = lv1.SelectedItems(0).SubItems(4).Text
        Me.txtavma.Text = lv1.SelectedItems(0).SubItems(5).Text
        cmmduzelt.Enabled = True
        cmmsil.Enabled = True
    End Sub
    Public Sub secilimi()
        Try
            ' SelectedItems(0) throws when nothing is selected, so the catch branch is what leaves
            ' mm at 0. kk receives the selected row's id text.
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        If Asc(e.KeyChar) = 27 Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub btnvazgec_Click(sender As Object, e As EventArgs) Handles btnvazgec.Click
        Call set_acilis()
    End Sub
    Private Sub cmmvazgec_Click(sender As Object, e As EventArgs) Handles cmmvazgec.Click
        Call set_acilis()
    End Sub
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        Call texttemizle()
        txtad.Enabled = True
        Call set_yeni()
    End Sub
    Private Sub cmmyen_Click(sender As Object, e As EventArgs) Handles cmmyen.Click
        Call texttemizle()
        txtad.Enabled = True
        Call set_yeni()
    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        Call kayitislemler()
    End Sub
    Private Sub cmmkaydet_Click(sender As Object, e As EventArgs) Handles cmmkaydet.Click
        Call kayitislemler()
    End Sub
    Private Sub cmmduzelt_Click(sender As Object, e As EventArgs) Handles cmmduzelt.Click
        ' Edit mode reuses the new-record setup and then replaces the mode with "d".
        If lv1.Items.Count = 0 Then Exit Sub
        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Call set_yeni() 'yeni kayda benziyor
        lbldurum.Text = "d" ' d düzeltme demek
        ' The name cannot be changed in edit mode; edit_prsgrp receives it as its first argument.
        txtad.Enabled = False
        Try
            txtilce.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmmsil_Click(sender As Object, e As EventArgs) Handles cmmsil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ans = MsgBox("Kayıt : " & Me.txtad.Text & " Silinsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        ' Any answer other than No continues to the deletion.
        If ans = vbNo Then Exit Sub
        ''''grup bilgilerine bakiyor
        mm = ver_prskayitsayi_grup(Me.txtad.Text)
        ' The count of linked records for this name blocks deletion when above zero. For example,
        ' a result of 3 shows "3 Adet Kart Var." and the method exits.
        If mm * 1 > 0 Then
            MsgBox(txtad.Text & " Grubuna Bağlı " & mm & " Adet Kart Var.", MsgBoxStyle.Critical, "Silme Başarısız !")
            Exit Sub
        End If

        ' The row is deleted by its name text, not by the id in the list.
        Call delete_prsgrp(Me.txtad.Text)
        Call xmesaj(Me.Text, "Silme Komutu İşlendi !", False)
        Call listeyukle()
        Call set_acilis()
    End Sub
    Public Sub kayitislemler()
        texttrim(Me)
        If txtad.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Only the name is required. An empty txtprim or txtavma becomes "10", and an empty
        ' txtilce or txtill becomes "-", before saving.
        If txtprim.Text = "" Then txtprim.Text = "10"
        If txtavma.Text = "" Then txtavma.Text = "10"
        If txtilce.Text = "" Then txtilce.Text = "-"
        If txtill.Text = "" Then txtill.Text = "-"

        ' The save button is disabled to stop a second click while saving. It is re-enabled only
        ' on failure; on success set_acilis keeps it disabled.
        btnkaydet.Enabled = False
        ' New mode saves with an id from sidolustur and two values taken from MDI1; lb_sube.Text *
        ' 1 turns that label's text into a number.
        If lbldurum.Text = "y" Then
            ''''''''''''''''grp kaydedilecek''''''''''''''''''''''''''''''''''''''''
            Call save_prsgrp(sidolustur(), Me.txtad.Text, txtilce.Text, txtill.Text, txtprim.Text, txtavma.Text, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text)
            ' int_prskayit1 is read after the call, and 0 is treated as failure; the text boxes
            ' keep their values so the user can retry.
            If int_prskayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
            Else
                Call xmesaj(Me.Text, "Kayıt Başarılı !", False)
                Call listeyukle()
                Call set_acilis()
            End If


        ElseIf lbldurum.Text = "d" Then
            ''''''''''''''''grp kaydedilecek''''''''''''''''''''''''''''''''''''''''
            Call edit_prsgrp(Me.txtad.Text, txtilce.Text, txtill.Text, txtprim.Text, txtavma.Text)
            ' Edit mode checks the same flag. On failure it stays in edit mode with the save
            ' button enabled again.
            If int_prskayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
            Else
                Call xmesaj(Me.Text, "Düzeltme Başarılı !", False)
                Call listeyukle()
                Call set_acilis()
            End If
        End If
    End Sub

    Private Sub txtad_TextChanged(sender As Object, e As EventArgs) Handles txtad.TextChanged

    End Sub
End Class
