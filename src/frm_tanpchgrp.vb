''' <summary>
''' Maintains the rows of tbl_pchgrp: a list view shows them, and a group of text boxes lets the
''' user add a row, change the selected row's fields other than txtad, or delete it. lbldurum holds
''' the mode: "-" for browsing (set_acilis), "y" for a new entry (set_yeni) and "d" for editing
''' (set_yeni, then overwritten by cmmduzelt). kayitislemler reads that mode to choose save_pchgrp
''' or edit_pchgrp. Clicking a list row copies its columns into the boxes, and editing and deleting
''' then work from txtad. After a successful save or delete, listeyukle reloads the list and
''' set_acilis returns the form to browsing.
''' </summary>
Public Class frm_tanpchgrp
    Private Sub txtad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtad.KeyPress
        ' ChrW(13) is Enter. Marking the key handled stops it reaching the box, and focus moves on
        ' along the chain txtad, txtilce, txtill, txtextra, btnkaydet.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            e.Handled = True
            txtilce.Focus()
        End If
    End Sub
    Private Sub txtilce_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtilce.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            e.Handled = True
            txtill.Focus()
        End If
    End Sub
    Private Sub txtill_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtill.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            e.Handled = True
            txtextra.Focus()
        End If
    End Sub
    Private Sub txtextra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtextra.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
        ' Only digits, backspace (ChrW(8)) and comma get through, so the box accepts values such
        ' as "12,50". Enter also reaches this test and is swallowed again after focus has already
        ' moved.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = CChar(ChrW(8)) Then
                If Not e.KeyChar = ","c Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub frm_tanpchgrp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 400
        Me.Height = 450
        ' The form opens in browse mode with the entry boxes disabled.
        set_acilis()
    End Sub
    Sub texttemizle()
        txtad.Text = ""
        txtilce.Text = ""
        txtill.Text = ""
        txtextra.Text = ""
    End Sub
    ''' <summary>
    ''' Index of the item just added in listeyukle, so the subitems are attached to the row being
    ''' built. It is reset to 0 on every reload.
    ''' </summary>
    Dim ingCount As Integer
    Sub listeyukle()
        ' Clearing first keeps a reload from duplicating rows. pchgrp_id becomes the item text,
        ' and four subitems follow in the order pch_grp, ilce, il, extra. lv1_Click reads subitems
        ' 1 to 4 by these positions, so both must change together.
        lv1.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_pchgrp order by pch_grp", conS)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                lv1.Items.Add(dread2S("pchgrp_id").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2S("pch_grp").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("ilce").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("il").ToString)
                ' extra is passed through paraformat with "2" before it is shown.
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("extra").ToString, "2"))
                ingCount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
            ' Shows the row count, e.g. "5 Grup " after five rows.
            tl_mesaj.Text = lv1.Items.Count & " Grup "
        Catch ex As Exception
            ' On failure the count shows only the rows read before the error.
            tl_mesaj.Text = lv1.Items.Count & " Grup "
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hata")
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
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
        ' "y" is the value kayitislemler tests to insert a new row.
        lbldurum.Text = "y"
        ' The list is locked so the selection cannot change mid-edit.
        lv1.Enabled = False
        Try
            txtad.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Sub set_acilis()
        GroupSet1.Enabled = False
        btnyeni.Enabled = True
        cmmyen.Enabled = True
        btnkaydet.Enabled = False
        cmmkaydet.Enabled = False
        btnvazgec.Enabled = False
        cmmvazgec.Enabled = False
        ' Edit and delete stay off until a list row is clicked.
        cmmduzelt.Enabled = False
        cmmsil.Enabled = False
        ' "-" matches neither branch of kayitislemler, so saving does nothing in this mode.
        lbldurum.Text = "-"
        lv1.Enabled = True
        Try
            lv1.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı")
        Me.Close()
    End Sub
    Private Sub lv1_Click(sender As Object, e As EventArgs) Handles lv1.Click
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If
        ' mm is reset, then secilimi sets it to 1 only when an item is selected. A click on empty
        ' space leaves mm at 0 and returns early.
        mm = 0
        secilimi()
        If mm = 0 Then Exit Sub
        txtad.Text = lv1.SelectedItems(0).SubItems(1).Text
        txtilce.Text = lv1.SelectedItems(0).SubItems(2).Text
        txtill.Text = lv1.SelectedItems(0).SubItems(3).Text
        txtextra.Text = lv1.SelectedItems(0).SubItems(4).Text
        cmmduzelt.Enabled = True
        cmmsil.Enabled = True
    End Sub
    Sub secilimi()
        Try
            ' SelectedItems(0) throws when nothing is selected, and the Catch turns that into mm =
            ' 0.
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        ' Esc (ChrW(27)) in the list closes the form.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub btnvazgec_Click(sender As Object, e As EventArgs) Handles btnvazgec.Click
        set_acilis()
    End Sub
    Private Sub cmmvazgec_Click(sender As Object, e As EventArgs) Handles cmmvazgec.Click
        set_acilis()
    End Sub
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        ' txtad is re-enabled here because edit mode disables it.
        texttemizle()
        txtad.Enabled = True
        set_yeni()
    End Sub
    Private Sub cmmyen_Click(sender As Object, e As EventArgs) Handles cmmyen.Click
        texttemizle()
        txtad.Enabled = True
        set_yeni()
    End Sub
    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    Private Sub cmmkaydet_Click(sender As Object, e As EventArgs) Handles cmmkaydet.Click
        kayitislemler()
    End Sub
    Private Sub cmmduzelt_Click(sender As Object, e As EventArgs) Handles cmmduzelt.Click
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If
        ' An empty txtad means no row has been loaded from the list yet.
        If txtad.Text = "" Then MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        set_yeni()
        lbldurum.Text = "d"
        ' txtad is locked while editing. Its text is the first argument to edit_pchgrp.
        txtad.Enabled = False
        Try
            txtilce.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmmsil_Click(sender As Object, e As EventArgs) Handles cmmsil.Click
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If
        If txtad.Text = "" Then MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        ans = MsgBox("Kayıt : " & txtad.Text & " Silinsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbNo Then Exit Sub
        ' Deletion is refused when ver_pchkayitsayi_grup returns more than zero for this name. For
        ' example, 3 produces the message with 3 and the method exits before delete_pchgrp.
        mm = ver_pchkayitsayi_grup(txtad.Text)
        If mm * 1 > 0 Then
            MsgBox(txtad.Text & " Grubuna Bağlı " & mm & " Adet Kart Var.", MsgBoxStyle.Critical, "Silme Başarısız !")
            Exit Sub
        End If
        delete_pchgrp(txtad.Text)
        xmesaj(Me.Text, "Silme Komutu İşlendi !")
        listeyukle()
        set_acilis()
    End Sub
    Sub kayitislemler()
        ' texttrim runs before the checks, so the emptiness tests see its result.
        Call texttrim(Me)
        If txtad.Text = "" Then MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation) : Exit Sub
        ' Optional fields get defaults, so they are never passed empty: extra "0", ilce and il
        ' "-".
        If txtextra.Text = "" Then txtextra.Text = "0"
        If txtilce.Text = "" Then txtilce.Text = "-"
        If txtill.Text = "" Then txtill.Text = "-"
        ' The button is disabled during the save to block a second click. Only the failure paths
        ' re-enable it, and on success set_acilis keeps it off.
        btnkaydet.Enabled = False
        If lbldurum.Text = "y" Then
            save_pchgrp(sidolustur, txtad.Text, txtilce.Text, txtill.Text, txtextra.Text, MDI1.lblstrCN.Text)
            ' int_chkkayit1 is read after the call, and 0 counts as failure. The form stays in its
            ' mode with the values kept so the user can retry.
            If int_chkkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbCrLf & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
                Exit Sub
            Else
                xmesaj(Me.Text, "Kayıt Başarılı !")
                listeyukle()
                set_acilis()
            End If
        ElseIf lbldurum.Text = "d" Then
            edit_pchgrp(txtad.Text, txtilce.Text, txtill.Text, txtextra.Text)
            If int_chkkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbCrLf & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
                Exit Sub
            Else
                xmesaj(Me.Text, "Düzeltme Başarılı !")
                listeyukle()
                set_acilis()
            End If
        End If
    End Sub
    ''' <summary>
    ''' These handlers are empty; the boxes react to typing only through the KeyPress handlers.
    ''' </summary>
    Private Sub txtilce_TextChanged(sender As Object, e As EventArgs) Handles txtilce.TextChanged
    End Sub
    Private Sub txtad_TextChanged(sender As Object, e As EventArgs) Handles txtad.TextChanged
    End Sub
End Class
