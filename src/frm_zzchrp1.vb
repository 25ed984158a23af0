''' <summary>
''' Collects filter choices for a balance report (group, class, debtor/creditor type, balance kind
''' and sort order) and hands them to frm_report3. Load fills the fixed lists. Leaving the group
''' combo reloads the class list for that group. Pressing Enter moves focus from group to class,
''' type, balance and then the show button. Clicking show opens the report, passes the choices and
''' closes this dialog.
''' </summary>
Public Class frm_zzchrp1

    Private Sub frm_zzchrp1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 296
        Me.Height = 267

        cmb_yuklechgrp(Me.cmbgrp)

        'Tür
        Me.cmbtur.Items.Clear()
        Me.cmbtur.Items.Add("Borçlular")
        Me.cmbtur.Items.Add("Alacaklılar")
        Me.cmbtur.Items.Add("Tümü")
        ' The report receives this SelectedIndex rather than the text, so item order matters: 0 is
        ' debtors, 1 creditors, 2 all.
        Me.cmbtur.SelectedIndex = 0

        'Bakiye
        Me.cmbbakiye.Items.Clear()
        Me.cmbbakiye.Items.Add("C/H Bakiye")
        Me.cmbbakiye.SelectedIndex = 0

        'Sıralama
        Me.cmbsira.Items.Clear()
        Me.cmbsira.Items.Add("Bakiye Artan")
        Me.cmbsira.Items.Add("Bakiye Azalan")
        Me.cmbsira.Items.Add("Ad-Ünvan")
        ' This is also passed by index (0 ascending, 1 descending, 2 by name), so reordering items
        ' changes the report's sort.
        Me.cmbsira.SelectedIndex = 0
    End Sub

    Public Sub start()
        Try
            Me.cmbgrp.Focus()
        Catch x As Exception

        End Try

    End Sub

    Private Sub cmbgrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgrp.KeyPress
        ' Chr(13) is Enter; setting Handled stops the combo from also processing that key.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Me.cmbsnf.Focus()
        End If
    End Sub

    Private Sub cmbgrp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgrp.LostFocus
        ' If the group text is empty, the reload is skipped and the previous class list stays.
        If Me.cmbgrp.Text <> "" Then
            Me.cmbsnf.Items.Clear()
            ' This entry is added before the loaded classes so that index 0 selects it.
            Me.cmbsnf.Items.Add("Tüm Sınıflar")
            cmb_yuklechksnf(Me.cmbsnf, Me.cmbgrp.Text)
            Me.cmbsnf.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmbsnf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbsnf.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Me.cmbtur.Focus()
        End If
    End Sub

    Private Sub cmbtur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbtur.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Me.cmbbakiye.Focus()
        End If
    End Sub

    Private Sub cmbbakiye_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbbakiye.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Me.btngoster.Focus()
        End If
    End Sub

    'Goster..
    Private Sub btngoster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngoster.Click
        frm_report3.Show()
        ' Group and class go as text, so the class may arrive as "Tüm Sınıflar".
        frm_report3.secimli_chrapor(Me.cmbgrp.Text, Me.cmbsnf.Text, Me.cmbtur.SelectedIndex, Me.cmbsira.SelectedIndex)
        Me.Close()
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub
End Class
