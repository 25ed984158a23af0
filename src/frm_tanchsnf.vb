' Maintains rows of tbl_chsnf, each pairing a group with a class name plus district and province,
' through a list and an entry panel on one form. The form switches between an idle state and an
' entry state, and lbldurum holds the mode: "-" for idle, "y" for a new row or "d" for an edit.
' kayitislemler reads that mode to choose between saving and editing. Clicking a list row copies
' its columns into the inputs and enables edit and delete. After each successful save, edit or
' delete, the list is reloaded from the table and the form returns to idle.
Imports System.Data.SqlClient

Public Class frm_tanchsnf
    ''' <summary>
    ''' Running row index for listeyukle. It is reset to zero after the list is cleared, so it
    ''' always equals the index of the item just added.
    ''' </summary>
    Dim ingCount As Decimal

    Private Sub frm_tanchsnf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 400
        Me.Height = 450

        ' Starts in the idle state with the entry panel locked and the list enabled, then fills
        ' the group combo via cmb_yuklechgrp.
        Call set_acilis()

        cmb_yuklechgrp(cmbchgrp)
    End Sub
    ''' <summary>
    ''' Clears the class, district and province boxes, but the group combo keeps its current text.
    ''' </summary>
    Public Sub texttemizle()

        txtsnf.Text = ""
        txtilce.Text = ""
        txtill.Text = ""
    End Sub
    Public Sub listeyukle()
        lv1.Items.Clear()
        ingCount = 0
        Try
            ' Rows come sorted by group and then by class name. Columns are laid out as item text
            ' chsnf_id, then sub-items 1 group, 2 class, 3 district and 4 province, and lv1_Click
            ' reads them back by these indexes.
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_chsnf order by ch_grp,ch_snf", conS)
            dread2S = cmd2S.ExecuteReader
            Do While (dread2S.Read)
                lv1.Items.Add(dread2S("chsnf_id").ToString, 0)
                lv1.Items(System.Convert.ToInt32(ingCount)).SubItems.Add(dread2S("ch_grp").ToString)
                lv1.Items(System.Convert.ToInt32(ingCount)).SubItems.Add(dread2S("ch_snf").ToString)
                lv1.Items(System.Convert.ToInt32(ingCount)).SubItems.Add(dread2S("ilce").ToString)
                lv1.Items(System.Convert.ToInt32(ingCount)).SubItems.Add(dread2S("il").ToString)
                ingCount = ingCount + 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
            ' The status label shows the row count, so 12 rows gives "12 Sınıf ".
            tl_mesaj.Text = lv1.Items.Count & " Sınıf "
        Catch ex As Exception
            ' On a read error the list keeps the rows added so far, and the error is shown.
            If dread2S IsNot Nothing Then dread2S.Close()
            If cmd2S IsNot Nothing Then cmd2S.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hata")

        End Try

    End Sub
    ''' <summary>
    ''' Entry state: unlocks the panel, enables save and cancel, disables new, edit and delete, and
    ''' sets the mode to "y". The list is disabled so that a click cannot overwrite the inputs
    ''' mid-entry.
    ''' </summary>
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
        lbldurum.Text = "y"
        lv1.Enabled = False

        Try
            cmbchgrp.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Idle state, the reverse of set_yeni, with mode "-". Edit and delete stay off until a list
    ''' row is clicked.
    ''' </summary>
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
        lbldurum.Text = "-"
        lv1.Enabled = True

        Try
            cmbchgrp.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    Private Sub cmbchgrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbchgrp.KeyPress
        ' Enter moves focus through group, class, district and province, then to the save button.
        ' Marking the key handled keeps it out of the field.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtsnf.Focus()
        End If
    End Sub

    Private Sub txtsnf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsnf.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtilce.Focus()
        End If
    End Sub

    Private Sub txtill_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtill.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        Call kayitislemler()
    End Sub

    Private Sub cmmduzelt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmduzelt.Click
        ' The class box serves as the test for a selection because lv1_Click fills it.
        If lv1.Items.Count = 0 Then Exit Sub
        If txtsnf.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
        Else
            Call set_yeni()
            ' set_yeni sets the mode to "y", so it is overwritten with "d" here. Class and group
            ' are locked so that edit_chsnf receives the values loaded from the selected row.
            lbldurum.Text = "d"
            txtsnf.Enabled = False
            cmbchgrp.Enabled = False
            Try
                txtilce.Focus()
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub cmmsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If txtsnf.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
        Else
            ans = MsgBox("Kayıt : " & txtsnf.Text & " Silinsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then Exit Sub
            ' The returned count is reported as cards bound to this class, and deletion goes ahead
            ' only when it is zero. Multiplying by 1 forces a numeric comparison.
            mm = ver_chsnfkayitsayi_grup(txtsnf.Text, cmbchgrp.Text)
            If mm * 1 > 0 Then
                MsgBox(txtsnf.Text & " Sınıfına Bağlı " & mm & " Adet Kart Var.", MsgBoxStyle.Critical, "Silme Başarısız !")
            Else
                Call delete_chsnfgrp(txtsnf.Text, cmbchgrp.Text)
                xmesaj(Me.Text, "Silme Komutu İşlendi !", False)
                Call listeyukle()
                Call set_acilis()
            End If
        End If
    End Sub

    Private Sub cmmkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmkaydet.Click
        Call kayitislemler()
    End Sub
    Public Sub kayitislemler()
        ' Inputs are trimmed first, so a class made only of spaces counts as empty.
        Call texttrim(Me)
        If txtsnf.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            ' An empty district or province is stored as "-".
            If txtill.Text = "" Then txtill.Text = "-"
            If txtilce.Text = "" Then txtilce.Text = "-"
            If txtsnf.Text = "Pompa" Or txtsnf.Text = "Pompacı" Or txtsnf.Text = "POMPACI" Then
                MsgBox("Geçersiz Sınıf Adı !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' Names shorter than three characters are rejected: "AB" (length 2) fails, while "ABC"
            ' passes.
            If Len(txtsnf.Text) < 3 Then
                MsgBox("Geçersiz Sınıf !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' Save is disabled during the work to block a second click. Each failure path turns it
            ' back on, and on success set_acilis leaves it off.
            btnkaydet.Enabled = False
            If lbldurum.Text = "y" Then
                ' For a new row, a nonzero result for this class and group stops the save with a
                ' duplicate message.
                mm = ver_chsnfkayitsayi_tablo(txtsnf.Text, cmbchgrp.Text)
                If mm * 1 > 0 Then
                    MsgBox(cmbchgrp.Text & " Grubuna Bağlı " & txtsnf.Text & " Zaten Tanımlı", MsgBoxStyle.Exclamation)
                    btnkaydet.Enabled = True
                    Exit Sub
                Else
                    ' The id comes from sidolustur, and the branch value is the MDI1 label text
                    ' turned numeric by multiplying by 1. An int_chkkayit1 of 0 after the call is
                    ' treated as failure.
                    save_chsnf(sidolustur, cmbchgrp.Text, txtsnf.Text, txtilce.Text, txtill.Text, (MDI1.lb_sube.Text * 1), MDI1.lblstrCN.Text)
                    If int_chkkayit1 = 0 Then
                        MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", vbExclamation, "Hata")
                        btnkaydet.Enabled = True
                        Exit Sub
                    Else
                        xmesaj(Me.Text, "Kayıt Başarılı !", False)
                        Call listeyukle()
                        Call set_acilis()
                    End If
                End If
            ElseIf lbldurum.Text = "d" Then
                ' Edit mode sends the locked group and class with the current district and
                ' province, and the same int_chkkayit1 check decides success.
                edit_chsnf(cmbchgrp.Text, txtsnf.Text, txtilce.Text, txtill.Text)
                If int_chkkayit1 = 0 Then
                    MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", vbExclamation, "Hata")
                    btnkaydet.Enabled = True
                    Exit Sub
                Else
                    xmesaj(Me.Text, "Düzeltme Başarılı !", False)
                    Call listeyukle()
                    Call set_acilis()
                End If
            End If

        End If

    End Sub

    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        ' A new entry always starts from empty boxes and unlocked key fields, undoing the locks
        ' set by the edit command.
        Call texttemizle()
        txtsnf.Enabled = True
        cmbchgrp.Enabled = True

        Call set_yeni()
    End Sub

    Private Sub cmmyen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmyen.Click
        Call texttemizle()
        txtsnf.Enabled = True
        cmbchgrp.Enabled = True
        Call set_yeni()
    End Sub

    Private Sub cmmvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmvazgec.Click
        Call set_acilis()
    End Sub

    Private Sub btnvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvazgec.Click
        Call set_acilis()
    End Sub

    Sub secilimi()
        Try
            ' Reading SelectedItems(0) throws when nothing is selected. The catch turns that into
            ' mm = 0, while a selection gives mm = 1.
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub lv1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv1.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        Call secilimi()
        If mm = 0 Then Exit Sub

        ' Sub-item indexes follow the column order written by listeyukle.
        txtsnf.Text = lv1.SelectedItems(0).SubItems(2).Text
        txtilce.Text = lv1.SelectedItems(0).SubItems(3).Text
        txtill.Text = lv1.SelectedItems(0).SubItems(4).Text

        Try
            ' Setting the combo text is wrapped so that a failure still leaves the text boxes
            ' filled and edit and delete enabled.
            cmbchgrp.Text = lv1.SelectedItems(0).SubItems(1).Text
        Catch ex As Exception

        End Try

        cmmduzelt.Enabled = True
        cmmsil.Enabled = True
    End Sub

    Private Sub lv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        ' Esc (character 27) pressed in the list closes the form.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub txtilce_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtilce.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtill.Focus()
        End If
    End Sub

    Private Sub txtilce_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtilce.TextChanged

    End Sub

    Private Sub txtsnf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsnf.TextChanged

    End Sub
End Class
