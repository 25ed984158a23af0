''' <summary>
''' Keeps the group records of table tbl_akrgrp for the branch number shown on MDI1.lb_sube: a list
''' view shows them, and text boxes plus buttons and menu items add, change or delete one. The
''' form's mode is held in lbldurum's text: "-" when idle, "y" for a new record and "d" for an edit.
''' set_acilis and set_yeni switch the controls between the idle and editing layouts. Clicking a row
''' copies its columns into the text boxes, kayitislemler saves according to the mode, and each
''' successful save or delete reloads the list with listeyukle and returns to idle. Names such as
''' mm, kk, ans, cmd2S and dread2S are declared outside this class and shared with it.
''' </summary>
Public Class frm_tanaktgrp
    ''' <summary>
    ''' Index of the list row that receives the next subitems; listeyukle resets it to zero and adds
    ''' one per record read.
    ''' </summary>
    Dim ingCount As Integer
    Private Sub frm_tanaktgrp_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Width = 400
        Me.Height = 450
        ' Opens idle, with the entry group disabled and only the new-record commands available.
        set_acilis()
    End Sub
    Sub texttemizle()
        txtad.Text = ""
        txtkdv.Text = ""
        txtkesafet.Text = ""
        txtmin.Text = ""
    End Sub
    Sub listeyukle()
        lv1.Items.Clear()
        ingCount = 0
        Try
            ' The branch label text is multiplied by 1 so it enters the query as a number, and
            ' rows come back sorted by group name.
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_akrgrp WHERE sbid =" & MDI1.lb_sube.Text * 1 & " order by akr_grp", conS)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read()
                ' The row's own text is the record id, followed by name, kesafet, kdv and minsvy
                ' columns, which lv1_Click reads back by index 1 to 4.
                lv1.Items.Add(dread2S("akrgrp_id").ToString(), 0)
                lv1.Items.Item(ingCount).SubItems.Add(dread2S("akr_grp").ToString())
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2S("kesafet").ToString, "2", False))
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2S("kdv").ToString, "2", False))
                lv1.Items.Item(ingCount).SubItems.Add(paraformat(dread2S("minsvy").ToString, "2", False))
                ingCount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
            ' Status shows the row count, e.g. 5 rows gives "5 Grup ".
            tl_mesaj.Text = lv1.Items.Count & " Grup "
        Catch ex As Exception
            ' On an error the reader and command are still closed, and the list keeps any rows
            ' added before the failure.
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
        ' "y" tells kayitislemler to insert; the list is disabled so the selection cannot change
        ' mid-entry.
        lbldurum.Text = "y"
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
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If
        ' mm is reset here and set to 1 by secilimi only when a row is selected, so a click on
        ' empty space changes nothing.
        mm = 0
        secilimi()
        If mm = 0 Then Exit Sub
        txtad.Text = lv1.SelectedItems(0).SubItems(1).Text
        ' Column 3 holds kdv and column 2 kesafet, so the indices are not in text box order.
        txtkdv.Text = lv1.SelectedItems(0).SubItems(3).Text
        txtkesafet.Text = lv1.SelectedItems(0).SubItems(2).Text
        txtmin.Text = lv1.SelectedItems(0).SubItems(4).Text
        cmmduzelt.Enabled = True
        cmmsil.Enabled = True
    End Sub
    Sub secilimi()
        Try
            ' SelectedItems(0) throws when nothing is selected, and the catch turns that into mm =
            ' 0; kk keeps the selected record's id.
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        ' Escape closes the form from the list.
        If e.KeyChar = Chr(27) Then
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
        ' Boxes are cleared and the name box re-enabled, because edit mode leaves it disabled.
        texttemizle()
        txtad.Enabled = True
        set_yeni()
    End Sub

    Private Sub cmmyen_Click(sender As Object, e As EventArgs) Handles cmmyen.Click
        texttemizle()
        txtad.Enabled = True
        set_yeni()
    End Sub

    Private Sub txtad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtad.KeyPress
        ' Enter moves focus along txtad, txtkesafet, txtkdv, txtmin and then the save button.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtkesafet.Focus()
        End If
    End Sub

    Private Sub txtkesafet_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtkesafet.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtkdv.Focus()
        End If
        ' Only digits, backspace and comma reach the box; a comma may be typed more than once.
        If Char.IsDigit(e.KeyChar) = False Then
            If Not e.KeyChar = Chr(8) Then
                If Not e.KeyChar = Chr(44) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtkdv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtkdv.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtmin.Focus()
        End If
        If Char.IsDigit(e.KeyChar) = False Then
            If Not e.KeyChar = Chr(8) Then
                If Not e.KeyChar = Chr(44) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtmin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmin.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
        If Char.IsDigit(e.KeyChar) = False Then
            If Not e.KeyChar = Chr(8) Then
                If Not e.KeyChar = Chr(44) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    Private Sub cmmduzelt_Click(sender As Object, e As EventArgs) Handles cmmduzelt.Click
        If lv1.Items.Count = 0 Then Exit Sub
        ' An empty name box means no record was loaded by clicking the list.
        If txtad.Text = "" Then MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
        If txtad.Text = "" Then Exit Sub
        set_yeni()
        ' set_yeni writes "y", so the edit mode has to be set after it; the name box stays locked,
        ' so the edit keeps the loaded name.
        lbldurum.Text = "d"
        txtad.Enabled = False
        Try
            txtkesafet.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmmsil_Click(sender As Object, e As EventArgs) Handles cmmsil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If txtad.Text = "" Then MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
        If txtad.Text = "" Then Exit Sub

        ans = MsgBox("Kayıt : " & txtad.Text & " Silinsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        ' ans holds the answer of the yes/no box, and only No stops the delete.
        If ans = vbNo Then Exit Sub
        'önce grup altında kart var mı bi kontrol et..
        mm = ver_akrkayitsayi_grup(txtad.Text)
        'eğer yoksa sil değilse uyar...
        If mm * 1 > 0 Then
            ' mm now holds the card count from ver_akrkayitsayi_grup for this name; any count
            ' above zero blocks the delete, e.g. 3 names 3 cards in the message.
            MsgBox(txtad.Text & " Grubuna Bağlı " & mm & " Adet Kart Var.", MsgBoxStyle.Critical, "Silme Başarısız !")
            Exit Sub
        End If

        ' The delete is done by group name, not by the list's record id.
        delete_akrgrp(txtad.Text)
        xmesaj(Me.Text, "Silme Komutu İşlendi !", False)
        listeyukle()
        set_acilis()
    End Sub

    Private Sub cmmkaydet_Click(sender As Object, e As EventArgs) Handles cmmkaydet.Click
        kayitislemler()
    End Sub

    Sub kayitislemler()
        texttrim(Me)
        ' Name, kdv and kesafet are required; an empty txtmin is filled with 10 instead of being
        ' rejected.
        If txtad.Text = "" Or txtkdv.Text = "" Or txtkesafet.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtmin.Text = "" Then txtmin.Text = "10"
        ' Disabled during the save to block a second click; it is re-enabled only on failure,
        ' since success leads to set_acilis, which disables it.
        btnkaydet.Enabled = False
        If lbldurum.Text = "y" Then
            ' A new record gets its id from sidolustur and the branch label as a number.
            save_akrgrp(sidolustur, txtad.Text, txtkesafet.Text, txtkdv.Text, txtmin.Text, MDI1.lblstrCN.Text, MDI1.lb_sube.Text * 1)
            ' int_akrkayit1 is read as the save result: zero keeps the form in entry mode so the
            ' user can retry.
            If int_akrkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbCrLf & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
                Exit Sub
            End If

            xmesaj(Me.Text, "Kayıt Başarılı !", False)
            listeyukle()
            set_acilis()
            Exit Sub
        End If
        If lbldurum.Text = "d" Then
            ' Only the name and the three values are passed; no id or branch goes with the edit.
            edit_akrgrp(txtad.Text, txtkesafet.Text, txtkdv.Text, txtmin.Text)
            If int_akrkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbCrLf & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
                Exit Sub
            End If

            xmesaj(Me.Text, "Düzeltme Başarılı !", False)
            listeyukle()
            set_acilis()
            Exit Sub
        End If

    End Sub
End Class
