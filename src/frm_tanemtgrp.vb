''' <summary>
''' A Windows form for maintaining rows of tbl_emtgrp for the branch whose number is in
''' MDI1.lb_sube: listeyukle fills lv1, clicking a row copies it into the text boxes, and the
''' buttons and menu items add, edit or delete a group. lbldurum holds the mode: "-" while browsing
''' (set_acilis), "y" for a new record (set_yeni) and "d" for an edit (cmmduzelt). kayitislemler
''' reads that mode to choose between save_emtgrp and edit_emtgrp. Pressing Enter moves focus from
''' txtad to txtdepart, txtkdv, txtmin and then btnkaydet.
''' </summary>
Public Class frm_tanemtgrp
    ''' <summary>
    ''' Index of the lv1 row being filled, so its subitems attach to the row just added; listeyukle
    ''' resets it to 0 on every reload.
    ''' </summary>
    Dim ingCount As Integer
    Private Sub txtad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            txtdepart.Focus()
        End If
    End Sub

    Private Sub txtdepart_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdepart.KeyPress
        ' Enter only moves focus here; the filter below then accepts digits, Backspace and comma
        ' and suppresses every other key, so "12,5" can be typed but "a" cannot.
        If Not e.KeyChar = Chr(Keys.Enter) Then
        Else
            e.Handled = True
            txtkdv.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then
                If Not e.KeyChar = "," Then e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtkdv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkdv.KeyPress
        ' Same Enter handling and digit/comma filter as txtdepart, moving on to txtmin.
        If Not e.KeyChar = Chr(Keys.Enter) Then
        Else
            e.Handled = True
            txtmin.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then
                If Not e.KeyChar = "," Then e.Handled = True
            End If
        End If
    End Sub


    Private Sub txtmin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmin.KeyPress
        ' Last box in the Enter chain; Enter hands focus to the save button.
        If Not e.KeyChar = Chr(Keys.Enter) Then
        Else
            e.Handled = True
            btnkaydet.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then
                If Not e.KeyChar = "," Then e.Handled = True
            End If
        End If
    End Sub

    Private Sub frm_tanemtgrp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 400 : Me.Height = 450
        ' The form always opens in browse mode, with the input group disabled and the list active.
        set_acilis()
    End Sub

    Sub texttemizle()
        txtad.Text = "" : txtkdv.Text = "" : txtdepart.Text = "" : txtmin.Text = ""
    End Sub

    Sub listeyukle()
        lv1.Items.Clear() : ingCount = 0
        Try
            ' The branch text is multiplied by 1 to turn it into a number for the sbid filter, and
            ' rows come back sorted by group name.
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_emtgrp WHERE sbid =" & MDI1.lb_sube.Text * 1 & " order by emt_grp", conS)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read()
                ' The column order is id, name, departman, kdv, minmik; lv1_Click reads the text
                ' boxes back by these subitem indexes (1 to 4), so changing this order breaks it.
                lv1.Items.Add(dread2S("emtgrp_id").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2S("emt_grp").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("departman").ToString, 2, False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("kdv").ToString, 2, False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("minmik").ToString, 2, False))
                ingCount = ingCount + 1
            Loop
            dread2S.Close() : cmd2S.Dispose()
            tl_mesaj.Text = lv1.Items.Count & " Grup "
        Catch ex As Exception
            dread2S.Close() : cmd2S.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Puts the form into entry mode and locks lv1 so the selection cannot change mid-entry;
    ''' cmmduzelt calls this first and then changes lbldurum from "y" to "d".
    ''' </summary>
    Sub set_yeni()
        GroupSet1.Enabled = True : btnyeni.Enabled = False : cmmyen.Enabled = False : btnkaydet.Enabled = True : cmmkaydet.Enabled = True
        btnvazgec.Enabled = True : cmmvazgec.Enabled = True : cmmduzelt.Enabled = False : cmmsil.Enabled = False
        lbldurum.Text = "y" : lv1.Enabled = False
        Try : txtad.Focus() : Catch ex As Exception : End Try
    End Sub

    ''' <summary>
    ''' Edit and delete stay disabled here until a row is clicked in lv1.
    ''' </summary>
    Sub set_acilis()
        GroupSet1.Enabled = False : btnyeni.Enabled = True : cmmyen.Enabled = True : btnkaydet.Enabled = False : cmmkaydet.Enabled = False
        btnvazgec.Enabled = False : cmmvazgec.Enabled = False : cmmduzelt.Enabled = False : cmmsil.Enabled = False
        lbldurum.Text = "-" : lv1.Enabled = True
        Try : lv1.Focus() : Catch ex As Exception : End Try
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False) : Me.Close()
    End Sub

    Private Sub lv1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv1.Click
        If lv1.Items.Count = 0 Then Exit Sub
        ' secilimi sets mm to 1 only when a row is selected, so a click on empty space leaves the
        ' boxes unchanged.
        mm = 0
        Call secilimi()
        If mm = 0 Then Exit Sub
        txtad.Text = lv1.SelectedItems(0).SubItems(1).Text
        txtkdv.Text = lv1.SelectedItems(0).SubItems(3).Text
        txtdepart.Text = lv1.SelectedItems(0).SubItems(2).Text
        txtmin.Text = lv1.SelectedItems(0).SubItems(4).Text
        cmmduzelt.Enabled = True : cmmsil.Enabled = True
    End Sub

    Sub secilimi()
        Try
            ' SelectedItems(0) throws when nothing is selected; the Catch turns that into mm = 0.
            ' kk receives the first column, the id.
            kk = lv1.SelectedItems(0).Text : mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub lv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub btnvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvazgec.Click
        set_acilis()
    End Sub

    Private Sub cmmvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmvazgec.Click
        set_acilis()
    End Sub

    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        texttemizle()
        ' txtad has to be re-enabled because edit mode disables it.
        txtad.Enabled = True
        set_yeni()
    End Sub

    Private Sub cmmyen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmyen.Click
        texttemizle()
        txtad.Enabled = True
        set_yeni()
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    Sub kayitislemler()
        texttrim(Me)
        ' Name, VAT and department are required; a blank minimum is saved as "10".
        If txtad.Text = "" Or txtkdv.Text = "" Or txtdepart.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", vbExclamation) : Exit Sub
        End If
        If txtmin.Text = "" Then txtmin.Text = "10"
        ' The button stays disabled while the save runs and is re-enabled only when int_emtkayit1
        ' comes back as 0; on success set_acilis leaves it disabled.
        btnkaydet.Enabled = False
        ' Only the "y" and "d" modes save anything; any other lbldurum value falls through without
        ' a call.
        If lbldurum.Text = "y" Then
            Call save_emtgrp(sidolustur, txtad.Text, txtdepart.Text, txtkdv.Text, txtmin.Text, MDI1.lblstrCN.Text, MDI1.lb_sube.Text * 1)
            If int_emtkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", vbExclamation, "Hata") : btnkaydet.Enabled = True
            Else
                xmesaj(Me.Text, "Kayıt Başarılı !", False) : listeyukle() : set_acilis()
            End If

        ElseIf lbldurum.Text = "d" Then
            ' No id is passed; txtad is locked in edit mode, so the name stays the one loaded from
            ' the selected row.
            Call edit_emtgrp(txtad.Text, txtdepart.Text, txtkdv.Text, txtmin.Text)
            If int_emtkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", vbExclamation, "Hata") : btnkaydet.Enabled = True
            Else
                xmesaj(Me.Text, "Düzeltme Başarılı !", False) : listeyukle() : set_acilis()
            End If
        End If

    End Sub

    Private Sub cmmduzelt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmduzelt.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", vbExclamation) : Exit Sub
        End If
        set_yeni()
        ' Replaces the "y" that set_yeni wrote, so kayitislemler takes the edit branch, and locks
        ' the name.
        lbldurum.Text = "d" : txtad.Enabled = False
        Try : txtdepart.Focus() : Catch ex As Exception : End Try
    End Sub


    Private Sub cmmsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", vbExclamation) : Exit Sub
        End If
        ans = MsgBox("Kayıt : " & txtad.Text & " Silinsin mi ?", vbQuestion + vbYesNo, "Onay")
        If ans = vbNo Then Exit Sub
        ' Deletion is refused when cards are still linked to the group; for example, a count of 3
        ' shows "3 Adet Kart Var." and nothing is deleted.
        mm = ver_emtkayitsayi_grup(txtad.Text)
        If mm * 1 > 0 Then
            MsgBox(txtad.Text & " Grubuna Bağlı " & mm & " Adet Kart Var.", vbCritical, "Silme Başarısız !")
            Exit Sub
        End If
        Call delete_emtgrp(txtad.Text)
        ' The list is reloaded and the form returns to browse mode after the delete call.
        xmesaj(Me.Text, "Silme Komutu İşlendi !", False) : listeyukle() : set_acilis()
    End Sub

    Private Sub cmmkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmkaydet.Click
        kayitislemler()
    End Sub

    Private Sub lv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv1.SelectedIndexChanged

    End Sub
End Class
