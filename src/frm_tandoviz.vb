''' <summary>
''' Keeps a list of currency definitions from tbl_doviztan and lets the user add one, change the
''' rates of one or delete one. The form has two states. set_acilis is for browsing, with the edit
''' group locked. set_yeni is for editing, and lbldurum holds "y" for a new record or "d" for
''' changed rates. kayitislemler reads that mode to choose between save_dvztanim and edit_dvzkur.
''' Clicking a row copies its columns into the text boxes, and the edit and delete commands then act
''' on the name in txtad.
''' </summary>
Public Class frm_tandoviz

    ''' <summary>
    ''' Index of the ListView item just added while listeyukle fills the list. It is reset to 0 with
    ''' the Clear so that it matches lv1.Items.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' Holds the first of the two usage counts read in cmmsil_Click.
    ''' </summary>
    Dim nn As Int32

    ''' <summary>
    ''' Enter moves focus from the name to the buy rate, and setting Handled stops the key from
    ''' going any further.
    ''' </summary>
    Private Sub txtad_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            txtalkur.Focus()
        End If
    End Sub

    Private Sub txtalkur_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtalkur.KeyPress
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            txtsatkur.Focus()
        End If
        ' Only digits, backspace and comma get through. Enter also fails this test, so it stays
        ' handled after the focus moves.
        If Not (Char.IsDigit(e.KeyChar) OrElse e.KeyChar = Chr(8) OrElse e.KeyChar = ",") Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the buy rate, but here Enter jumps to the save button.
    ''' </summary>
    Private Sub txtsatkur_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtsatkur.KeyPress
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
        If Not (Char.IsDigit(e.KeyChar) OrElse e.KeyChar = Chr(8) OrElse e.KeyChar = ",") Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The form opens in the browsing state, and the list is not loaded here.
    ''' </summary>
    Private Sub frm_tandoviz_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Width = 398
        Me.Height = 432
        set_acilis()
    End Sub

    Sub texttemizle()
        txtad.Text = ""
        txtalkur.Text = ""
        txtsatkur.Text = ""
        ' A new record takes today's short date, because txttarih is passed on to save_dvztanim.
        txttarih.Text = Date.Today.ToShortDateString
    End Sub

    ''' <summary>
    ''' Rebuilds lv1 from the table, sorted by name. It uses the shared conS, cmd2S and dread2S, and
    ''' ExecuteReader needs conS to be open already.
    ''' </summary>
    Sub listeyukle()
        lv1.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_doviztan order by dovizad", conS)
            dread2S = cmd2S.ExecuteReader()
            While dread2S.Read
                ' Column order is name, date, buy, sell, which lv1_Click reads back as SubItems 1
                ' to 3.
                lv1.Items.Add(dread2S("dovizad").ToString, 0)
                ' Substring(0, 10) needs the date text to be at least 10 characters. A shorter
                ' value throws; the catch closes the reader, shows the error and sets the status
                ' text to the count of the partly filled list.
                lv1.Items(ingCount).SubItems.Add(dread2S("sonkurtarihi").ToString.Substring(0, 10))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("alkur_guncel").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("satkur_guncel").ToString, "2", False))
                ingCount = ingCount + 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
            ' The status bar shows how many rows were loaded, for example "5 Tanım ".
            tl_mesaj.Text = lv1.Items.Count & " Tanım "
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
            tl_mesaj.Text = lv1.Items.Count & " Tanım "
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hata")
        End Try

    End Sub

    ''' <summary>
    ''' Switches to the editing state with lbldurum "y". lv1 is disabled so that the selection
    ''' cannot change during an edit. cmmduzelt_Click overwrites the mode with "d" after this call.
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
        lbldurum.Text = "y" ''y:yeni d:düzeltme
        lv1.Enabled = False
        ' Errors from setting focus are ignored.
        Try
            txtad.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns to browsing. Edit and delete stay off until a row is clicked again.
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

    Private Sub btnkapat_Click(sender As System.Object, e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Does nothing on an empty list or when no row is selected. Otherwise it loads the row's four
    ''' columns into the fields and enables edit and delete.
    ''' </summary>
    Private Sub lv1_Click(sender As System.Object, e As System.EventArgs) Handles lv1.Click
        If (lv1.Items.Count = 0) Then
            Exit Sub
        End If
        mm = 0
        secilimi()
        If mm = 0 Then
            Exit Sub
        End If
        txtad.Text = lv1.SelectedItems(0).Text
        txttarih.Text = lv1.SelectedItems(0).SubItems(1).Text
        txtalkur.Text = lv1.SelectedItems(0).SubItems(2).Text
        txtsatkur.Text = lv1.SelectedItems(0).SubItems(3).Text
        cmmduzelt.Enabled = True
        cmmsil.Enabled = True
    End Sub

    ''' <summary>
    ''' Reading SelectedItems(0) with nothing selected throws, so the catch leaves mm at 0. On
    ''' success kk gets the name and mm becomes 1.
    ''' </summary>
    Sub secilimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub lv1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        ' Escape closes the form while the list has focus.
        If (e.KeyChar = Chr(27)) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub btnvazgec_Click(sender As System.Object, e As System.EventArgs) Handles btnvazgec.Click
        set_acilis()
    End Sub

    Private Sub cmmvazgec_Click(sender As System.Object, e As System.EventArgs) Handles cmmvazgec.Click
        set_acilis()
    End Sub

    ''' <summary>
    ''' txtad is enabled again here because edit mode leaves it disabled.
    ''' </summary>
    Private Sub btnyeni_Click(sender As System.Object, e As System.EventArgs) Handles btnyeni.Click
        texttemizle()
        txtad.Enabled = True
        set_yeni()
    End Sub

    Private Sub cmmyen_Click(sender As System.Object, e As System.EventArgs) Handles cmmyen.Click
        texttemizle()
        txtad.Enabled = True
        set_yeni()
    End Sub

    Private Sub btnkaydet_Click(sender As System.Object, e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    Private Sub cmmkaydet_Click(sender As System.Object, e As System.EventArgs) Handles cmmkaydet.Click
        kayitislemler()
    End Sub

    Private Sub cmmduzelt_Click(sender As System.Object, e As System.EventArgs) Handles cmmduzelt.Click
        If (lv1.Items.Count = 0) Then
            Exit Sub
        End If
        ' txtad is filled only by clicking a row, so an empty name means nothing is chosen.
        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        set_yeni()
        lbldurum.Text = "d"
        ' The name is locked because it is the only key passed to edit_dvzkur.
        txtad.Enabled = False
        Try
            txtalkur.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmmsil_Click(sender As System.Object, e As System.EventArgs) Handles cmmsil.Click
        If (lv1.Items.Count = 0) Then
            Exit Sub
        End If
        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ans = MsgBox("Kayıt : " & txtad.Text & " Silinsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then
            Exit Sub
        End If
        ' Both counts are looked up by name. For example, 2 and 1 give a sum of 3, and the delete
        ' is refused.
        nn = ver_dvzkayitsayi_kasa(txtad.Text)
        mm = ver_dvzkayitsayi_banka(txtad.Text)
        If (mm * 1 + nn * 1) > 0 Then
            ' + binds tighter than &, so the sum is worked out before it is joined into the text,
            ' for example "... 3 Adet ...".
            MsgBox(txtad.Text & " Döviz Türünü Kullanan " & mm * 1 + nn * 1 & " Adet Kasa veya Banka Hesabı Var.", MsgBoxStyle.Critical, "Silme Başarısız !")
            Exit Sub
        End If
        ' After the delete, the list is reloaded and the form goes back to browsing.
        delete_dvztan(txtad.Text)
        xmesaj(Text, "Silme Komutu İşlendi !", False)
        listeyukle()
        set_acilis()
    End Sub

    ''' <summary>
    ''' Trims the fields, requires all three values, and checks both rates with rakamkontrol, where
    ''' a result of 0 means rejected. It then saves or edits depending on lbldurum.
    ''' </summary>
    Sub kayitislemler()
        texttrim(Me)
        If txtad.Text = "" Or txtalkur.Text = "" Or txtsatkur.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        mm = rakamkontrol(txtalkur.Text, False)
        If mm = 0 Then
            MsgBox("Hatalı Alış Kuru !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        mm = rakamkontrol(txtsatkur.Text, False)
        If mm = 0 Then
            MsgBox("Hatalı Satış Kuru !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Save is disabled before the call. It is re-enabled only on failure, because on success
        ' set_acilis leaves it disabled.
        btnkaydet.Enabled = False
        If lbldurum.Text = "y" Then
            ' A new record also stores the date from txttarih. An edit sends only the name and the
            ' two rates.
            save_dvztanim(txtad.Text, txttarih.Text, txtalkur.Text, txtsatkur.Text)
            ' int_ksakayit1 equal to 0 is treated as a failed write. The fields are kept so the
            ' user can try again.
            If int_ksakayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
                Exit Sub
            End If
            xmesaj(Text, "Kayıt Başarılı !", False)
            listeyukle()
            set_acilis()

        ElseIf lbldurum.Text = "d" Then
            ' Edits the rates of the row whose name is locked in txtad.
            edit_dvzkur(txtad.Text, txtalkur.Text, txtsatkur.Text)
            If int_ksakayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
                Exit Sub
            End If
            xmesaj(Text, "Kur Girişi Başarılı !", False)
            listeyukle()
            set_acilis()
        End If
    End Sub
End Class
