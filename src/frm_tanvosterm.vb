''' <summary>
''' Maintains the rows of table tbl_vosterm through the list view lv1 and the edit fields of
''' GroupSet1. listeyukle fills lv1 from the table over the shared connection conS. Clicking a row
''' copies its columns into the fields. lbldurum holds the mode: "-" for browsing, "y" for a new
''' entry and "d" for editing. kayitislemler reads that mode to choose between save_vosterm and
''' edit_vosterm, then checks int_akrkayit1 for the outcome. After each successful save, edit or
''' delete, the form reloads lv1 and returns to browsing through set_acilis.
''' </summary>
Public Class frm_tanvosterm

    ''' <summary>
    ''' Row counter used as the index of the list item being filled. Each row's item is added at
    ''' this index, so it stays correct only because lv1 is cleared first.
    ''' </summary>
    Dim ingCount As Decimal

    Private Sub frm_tanvosterm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Width = 452
        Height = 480
        ' The form starts in browse mode, and the two fixed type choices are added with "Merkez"
        ' preselected.
        set_acilis()
        cmbtur.Items.Clear()
        cmbtur.Items.Add("Merkez")
        cmbtur.Items.Add("Terminal")
        cmbtur.SelectedIndex = 0
    End Sub

    Sub texttemizle()
        txtad.Text = ""
        txtchkod.Text = ""
        txtkartno.Text = ""
        txtkul.Text = ""
        txtserver.Text = ""
        txtsifre.Text = ""
        txtsub.Text = ""
        txtvt.Text = ""
    End Sub

    Sub listeyukle()
        ' Item columns are built in query order: 0 trmad, 1 trmsub, 2 trmtip, 3 server, 4 katalog,
        ' 5 srvkulad, 6 srvkulsifre, 7 onchkod, 8 onkrtno, 9 trmno. lv1_Click and kayitislemler
        ' read the subitems by these indexes, so any reordering here must be matched there.
        lv1.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_vosterm order by trmad", conS)
            dread2S = cmd2S.ExecuteReader

            Do While dread2S.Read
                lv1.Items.Add(dread2S.Item("trmad").ToString, 0)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("trmsub").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("trmtip").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("server").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("katalog").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("srvkulad").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("srvkulsifre").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("onchkod").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("onkrtno").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S.Item("trmno").ToString)
                ingCount = ingCount + 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()

            ' The status line shows the number of loaded rows, e.g. "3 Tanım ".
            tl_mesaj.Text = lv1.Items.Count & " Tanım "
        Catch ex As Exception
            ' On failure the rows already added stay in lv1 and the status text is not updated.
            MsgBox("Liste Yüklenemedi !" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Hata")
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Enters entry mode: it unlocks the fields, allows only save or cancel and locks lv1 so the
    ''' selection cannot change mid-entry. cmmduzelt reuses this and then overrides the mode to "d".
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
        lbldurum.Text = "y"  'yeni giriş
        lv1.Enabled = False
        ' A failure to move focus is ignored so the mode switch still completes.
        Try
            txtad.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Browse mode locks the fields and disables save, cancel, edit and delete. Edit and delete
    ''' come back only when lv1_Click loads a row.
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

    Private Sub txtad_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        ' Enter moves focus through the fields in the order txtad, txtsub, cmbtur, txtserver,
        ' txtvt, txtkul, txtsifre, txtchkod, txtkartno and then the save button.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtsub.Focus()
        End If
    End Sub

    Private Sub txtsub_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtsub.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            cmbtur.Focus()
        End If
        ' Only digits, backspace and comma get through. A letter such as "a" is swallowed, and
        ' Enter is also marked handled here after the focus moves.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub


    Private Sub cmbtur_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbtur.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtserver.Focus()
        End If
    End Sub

    Private Sub txtserver_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtserver.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtvt.Focus()
        End If
    End Sub

    Private Sub txtvt_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtvt.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            txtkul.Focus()
        End If
    End Sub

    Private Sub txtkul_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtkul.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            txtsifre.Focus()
        End If
    End Sub

    Private Sub txtsifre_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtsifre.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            txtchkod.Focus()
        End If
    End Sub

    Private Sub txtchkod_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtchkod.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            txtkartno.Focus()
        End If
    End Sub

    Private Sub txtkartno_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtkartno.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
        ' The same digit, backspace and comma filter as txtsub.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Text, "Kapatıldı", False)
        Close()
    End Sub


    Private Sub lv1_Click(sender As Object, e As EventArgs) Handles lv1.Click
        ' mm is reset before secilimi, so a click that leaves nothing selected exits without
        ' touching the fields.
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        secilimi()
        If mm = 0 Then Exit Sub
        txtad.Text = lv1.SelectedItems(0).Text
        txtsub.Text = lv1.SelectedItems(0).SubItems.Item(1).Text
        ' If setting the combo text throws, the error is swallowed and cmbtur keeps its previous
        ' text while the other fields are still filled.
        Try
            cmbtur.Text = lv1.SelectedItems(0).SubItems.Item(2).Text
        Catch ex As Exception

        End Try
        txtserver.Text = lv1.SelectedItems(0).SubItems.Item(3).Text
        txtvt.Text = lv1.SelectedItems(0).SubItems.Item(4).Text
        txtkul.Text = lv1.SelectedItems(0).SubItems.Item(5).Text
        txtsifre.Text = lv1.SelectedItems(0).SubItems.Item(6).Text
        txtchkod.Text = lv1.SelectedItems(0).SubItems.Item(7).Text
        txtkartno.Text = lv1.SelectedItems(0).SubItems.Item(8).Text
        ' lbltermno keeps the row's trmno, which edit_vosterm receives in edit mode.
        lbltermno.Text = lv1.SelectedItems(0).SubItems.Item(9).Text

        cmmduzelt.Enabled = True
        cmmsil.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets mm to 1 and kk to the selected item's text. With no selection, indexing SelectedItems
    ''' throws, and the catch sets mm to 0.
    ''' </summary>
    Sub secilimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress
        ' Escape in the list closes the form.
        If e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Private Sub btnvazgec_Click(sender As Object, e As EventArgs) Handles btnvazgec.Click
        set_acilis()
    End Sub

    Private Sub cmmvazgec_Click(sender As Object, e As EventArgs) Handles cmmvazgec.Click
        set_acilis()
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        ' Clearing before set_yeni makes a new entry start empty even if a row was shown. txtad is
        ' re-enabled because edit mode disables it.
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
        If lv1.Items.Count = 0 Then Exit Sub
        ' An empty txtad means no row has been loaded since the last clear.
        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        set_yeni()
        lbldurum.Text = "d"
        ' The name field is locked while editing, so txtad still holds the selected row's trmad
        ' when it is passed to edit_vosterm.
        txtad.Enabled = False

        Try
            txtsub.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmmsil_Click(sender As Object, e As EventArgs) Handles cmmsil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Any answer other than No goes on to the delete.
        ans = MsgBox("Kayıt : " & txtad.Text & " Silinsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then Exit Sub

        delete_vosterm(txtad.Text)
        ' The message and reload follow without checking a result, so the reloaded list is what
        ' shows whether the row is gone.
        xmesaj(Text, "Silme Komutu İşlendi !", False)
        listeyukle()
        set_acilis()
    End Sub


    Sub kayitislemler()
        ' texttrim runs on the whole form before the checks below, which then test for empty text.
        texttrim(Me)
        ' All six of txtad, txtsub, txtserver, txtkul, txtvt and txtsifre are required. txtchkod
        ' and txtkartno default to "0" when blank.
        If txtad.Text = "" Or txtsub.Text = "" Or txtserver.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtkul.Text = "" Or txtvt.Text = "" Or txtsifre.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtchkod.Text = "" Then txtchkod.Text = "0"
        If txtkartno.Text = "" Then txtkartno.Text = "0"


        ' Save is disabled to stop a second click during the write. It is turned back on only on
        ' failure, because set_acilis keeps it disabled after success.
        btnkaydet.Enabled = False

        If lbldurum.Text = "y" Then

            ' The new terminal number is the highest listed terminal number plus one, e.g. with
            ' numbers 1, 2 and 4 listed it becomes 5. The list is reloaded first so it matches
            ' the table.
            listeyukle()
            ' Val returns 0 for empty or non-numeric text, so an empty table gives terminal number
            ' 1.
            Dim maxno As Double = 0
            For Each itm As ListViewItem In lv1.Items
                If Val(itm.SubItems(9).Text) > maxno Then maxno = Val(itm.SubItems(9).Text)
            Next
            lbltermno.Text = (maxno + 1).ToString

            ' MDI1.lblstrCN.Text is passed only for new rows and not to edit_vosterm.
            save_vosterm(txtad.Text, txtsub.Text, cmbtur.Text,
                         txtserver.Text, txtvt.Text, txtkul.Text, txtsifre.Text,
                         txtchkod.Text, txtkartno.Text, lbltermno.Text, MDI1.lblstrCN.Text)
            ' int_akrkayit1 is read right after the call, and 0 counts as failure. The form then
            ' stays in entry mode with the typed values kept for another try.
            If int_akrkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbCrLf & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
                Exit Sub
            Else
                xmesaj(Text, "Kayıt Başarılı !", False)
                listeyukle()
                set_acilis()
            End If

        ElseIf lbldurum.Text = "d" Then
            ' Updates the row using the values currently in the fields. txtad and lbltermno come
            ' from the row selected in lv1_Click.
            edit_vosterm(txtad.Text, txtsub.Text, cmbtur.Text, txtserver.Text,
                  txtvt.Text, txtkul.Text, txtsifre.Text, txtchkod.Text, txtkartno.Text, lbltermno.Text)
            If int_akrkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbCrLf & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
                Exit Sub
            Else
                xmesaj(Text, "Düzeltme Başarılı !", False)
                listeyukle()
                set_acilis()
            End If
        End If

    End Sub


    Private Sub lv1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv1.SelectedIndexChanged
    End Sub


End Class
