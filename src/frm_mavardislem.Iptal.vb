' Cancels a shift account. iptalmenu checks an authorization password against the MDI parent's
' label and asks for confirmation. It then loads stock sales and runs iptalislemler's fixed chain
' of reversal steps, followed by card updates for each lvtah row. The remaining handlers start an
' external POS transfer program, show the shift list, or re-push the central master records before
' reloading the shift data.
Option Explicit On
Imports System.Data.SqlServerCe
Imports System.Drawing.Printing

Partial Public Class frm_mavardislem
    Inherits System.Windows.Forms.Form

    Public Sub iptalmenu()
        If Dialog1.ShowDialog() = DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()
        ' A cancelled dialog and a wrong password both end here, before any data is changed.
        If strnumber <> MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yetki Şifresi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ans = MsgBox("Vardiya İptal İşlemi, Kartlara dağıtılmış işlemleri, Vardiya Havuzuna geri çekilmesi işlemidir." & vbNewLine & "Vardiya Hesap İptaline Başlanılsın mı ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbNo Then Exit Sub
        If frm_mavardisliste.Visible Then frm_mavardisliste.Close()

        stoksatislaryukle()
        Application.DoEvents()
        ' Disabling the menu and button keeps a second cancellation from starting while this one
        ' runs.
        cmkaismenu.Enabled = False
        btn_iptal.Enabled = False

        Call iptalislemler()
        MsgBox("Vardiya İptal Edildi !", MsgBoxStyle.OkOnly)
        If frm_mavardliste.Visible Then frm_mavardliste.listeyukle()
        Me.Close()
    End Sub
    Sub iptalislemler()
        Call ki_vrdac()
        Call ki_nakitgerikasadan()
        Call ki_acikfazlageri()
        Call ki_kktislemlergeri()
        Call ki_chveresiyegeri()
        Call ki_stoklargeri()
        Call mi_stoklarduzenle()
        Call mi_genelduzenleme()
        ' When this is called from iptalmenu, the visible shift list is reloaded twice.
        If frm_mavardliste.Visible Then frm_mavardliste.listeyukle()
    End Sub
    Public Sub mi_genelduzenleme()
        If lvtah.Items.Count = 0 Then Exit Sub
        Dim s = lvtah.Items.Count - 1
        For j As Integer = 0 To s
            ' Columns 2, 5 and 6 hold the codes for separate card types, and a cell is pushed only
            ' when its text is longer than one character.
            If Len(lvtah.Items(j).SubItems(2).Text) > 1 Then Call mod_hareket.push_CHKkart(lvtah.Items(j).SubItems(2).Text, "*")
            If Len(lvtah.Items(j).SubItems(5).Text) > 1 Then Call mod_hareket.push_bnkkart(lvtah.Items(j).SubItems(5).Text, "*")
            If Len(lvtah.Items(j).SubItems(6).Text) > 1 Then Call mod_hareket.push_ggkart(lvtah.Items(j).SubItems(6).Text, "*")
        Next j
    End Sub


    Private Sub btn_posveri_Click(sender As Object, e As EventArgs) Handles btn_posveri.Click
        Process.Start(Application.StartupPath & "\P6PosTransfer.exe")
    End Sub

    Private Sub cmm_vliste_Click(sender As Object, e As EventArgs) Handles cmm_vliste.Click
        frm_mavardliste.Show()
    End Sub

    Private Sub cmmveriyenile_Click(sender As Object, e As EventArgs) Handles cmmveriyenile.Click
        ' The key joins the two label texts with no separator, so "K1" and "25" become "K125".
        Call push_mrk_masterNAKIT(lblkasa.Text & lblvrdid.Text)
        Application.DoEvents()
        Call push_mrk_masterKKT(lblkasa.Text & lblvrdid.Text)
        Application.DoEvents()
        Call push_mrk_masterVRS(lblkasa.Text & lblvrdid.Text)

        Call vrdbilgial()
    End Sub
End Class
