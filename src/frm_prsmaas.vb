' Lists active staff who have a positive net salary in a checkable list, then posts the checked
' rows as salary transfers for a chosen month. Load fills the month combo and calls
' personeldoldur, which reads tbl_prsmst through the shared conS connection and the shared cmd2S
' and dread2S objects. The save handler calls xprshrk once for each checked row's salary. When
' chkAGI is ticked and a row's column-3 amount is positive, it calls xprshrk again for that
' amount. It keeps running totals of both amounts and, after the loop, calls xgelgithrk once for
' each non-zero total.
Imports System.Data.SqlClient
Imports IXVOZA.Modgenel
Imports IXVOZA.mod_hareket

Public Class frm_prsmaas

    ''' <summary>
    ''' Index of the next row while personeldoldur fills lv1. Subitems are added through this index,
    ''' which matches each new row because the list was cleared first.
    ''' </summary>
    Dim ingCount As Integer
    Private Sub frm_prsmaas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 424

        cmbdonem.Items.Clear()
        cmbdonem.Items.Add("01")
        cmbdonem.Items.Add("02")
        cmbdonem.Items.Add("03")
        cmbdonem.Items.Add("04")
        cmbdonem.Items.Add("05")
        cmbdonem.Items.Add("06")
        cmbdonem.Items.Add("07")
        cmbdonem.Items.Add("08")
        cmbdonem.Items.Add("09")
        cmbdonem.Items.Add("10")
        cmbdonem.Items.Add("11")
        cmbdonem.Items.Add("12")

        Try
            ' Month 1 to 12 maps to index 0 to 11, so March gives 3 - 1 = 2 and selects "03". The
            ' catch falls back to the first month.
            cmbdonem.SelectedIndex = CDbl(Date.Today.Month.ToString) * 1 - 1
        Catch ex As Exception
            cmbdonem.SelectedIndex = 0
        End Try

        personeldoldur()
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub

    Public Sub personeldoldur()
        lv1.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_prsmst where durum ='Aktif' and netmaas > 0 order by prs_ad", conS)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                ' Column order matters because the save handler reads SubItems(2) as net salary
                ' and SubItems(3) as the brsaly amount.
                lv1.Items.Add(dread2S("prs_kod").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2S("prs_ad").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("netmaas").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("brsaly").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(dread2S("grpint").ToString)
                ingCount = ingCount + 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
            tl_mesaj.Text = lv1.Items.Count & " Personel Listelendi."
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    Dim ssid1 As String
    Dim ssidAgi As String
    Dim topmaas As String
    Dim topagi As String
    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click

        ' Nothing is posted unless at least one row is checked and an expense card label is set on
        ' MDI1. A label shorter than two characters counts as unset.
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        For i As Integer = 0 To lv1.Items.Count - 1
            If lv1.Items(i).Checked = True Then mm = mm + 1
        Next
        If mm = 0 Then
            MsgBox("Seçim Yapınız !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Len(MDI1.Labelprsmaasgider.Text) < 2 Then
            MsgBox("Perosnel Maaş Giderleri Kartı Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The button stays disabled because the form closes at the end instead of re-enabling it,
        ' so the same rows cannot be posted twice.
        btnkaydet.Enabled = False

        ' Salary rows share ssid1 and AGI rows share ssidAgi, so each summary posting below
        ' carries the same id as its detail rows.
        ssid1 = "PM" & sidolustur()
        ssidAgi = "MK" & sidolustur()
        topmaas = "0"
        topagi = "0"

        For i As Integer = 0 To lv1.Items.Count - 1
            If lv1.Items(i).Checked = True Then
                ' Totals are kept as strings and re-parsed with CDbl at each step. For example,
                ' checked rows of 1000 and 2500.5 leave topmaas at 3500.5.
                topmaas = CDbl(topmaas) * 1 + CDbl(lv1.Items(i).SubItems(2).Text) * 1
                xprshrk(lv1.Items(i).Text, dttarih.Value.ToShortDateString, belgenoolustur, "Maaş Aktarımı (Dönem:" & cmbdonem.Text & ")", "0", lv1.Items(i).SubItems(2).Text, "Maaş Aktarımı", "0", "GGK", ssid1, sidolustur, MDI1.Labelprsmaasgider.Text, MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)
                If chkAGI.Checked = True Then
                    ' A zero or negative column-3 amount is skipped and adds nothing to topagi.
                    If CDbl(lv1.Items(i).SubItems(3).Text) * 1 > 0 Then
                        topagi = CDbl(topagi) * 1 + CDbl(lv1.Items(i).SubItems(3).Text) * 1
                        xprshrk(lv1.Items(i).Text, dttarih.Value.ToShortDateString, belgenoolustur, "AGI Aktarımı (Dönem:" & cmbdonem.Text & ")", "0", lv1.Items(i).SubItems(3).Text, "AGI Aktarımı", "0", "GGK", ssidAgi, sidolustur, MDI1.Labelprsmaasgider.Text, MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)
                    End If

                End If
            End If
        Next

        ' Each kind gets one summary entry against the expense card, tagged with the month as
        ' "DNM:" plus the period. A zero total posts nothing.
        If CDbl(topmaas) * 1 > 0 Then
            xgelgithrk(MDI1.Labelprsmaasgider.Text, dttarih.Value.ToShortDateString, belgenoolustur, "Maaş Aktarımı (Dönem:" & cmbdonem.Text & ")", CDbl(topmaas) * 1, "0", "Maaş Aktarımı", "0", "PRS", "DNM:" & cmbdonem.Text, ssid1, "-", 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
        End If
        If CDbl(topagi) * 1 > 0 Then
            xgelgithrk(MDI1.Labelprsmaasgider.Text, dttarih.Value.ToShortDateString, belgenoolustur, "AGI Aktarımı (Dönem:" & cmbdonem.Text & ")", CDbl(topagi) * 1, "0", "AGI Aktarımı", "0", "PRS", "DNM:" & cmbdonem.Text, ssidAgi, "-", 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
        End If

        MsgBox("Kayıt Başarılı !", vbOKOnly)
        Me.Close()

    End Sub
End Class
