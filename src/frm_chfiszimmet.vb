' Shows and records the receipt-number ranges held against one account in table tbl_chfiszim,
' using the shared connection conS and the shared command and reader variables. A caller passes
' the account code and name to belirle, which fills the list. Load starts the form in browse mode.
' btnyeni switches to entry mode, and btnkaydet validates the entry, saves it, returns to browse
' mode and reloads the list. Deleting needs a selected row, a password matching MDI1.lblyetsifre
' and a Yes confirmation.
Imports System.Data.SqlClient

Public Class frm_chfiszimmet
    ''' <summary>
    ''' Index of the next row to add. It is reset with the list, so it matches the index of each new
    ''' item.
    ''' </summary>
    Dim ingCount As Integer
    Private Sub frm_chfiszimmet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 438
        Me.Height = 498
        xacilisset()
    End Sub
    ''' <summary>
    ''' The account code stored here is the filter used by listeyukle, so it must be set before any
    ''' load, save or delete.
    ''' </summary>
    Public Sub belirle(ByVal kod_ As String, ByVal ad_ As String)
        lblchkod.Text = kod_
        lblchad.Text = ad_
        listeyukle()
    End Sub
    Public Sub listeyukle()
        lv1.Items.Clear()
        ingCount = 0
        Try
            ' ExecuteReader needs conS to be open already. Rows come back in tarih order.
            cmd2S = New SqlCommand("Select * From tbl_chfiszim where chkod = @chkod  order by tarih", conS)
            cmd2S.Parameters.AddWithValue("@chkod", lblchkod.Text)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read = True
                ' Fixed column order: code, date, start, end, description, receiver, id. The
                ' delete handler reads the id from subitem index 6.
                lv1.Items.Add(dread2S("chkod").ToString, 0)
                ' Keeps the first ten characters of the date text. A shorter value makes Substring
                ' throw, which the Catch below reports.
                lv1.Items(ingCount).SubItems.Add(dread2S("tarih").ToString.Substring(0, 10))
                lv1.Items(ingCount).SubItems.Add(dread2S("baslangic").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("bitis").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("aciklama").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("teslimalan").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S("zimsid").ToString)
                ingCount = ingCount + 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
            tl_mesaj.Text = lv1.Items.Count & " Zimmetleme Listelendi."
        Catch ex As Exception
            ' On failure the rows added before the error stay listed, and the count reflects only
            ' those.
            tl_mesaj.Text = lv1.Items.Count & " Zimmetleme Listelendi."
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Browse mode: only New and the list are usable, and the entry group and both save controls
    ''' are off.
    ''' </summary>
    Sub xacilisset()
        btnyeni.Enabled = True
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        GroupSet2.Enabled = False
        lv1.Enabled = True
    End Sub
    Sub texttemizle()
        txtaciklama.Text = ""
        txtbaslangic.Text = ""
        txtbitis.Text = ""
        txttesalan.Text = ""
    End Sub
    ''' <summary>
    ''' Entry mode disables the list so the selection cannot change while a new range is typed.
    ''' </summary>
    Sub xyeniset()
        btnyeni.Enabled = False
        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        GroupSet2.Enabled = True
        lv1.Enabled = False
        texttemizle()
        Try
            txtbaslangic.Focus()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        xyeniset()
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı..", False)
        Me.Close()
    End Sub

    Private Sub txtbaslangic_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbaslangic.KeyPress
        ' Enter moves focus to the end field. Enter is also a non-digit, so the filter below drops
        ' it as well.
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            txtbitis.Focus()
        End If
        ' Only digits, backspace and comma reach the box.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtbitis_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbitis.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            txtaciklama.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtaciklama_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            txttesalan.Focus()
        End If
    End Sub
    Private Sub txttesalan_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttesalan.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
    End Sub

    Private Sub txtbaslangic_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbaslangic.TextChanged

    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        mm = rakamkontrol(txtbaslangic.Text, False)
        If mm = 0 Then txtbaslangic.Text = "0"
        mm = rakamkontrol(txtbitis.Text, False)
        If mm = 0 Then txtbitis.Text = "0"
        txtaciklama.Text = Trim(txtaciklama.Text)
        ' A description shorter than two characters after trimming is replaced with a default
        ' built from today's short date.
        If Len(txtaciklama.Text) < 2 Then txtaciklama.Text = DateTime.Today.ToShortDateString & " Tarihli Fiş Zimmetleme"
        txttesalan.Text = Trim(txttesalan.Text)
        If Len(txttesalan.Text) < 2 Then txttesalan.Text = "-"

        ' Text * 1 converts each field to a number. Together with the next check, start must be
        ' strictly below end: 100 and 100 fail, 200 and 100 fail, 100 and 150 pass.
        If txtbaslangic.Text * 1 = txtbitis.Text * 1 Then
            MsgBox("Başlangıç ve Bitiş Numaraları Kontrolü !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If txtbaslangic.Text * 1 > txtbitis.Text * 1 Then
            MsgBox("Başlangıç ve Bitiş Numaraları Kontrolü !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' Turned off before saving so a second click cannot start another save. xacilisset keeps
        ' it off afterwards.
        btnkaydet.Enabled = False
        ' The new id is "Z" followed by the value from sidolustur. It becomes the last list column
        ' after the reload.
        lblzimid.Text = "Z" & sidolustur()
        ' The first 16 characters of the current date and time text are stored as the timestamp.
        save_chfiszimmet(lblchkod.Text, Now.ToString.Substring(0, 16), txtbaslangic.Text, txtbitis.Text, txtaciklama.Text, txttesalan.Text, lblzimid.Text)
        MsgBox("Kayıt Başarılı !")
        xacilisset()
        listeyukle()
    End Sub

    Private Sub cmmseczimsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmseczimsil.Click
        mm = 0
        sazimsecildimi()
        If mm = 0 Then
            tl_mesaj.Text = "Seçim Yapınız !"
            Exit Sub
        End If
        If Dialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            ' Cancelling the dialog leaves an empty password, which the check below compares like
            ' any other input.
            strnumber = ""
        End If
        Dialog1.Dispose()
        If strnumber <> MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yetki Şifresi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ans = MsgBox("Zimmetleme Bilgisi Silinsin mi ?", MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then
            Exit Sub
        End If
        ' Rows are matched by account code plus the id from the selected row's seventh column.
        delete_chfiszimmet(lblchkod.Text, lv1.SelectedItems(0).SubItems(6).Text)
        MsgBox("Silme Başarılı !")
        listeyukle()
    End Sub
    Sub sazimsecildimi()
        Try
            ' With no selection, SelectedItems(0) throws, and the Catch turns that into the
            ' not-selected value 0.
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
End Class
