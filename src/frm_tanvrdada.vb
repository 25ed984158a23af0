' A Windows Forms screen for maintaining rows of tbl_vrdada, each holding a name (ada_t) and a
' discount value (iskonto), listed in lv1. The text of lbldurum holds the mode: "-" for browsing,
' "y" for adding a new row and "d" for editing one. set_acilis switches the controls to browsing
' and set_yeni switches them to entry. kayitislemler saves through save_adatanim or edit_adatanim,
' depending on the mode, and judges the result by int_akrkayit1. State is shared through variables
' not declared in this class, such as mm, kk, ans, cmd2S, dread2S and conS.
Imports IXVOZA.Modgenel
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient

Public Class frm_tanvrdada

    ''' <summary>
    ''' Index of the row just added to lv1, so each discount subitem is attached to the matching
    ''' item. listeyukle resets it to 0.
    ''' </summary>
    Dim ingCount As Integer

    Private Sub frm_tanvrdada_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Width = 400
        Height = 391

        Call set_acilis()
    End Sub

    Sub texttemizle()
        txtad.Text = ""
        txtiskonto.Text = ""
    End Sub


    Sub listeyukle()
        lv1.Items.Clear()
        ingCount = 0

        Try
            ' Reads every row, sorted by name, over conS, which must already be open for
            ' ExecuteReader to succeed.
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_vrdada order by ada_t", conS)
            dread2S = cmd2S.ExecuteReader

            Do While dread2S.Read
                lv1.Items.Add(dread2S("ada_t").ToString, 0)
                ' The list was cleared first, so ingCount equals the new item's index. For
                ' example, the third row read is item 2. The discount is shown through paraformat.
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("iskonto").ToString, "2", False))
                ingCount = ingCount + 1

            Loop
            dread2S.Close()
            cmd2S.Dispose()

            tl_mesaj.Text = lv1.Items.Count & " Tanım "
        Catch ex As Exception
            ' On failure the reader is closed and the command disposed before the message, so the
            ' next reload can reuse these shared variables.
            If dread2S IsNot Nothing Then dread2S.Close()
            If cmd2S IsNot Nothing Then cmd2S.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hata")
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

        ' kayitislemler reads this "y" to decide that a save inserts a new row.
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
        Call xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    Private Sub lv1_Click(sender As Object, e As EventArgs) Handles lv1.Click
        If lv1.Items.Count = 0 Then Exit Sub
        ' mm is cleared first so that a value left over from another routine cannot pass as a
        ' selection.
        mm = 0
        Call secilimi()
        If mm = 0 Then
            Exit Sub
        End If

        txtad.Text = lv1.SelectedItems(0).Text
        txtiskonto.Text = lv1.SelectedItems(0).SubItems(1).Text
        cmmduzelt.Enabled = True
        cmmsil.Enabled = True
    End Sub

    Sub secilimi()
        Try
            ' When nothing is selected, SelectedItems(0) throws, and the catch turns that into mm
            ' = 0. On success, kk receives the selected name.
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub lv1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv1.KeyPress

        ' Pressing Escape in the list closes the form.
        If e.KeyChar = Chr(Keys.Escape) Then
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

    Private Sub cmmyen_Click(sender As Object, e As EventArgs) Handles cmmyen.Click
        Call texttemizle()
        txtad.Enabled = True
        Call set_yeni()

    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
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
        If lv1.Items.Count = 0 Then Exit Sub
        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        ' set_yeni writes "y" into lbldurum, so the edit mode "d" must be set after it.
        Call set_yeni()

        lbldurum.Text = "d"

        ' The name is locked during an edit, so only the discount can change.
        txtad.Enabled = False

        Try
            txtiskonto.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmmsil_Click(sender As Object, e As EventArgs) Handles cmmsil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ans = MsgBox("Kayıt : " & txtad.Text & " Silinsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then
            Exit Sub
        End If
        ' mm is reused to hold the number of meter cards linked to this name. Deletion is refused
        ' when that number is above zero.
        mm = ver_adakayitsayi_syc(txtad.Text)

        If mm * 1 > 0 Then
            MsgBox(txtad.Text & " Grubuna Bağlı " & mm & " Adet Sayaç Kartı Var.", MsgBoxStyle.Critical, "Silme Başarısız !")
            Exit Sub
        End If

        Call delete_adatanim(txtad.Text)

        Call xmesaj(Me.Text, "Silme Komutu İşlendi !", False)

        Call listeyukle()

        Call set_acilis()
    End Sub

    Sub kayitislemler()
        texttrim(Me)

        If txtad.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' When rakamkontrol returns 0 for the discount text, the discount is saved as "0".
        mm = rakamkontrol(txtiskonto.Text, False)
        If mm = 0 Then
            txtiskonto.Text = "0"
        End If

        ' Saving is disabled while the save runs. It is enabled again only on failure, and on
        ' success set_acilis leaves it disabled.
        btnkaydet.Enabled = False

        If lbldurum.Text = "y" Then

            Call save_adatanim(txtad.Text, txtiskonto.Text, MDI1.lblstrCN.Text)


            ' int_akrkayit1 is read as the result of the save, and 0 is treated as failure.
            If int_akrkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
            Else
                Call xmesaj(Me.Text, "Kayıt Başarılı !", False)
                Call listeyukle()
                Call set_acilis()
            End If

        ElseIf lbldurum.Text = "d" Then

            Call edit_adatanim(txtad.Text, txtiskonto.Text)


            If int_akrkayit1 = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
            Else
                Call xmesaj(Me.Text, "Düzeltme Başarılı !", False)
                Call listeyukle()
                Call set_acilis()
            End If

        End If

    End Sub

    Private Sub txtiskonto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtiskonto.KeyPress
        ' Enter moves focus to the save button instead of typing a character.
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            btnkaydet.Focus()
        End If

        ' Only digits, backspace and comma get through. Any other key, Enter included, is
        ' swallowed.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then   'back space ise geçir
                If Not e.KeyChar = "," Then  ' virgül ise geçir
                    e.Handled = True
                End If
            End If
        End If

    End Sub

    Private Sub txtad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtad.KeyPress
        ' Enter in the name box moves focus on to the discount box.
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            txtiskonto.Focus()
        End If
    End Sub

    Private Sub txtad_TextChanged(sender As Object, e As EventArgs) Handles txtad.TextChanged

    End Sub
End Class
