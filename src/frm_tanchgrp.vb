''' <summary>
''' Keeps a list of group records read from tbl_chgrp, with an edit panel whose nine text boxes
''' mirror the list columns. The form switches between an idle state (set_acilis) and an editing
''' state (set_yeni). lbldurum holds "-", "y" or "d", which tells the shared save routine
''' kayitislemler whether to call save_chgrp or edit_chgrp. Clicking a row copies its subitems into
''' the boxes, and edit and delete then act on the name in txtad. After a successful save or delete,
''' the list is reloaded and the form returns to idle.
''' </summary>
Public Class frm_tanchgrp
    ''' <summary>
    ''' Row index used by listeyukle to reach the item it just added. It is reset to zero together
    ''' with lv1.Items.Clear, so it stays equal to the new item's index only while both happen
    ''' together.
    ''' </summary>
    Dim ingCount As Decimal

    Private Sub frm_tanchgrp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 420
        Me.Height = 478
        set_acilis()

    End Sub

    ''' <summary>
    ''' Empties all nine entry boxes so that values from a previously clicked row do not carry over
    ''' into a new record.
    ''' </summary>
    Sub texttemizle()
        txtad.Text = ""
        txtiskfat.Text = "" : txtiskvfis.Text = "" : txtislmch.Text = "" : txtislmvfis.Text = ""
        txtlmtch.Text = "" : txtlmtvfis.Text = "" : txtvadefat.Text = "" : txtvadevfis.Text = ""
    End Sub

    ''' <summary>
    ''' Rebuilds lv1 from tbl_chgrp, sorted by ch_grp. The item text is chgrp_id, and subitems 1 to
    ''' 9 hold ch_grp followed by the eight numeric columns in this order. lv1_Click reads the
    ''' subitems back by position, so any change to this order must be made there too.
    ''' </summary>
    Sub listeyukle()
        lv1.Items.Clear()
        ingCount = 0


        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_chgrp order by ch_grp", conS)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read = True
                lv1.Items.Add(dread2S("chgrp_id").ToString, 0)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ch_grp").ToString)
                ' Each numeric column goes through paraformat with the same "2" and False
                ' arguments before display.
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("vfisvade").ToString, "2", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("ftravade").ToString, "2", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("vfisiskyz").ToString, "2", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("ftraiskyz").ToString, "2", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("vfislimit").ToString, "2", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("chlimit").ToString, "2", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("tkvfslmt").ToString, "2", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("tkchmlmt").ToString, "2", False))
                ' Incremented only after all nine subitems are added, so it points at the index
                ' the next Add will use.
                ingCount += 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
            tl_mesaj.Text = lv1.Items.Count & " Grup "
        Catch ex As Exception
            MsgBox("Liste Yüklenemedi !" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Hata")
            ' Closing the reader and disposing the command on failure as well keeps an open reader
            ' from holding the connection used by later commands.
            dread2S.Close()
            cmd2S.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Enables the edit panel and save/cancel, and disables new, edit, delete and the list, so
    ''' clicking a row cannot overwrite fields mid-edit. It marks the state "y"; cmmduzelt changes
    ''' it to "d" after calling this. Any exception from Focus is ignored.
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
    ''' Idle state, the reverse of set_yeni. Edit and delete stay disabled until lv1_Click loads a
    ''' row, and the state marker becomes "-", so kayitislemler does nothing in this state.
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

    ''' <summary>
    ''' The name box accepts any character. Enter starts the focus chain txtvadevfis, txtvadefat,
    ''' txtiskvfis, txtiskfat, txtlmtvfis, txtlmtch, txtislmvfis, txtislmch, btnkaydet.
    ''' </summary>
    Private Sub txtad_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtvadevfis.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Each numeric box follows the same pattern: Enter moves to the next field, and any key other
    ''' than a digit, backspace or comma is swallowed. For example, typing 1,5 is accepted, but a
    ''' period or a minus sign is blocked, so the comma is the only decimal separator that can be
    ''' entered.
    ''' </summary>
    Private Sub txtvadevfis_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvadevfis.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtvadefat.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txtvadefat_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvadefat.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtiskvfis.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txtvadefat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtvadefat.TextChanged

    End Sub
    Private Sub txtiskvfis_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtiskvfis.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtiskfat.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txtiskfat_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtiskfat.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtlmtvfis.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txtlmtvfis_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtlmtvfis.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtlmtch.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txtlmtch_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtlmtch.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtislmvfis.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txtislmvfis_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtislmvfis.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtislmch.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txtislmch_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtislmch.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        ' xmesaj is called before Close so the close message is posted while the form title is
        ' still available.
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Uses secilimi to check for a selection, because a click on empty space can leave
    ''' SelectedItems empty. The subitem indexes 1 to 9 map back to the boxes in the order
    ''' listeyukle wrote them.
    ''' </summary>
    Private Sub lv1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv1.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        secilimi()
        If mm = 0 Then Exit Sub
        txtad.Text = lv1.SelectedItems(0).SubItems(1).Text
        txtvadevfis.Text = lv1.SelectedItems(0).SubItems(2).Text
        txtvadefat.Text = lv1.SelectedItems(0).SubItems(3).Text
        txtiskvfis.Text = lv1.SelectedItems(0).SubItems(4).Text
        txtiskfat.Text = lv1.SelectedItems(0).SubItems(5).Text
        txtlmtvfis.Text = lv1.SelectedItems(0).SubItems(6).Text
        txtlmtch.Text = lv1.SelectedItems(0).SubItems(7).Text
        txtislmvfis.Text = lv1.SelectedItems(0).SubItems(8).Text
        txtislmch.Text = lv1.SelectedItems(0).SubItems(9).Text
        cmmduzelt.Enabled = True
        cmmsil.Enabled = True
    End Sub
    ''' <summary>
    ''' Sets mm to 1 and kk to the selected item's text, which is its chgrp_id. When nothing is
    ''' selected, SelectedItems(0) throws and mm becomes 0.
    ''' </summary>
    Sub secilimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub lv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        ' Escape pressed in the list closes the form.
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

    ''' <summary>
    ''' txtad is re-enabled here because cmmduzelt disables it; without this, a new record could not
    ''' be given a name.
    ''' </summary>
    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        texttemizle()
        txtad.Enabled = True
        set_yeni()
    End Sub

    Private Sub cmmyen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmyen.Click
        texttemizle()
        txtad.Enabled = True
        set_yeni()
    End Sub

    ''' <summary>
    ''' Requires a loaded row, which is detected by a non-empty txtad. The name is locked because
    ''' edit_chgrp receives no id and the name is the only key it gets.
    ''' </summary>
    Private Sub cmmduzelt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmduzelt.Click
        If lv1.Items.Count = 0 Then Exit Sub

        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        set_yeni()
        lbldurum.Text = "d"
        txtad.Enabled = False
        Try
            txtvadevfis.Focus()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmmkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmkaydet.Click
        kayitislemler()
    End Sub
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    ''' <summary>
    ''' texttrim runs first, so a box holding only spaces counts as empty. The name, both limit
    ''' fields and both islm fields are required. Blank vade fields default to 30 and blank isk
    ''' fields default to 0; for example, empty txtvadefat and txtiskfat are sent as "30" and "0".
    ''' </summary>
    Sub kayitislemler()
        texttrim(Me)
        If txtad.Text = "" Or txtlmtvfis.Text = "" Or txtlmtch.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtislmvfis.Text = "" Or txtislmch.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If txtvadevfis.Text = "" Then txtvadevfis.Text = "30"
        If txtvadefat.Text = "" Then txtvadefat.Text = "30"
        If txtiskvfis.Text = "" Then txtiskvfis.Text = "0"
        If txtiskfat.Text = "" Then txtiskfat.Text = "0"

        ' Save is disabled during the call to prevent a double submission. It is re-enabled only
        ' on failure, because on success set_acilis leaves it disabled anyway.
        btnkaydet.Enabled = False
        ' New record: the id comes from sidolustur, and MDI1.lb_sube.Text * 1 coerces the branch
        ' label text to a number.
        If lbldurum.Text = "y" Then
            'save
            save_chgrp(sidolustur, txtad.Text, txtvadevfis.Text, txtvadefat.Text, txtiskvfis.Text, txtiskfat.Text, txtlmtvfis.Text, txtlmtch.Text, txtislmvfis.Text, txtislmch.Text, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text)
            ' A zero int_chkkayit1 after the call is treated as failure, and the form stays in
            ' edit mode so the user can retry.
            If int_chkkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbCrLf & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
            Else
                xmesaj(Me.Text, "Kayıt Başarılı !", False)
                listeyukle()
                set_acilis()
            End If
        ElseIf lbldurum.Text = "d" Then
            ' Update path: the values are matched to the record by txtad, which cmmduzelt has
            ' locked.
            edit_chgrp(txtad.Text, txtvadevfis.Text, txtvadefat.Text, txtiskvfis.Text, txtiskfat.Text, txtlmtvfis.Text, txtlmtch.Text, txtislmvfis.Text, txtislmch.Text)
            If int_chkkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbCrLf & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
            Else
                xmesaj(Me.Text, "Düzeltme Başarılı !", False)
                listeyukle()
                set_acilis()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletion needs a loaded row and a Yes answer. ver_chkkayitsayi_grup then counts linked
    ''' cards, and any count above zero blocks the delete; for example, a count of 3 shows a message
    ''' naming 3 cards and deletes nothing.
    ''' </summary>
    Private Sub cmmsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ans = MsgBox("Kayıt : " & txtad.Text & " Silinsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then Exit Sub
        mm = ver_chkkayitsayi_grup(txtad.Text)
        If mm * 1 > 0 Then
            MsgBox(txtad.Text & " Grubuna Bağlı " & mm & " Adet Kart Var.", MsgBoxStyle.Critical, "Silme Başarısız !")
            Exit Sub
        End If
        ' The outcome of delete_chkgrp is not checked; the list is reloaded so it shows whatever
        ' remains in the table.
        delete_chkgrp(txtad.Text)
        xmesaj(Me.Text, "Silme Komutu İşlendi !", False)
        listeyukle()
        set_acilis()
    End Sub


End Class
