''' <summary>
''' A Windows form that sends SMS messages in two ways: one message to a number typed by hand, or
''' one text to many contacts picked from a database list. A single send checks the number and text
''' and then hands them to smsgonder. A bulk send starts with btngosterch_Click, which puts a query
''' in the shared sqlex. listeyukle1 then fills lvch from it. btntopgonderch_Click builds one XML
''' request from the checked rows and posts it with XMLPOST to the URL in the settings. tekmesaj is
''' the entry point that fills in a number and selects the first tab.
''' </summary>
Public Class frm_smsyeni
    ''' <summary>
    ''' Holds the index of the row just added, so each name sub-item lands on its own row; it is
    ''' reset to zero on every load.
    ''' </summary>
    Dim ingCount As Integer
    Dim scilen As Integer
    Dim apiurl As String
    Dim aratoplama As String
    Dim str1 As String
    Dim astr As String
    Dim gelen As String

    Private Sub txttekgsm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttekgsm.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txttekmesaj.Focus()
        End If
        ' Only digits, backspace and commas get through. Enter (13) is also not a digit, so it is
        ' consumed here as well as moving the focus.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If e.KeyChar <> ","c Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txttekmesaj_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttekmesaj.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            btntekgonder.Focus()
        End If
    End Sub
    Private Sub btntekgonder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntekgonder.Click
        txttekgsm.Text = Trim(txttekgsm.Text)
        txttekmesaj.Text = Trim(txttekmesaj.Text)
        ' Commas count toward the length, so "532123456" (9 characters) is rejected but
        ' "5321234567" passes.
        If Len(txttekgsm.Text) < 10 Then
            MsgBox("Geçersiz GSM !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Len(txttekmesaj.Text) < 1 Then
            MsgBox("Geçersiz Mesaj !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The button stays disabled while the send runs. DoEvents then handles any clicks that
        ' queued up meanwhile, while the button is still disabled.
        btntekgonder.Enabled = False
        smsgonder(txttekmesaj.Text, txttekgsm.Text, True)
        System.Windows.Forms.Application.DoEvents()
        btntekgonder.Enabled = True
    End Sub

    Private Sub frm_smsyeni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sifirla()
        ' The higher index is removed first. Removing page 2 first would shift the old page 3 down
        ' to index 2.
        TabControl1.TabPages.Remove(TabControl1.TabPages(3))
        TabControl1.TabPages.Remove(TabControl1.TabPages(2))
    End Sub
    Sub sifirla()
        txttekgsm.Text = ""
        txttekmesaj.Text = ""
        txttopmesaj_ch.Text = ""
    End Sub
    Sub tekmesaj(ByVal tel_ As String)
        cmbchgrp.Items.Clear()
        cmbchsnf.Items.Clear()
        cmb_yuklechgrp(cmbchgrp)
        cmbchsnf.Items.Clear()
        cmbchsnf.Items.Add("Tüm Sınıflar")
        txttekgsm.Text = tel_
        ' Any exception from selecting the tab or setting focus is ignored.
        Try
            TabControl1.SelectedIndex = 0
            txttekgsm.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The class list is rebuilt with "Tüm Sınıflar" at index 0, which btngosterch_Click reads as
    ''' "no class filter".
    ''' </summary>
    Private Sub cmbchgrp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbchgrp.LostFocus
        If cmbchgrp.Text <> "" Then
            cmbchsnf.Items.Clear()
            cmbchsnf.Items.Add("Tüm Sınıflar")
            cmb_yuklechksnf(cmbchsnf, cmbchgrp.Text)
        End If
    End Sub
    Private Sub btngosterch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngosterch.Click
        If cmbchgrp.Text = "" Or cmbchsnf.Text = "" Then
            MsgBox("Grup / Sınıf Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The len > 9 condition keeps only numbers of ten or more characters, the same minimum as
        ' the single send.
        If cmbchsnf.SelectedIndex = 0 Then
            sqlex = "Select yetkiligsm,ch_ad From tbl_chmst where ch_grp = @grp and len(yetkiligsm) > 9 order by ch_ad"
        Else
            sqlex = "Select yetkiligsm,ch_ad From tbl_chmst where ch_grp = @grp and ch_snf = @snf and len(yetkiligsm) > 9 order by ch_ad"
        End If
        listeyukle1()
    End Sub
    Sub listeyukle1()
        lvch.Items.Clear()
        ingCount = 0
        Try
            ' Runs on the shared conS connection. Both parameters are always added, and the
            ' all-classes query simply never uses @snf.
            cmd2S = New SqlClient.SqlCommand(sqlex, conS)
            cmd2S.Parameters.AddWithValue("@grp", cmbchgrp.Text)
            cmd2S.Parameters.AddWithValue("@snf", cmbchsnf.Text)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                lvch.Items.Add(dread2S("yetkiligsm").ToString, 4)
                lvch.Items(ingCount).SubItems.Add(dread2S("ch_ad").ToString)
                ingCount = ingCount + 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
            tlmesaj.Text = lvch.Items.Count & " Kayıt Listelendi."
        Catch ex As Exception
            ' On failure the reader and command are released before the error is shown, so the
            ' shared connection is not left with an open reader.
            If dread2S IsNot Nothing Then dread2S.Close()
            If cmd2S IsNot Nothing Then cmd2S.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub btnsecch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsecch.Click
        If lvch.Items.Count = 0 Then
            Exit Sub
        End If
        Dim i As Integer
        For i = 0 To lvch.Items.Count - 1
            lvch.Items.Item(i).Checked = True
        Next
    End Sub
    Private Sub btnkalch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkalch.Click
        If lvch.Items.Count = 0 Then
            Exit Sub
        End If
        Dim i As Integer
        For i = 0 To lvch.Items.Count - 1
            lvch.Items.Item(i).Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Counts the checked rows first, so an empty selection stops before any XML is built.
    ''' </summary>
    Private Sub btntopgonderch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntopgonderch.Click
        scilen = 0
        If lvch.Items.Count = 0 Then
            scilen = 0
        End If
        Dim i As Integer
        For i = 0 To lvch.Items.Count - 1
            If lvch.Items.Item(i).Checked = True Then
                scilen = scilen + 1
            End If
        Next
        If scilen = 0 Then
            MsgBox("Seçim Yapınız !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        txttopmesaj_ch.Text = Trim(txttopmesaj_ch.Text)
        ' The bulk message needs at least 2 characters after trimming, while the single send needs
        ' only 1.
        If Len(txttopmesaj_ch.Text) < 2 Then
            MsgBox("Geçersiz Mesaj !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ans = MsgBox("Mesaj Listede Seçili Müşterilere Gönderilecek. Onaylıyor musunuz ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then
            Exit Sub
        End If
        btntopgonderch.Enabled = False
        System.Windows.Forms.Application.DoEvents()
        apiurl = My.Settings.SmsApiUrl
        aratoplama = ""
        ' The credentials and sender title are read from labels on MDI1 and go into one BILGI
        ' header.
        str1 = "<BILGI><KULLANICI_ADI>" & MDI1.lblsms_user.Text & "</KULLANICI_ADI><SIFRE>" & MDI1.lblsms_pass.Text & "</SIFRE><BASLIK>" & MDI1.lblsms_server.Text & "</BASLIK></BILGI><ISLEM>"
        ' The loop sets Value only up to Count - 1, so the bar is set to Maximum after the loop.
        tbar1.Maximum = lvch.Items.Count
        For i = 0 To lvch.Items.Count - 1
            tbar1.Value = i
            If lvch.Items.Item(i).Checked = True Then
                ' Each checked row adds one YOLLA element carrying its own number and the
                ' converted text. With 2 of 5 rows checked, the request holds exactly two YOLLA
                ' elements.
                aratoplama = aratoplama & "<YOLLA><MESAJ>" & text_turkce(txttopmesaj_ch.Text) & "</MESAJ><NO>" & lvch.Items.Item(i).Text & "</NO></YOLLA>"
            End If
        Next
        tbar1.Value = tbar1.Maximum
        ' The finished document is the XML declaration, then BILGI, then an ISLEM element that
        ' wraps all the YOLLA elements.
        astr = "<?xml version='1.0' encoding='utf-8'?>" & str1 & aratoplama & "</ISLEM>"
        ' The server reply is trimmed and shown as it is; it is not parsed to check whether the
        ' send succeeded.
        gelen = XMLPOST(apiurl, astr)
        gelen = Trim(gelen)
        MsgBox(gelen)
        btntopgonderch.Enabled = True
    End Sub

End Class
