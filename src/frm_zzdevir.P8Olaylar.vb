Imports System.Data.SqlClient
Partial Public Class frm_zzdevir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' P8 carry-over: the old company (cmbfirma1) is the source as with "Bağlan", and the P8
    ''' database typed in TXTP8_* is the target. Its connection string goes to lblSTRCNP8 (the P8
    ''' routines) and to lblstrcn2/conyeni1 (the shared copy routines the P8 stock, customer and
    ''' income-expense buttons run). A user of "*" selects Windows authentication.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        mm = rakamkontrol(txtsubeno.Text, False)
        If mm = 0 Then txtsubeno.Text = "1"
        If cmbfirma1.Text = "" Then MsgBox("Firma Seçimi !", MsgBoxStyle.Exclamation) : Exit Sub
        If TXTP8_SERVER.Text = "" Or TXTP8_VTB.Text = "" Then MsgBox("P8 Bağlantı Bilgileri Eksik !", MsgBoxStyle.Exclamation) : Exit Sub

        Button1.Enabled = False
        firma1bilgial()
        If fir1_server = "" Then
            MsgBox("Firma Bilgileri Okunamadı !", MsgBoxStyle.Exclamation)
            Button1.Enabled = True
            Exit Sub
        End If
        bageski = False
        firma1baglanti()
        If bageski = False Then
            mesekle(True, "Eski Firma Bağlantı Sorunu !")
            Button1.Enabled = True
            Exit Sub
        End If
        mesekle(False, "Eski Firma Bağlantısı Başarılı")

        If TXTP8_KUL.Text = "*" Then
            lblSTRCNP8.Text = "Data Source=" & TXTP8_SERVER.Text & ";Database=" & TXTP8_VTB.Text & ";Integrated Security=SSPI;"
        Else
            lblSTRCNP8.Text = "Data Source=" & TXTP8_SERVER.Text & ";Database=" & TXTP8_VTB.Text & ";user=" & TXTP8_KUL.Text & ";password=" & TXTP8_SIFRE.Text & ";"
        End If
        bagyeni = False
        Try
            If conyeni1 IsNot Nothing Then conyeni1.Close()
            conyeni1 = New SqlConnection(lblSTRCNP8.Text)
            conyeni1.Open()
            lblstrcn2.Text = lblSTRCNP8.Text
            bagyeni = True
        Catch ex As Exception
            bagyeni = False
        End Try
        If bagyeni = False Then
            mesekle(True, "P8 Bağlantı Sorunu !")
            Button1.Enabled = True
            Exit Sub
        End If
        mesekle(False, "P8 Bağlantısı Başarılı")

        lv1.Items.Add("YEDEK ALMAYI UNUTMAYINIZ !!", 1)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("0")
        lv1.Items(lv1.Items.Count - 1).BackColor = Color.LightPink

        Gbox2.Enabled = True
        Gbox3.Enabled = False
        Gbox1.Enabled = False
        cmb_yukleakrstokKODDVR(cmbakstok, coneski1)
        Panel4.BackColor = Color.LightGreen
    End Sub

    ''' <summary>
    ''' Settings are done: the carry-over buttons open and the settings lock.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        mm = rakamkontrol(txtsubeno.Text, False)
        If mm = 0 Then txtsubeno.Text = "1"
        Gbox3.Enabled = True
        Gbox2.Enabled = False
        mesekle(False, "Ayarlar Tamam, Şube : " & txtsubeno.Text)
    End Sub

    ''' <summary>
    ''' P8 stock: the fuel and merchandise copies, into the P8 database set up by "P8 Bağlan".
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Button3.Enabled = False
        btnakr_Click(btnakr, EventArgs.Empty)
        btnemt_Click(btnemt, EventArgs.Empty)
        tlme.Text = "P8 Stok Tamamlandı."
        Button3.Enabled = True
        Button3.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' P8 customers: the customer copy (groups, classes, plates, cards, movements) into P8.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Button4.Enabled = False
        btnchk_Click(btnchk, EventArgs.Empty)
        tlme.Text = "P8 Müşteri Tamamlandı."
        Button4.Enabled = True
        Button4.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' P8 staff through the P8 routines (target tables emptied first, as the P8 bank and cheque
    ''' buttons do), then the income-expense cards and the islands with their meters.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Button5.Enabled = False
        delete_tabloKomp("tbl_prsgrp", lblSTRCNP8.Text)
        delete_tabloKomp("tbl_prsmst", lblSTRCNP8.Text)
        delete_tabloKomp("tbl_prshrk", lblSTRCNP8.Text)
        Try
            P8prsgrupaktar()
        Catch ex As Exception
            mesekle(True, "Hata/PRS Grupları :" & Err.Description)
            DB.Close()
        End Try
        P8prskartaktar()
        btnggk_Click(btnggk, EventArgs.Empty)
        btnada_Click(btnada, EventArgs.Empty)
        tlme.Text = "P8 Personel, Gelir-Gider ve Sayaçlar Tamamlandı."
        Button5.Enabled = True
        Button5.ForeColor = Color.Red
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the sale price of the chosen fuel stock of the old company next to it.
    ''' </summary>
    Private Sub cmbakstok_LostFocus(sender As Object, e As EventArgs) Handles cmbakstok.LostFocus
        If cmbakstok.Text = "" Or coneski1 Is Nothing Then Exit Sub
        Try
            cmd4S = New SqlCommand("Select satisfiyat1 From tbl_akrstk where stk_kod = @stk_kod", coneski1)
            cmd4S.Parameters.AddWithValue("@stk_kod", cmbakstok.Text)
            dread4S = cmd4S.ExecuteReader
            If dread4S.Read Then txtbfiyat.Text = dread4S("satisfiyat1").ToString
            dread4S.Close()
            cmd4S.Dispose()
        Catch ex As Exception
            mesekle(True, "Hata/Stok Fiyatı :" & Err.Description)
            Try : dread4S.Close() : Catch ex2 As Exception : End Try
        End Try
    End Sub
End Class
