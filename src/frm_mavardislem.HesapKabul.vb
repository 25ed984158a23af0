Imports System.Data.SqlClient
Partial Public Class frm_mavardislem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The save button only starts the acceptance; every check, the confirmation question and all
    ''' postings are inside kabulislemler.
    ''' </summary>
    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        kabulislemler()
    End Sub

    Private Sub btn_iptal_Click(sender As Object, e As EventArgs) Handles btn_iptal.Click
        ' As on the pump shift, only an accepted (closed, "K…") shift can be cancelled.
        If lblvrddurum.Text.Substring(0, 1) = "K" Then iptalmenu()
    End Sub

    Private Sub btn_vrapor_Click(sender As Object, e As EventArgs) Handles btn_vrapor.Click
        ' No report of one market shift exists (frm_report2.pvardiya_rapor reads pump shifts
        ' only), so this prints the market shift list report that holds this shift.
        frm_report3.Show()
        frm_report3.rapor_mrkvardiya(0)
    End Sub

    ''' <summary>
    ''' Leaving the carried-out field recalculates at once, so the shortage or surplus on screen
    ''' already uses the typed amount before acceptance.
    ''' </summary>
    Private Sub txtbozuk_LostFocus(sender As Object, e As EventArgs) Handles txtbozuk.LostFocus
        yeniden_acikhesapla()
    End Sub

    ''' <summary>
    ''' Accepts the market shift as the pump shift's kabulislemler does: the shift is closed with
    ''' its shortage/surplus, the cash handed over goes into the chosen till, the shift's card,
    ''' credit, payment, collection, income and expense rows (tbl_mrkdet) go to their cards, the
    ''' sold and returned goods (lvsi, loaded by kabulmenu) to stock, and the shortage/surplus to
    ''' the cashier (rd1) or to the chosen expense card (rd2). Every posting carries the shift key
    ''' (till and shift id) with karsitur "Vardiya", which is what the cancel (Mod_Mrk) takes back.
    ''' </summary>
    Sub kabulislemler()
        ' This key is passed as the reference on every posting below, so all rows made by one
        ' acceptance share it.
        Dim vkey As String = lblkasa.Text & lblvrdid.Text
        ' This stays "0" in cashier mode; only the expense-card choice (rd2) replaces it with a
        ' looked-up code.
        Dim afkod As String = "0"
        Dim satirlar As New List(Of String())
        Dim detaylar As New List(Of String())
        ' These hold amounts as text and are reused for each row and then for the shortage/surplus
        ' at the end.
        Dim borc, alacak, bno As String

        ' A closed shift is stopped before any write.
        If lblvrddurum.Text.Substring(0, 1) = "K" Then MsgBox("Vardiya Kapalı Durumda !", vbExclamation) : Exit Sub
        ' Recalculates first, so txtbozuk, txtteslim and lblacikfazla hold numbers before CDbl and
        ' "* 1" read them; non-numeric typed fields are reset to "0" there.
        yeniden_acikhesapla()
        If cmbkasa.Text = "" Then MsgBox("Kasa Seçimi !", MsgBoxStyle.Exclamation) : Exit Sub
        If rd2.Checked = True Then
            afkod = get_GGKkod_addan(cmbkart.Text)
            ' Any card code shorter than two characters stops the acceptance before the question
            ' is asked.
            If Len(afkod) < 2 Then MsgBox("Açık Fazla Kart Seçimi !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        ans = MsgBox("Vardiya Hesabı Kabul Edilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Vardiya Kabul İşlemi")
        If ans = vbNo Then Exit Sub
        ' From here to Me.Close there is no Exit Sub, so this method never enables the button
        ' again.
        btnkaydet.Enabled = False
        prbar.Value = 0
        ' The chosen closing date is joined with the current hours and minutes, e.g. a time of
        ' "14:05:09.1234567" contributes "14:05". Every posting below uses this value, and CDate
        ' reads it back at the update.
        islemtarih = dtkaptarih.Value.ToShortDateString & " " & Now.TimeOfDay.ToString.Substring(0, 5)

        cemesajekle("Vardiya Hesabı Kapatılıyor..")
        Try
            cmd2a = New SqlCommand("UPDATE tbl_mrkkasa SET durum = @durum, acikfazla = @acikfazla, devredenbpra = @devredenbpra, teslimat = @teslimat, kaptrh = @kaptrh, afkrstur = @afkrstur, afkrskod = @afkrskod where mvrksaid = @mvrksaid", conR)
            cmd2a.Parameters.AddWithValue("@durum", "Kapalı")
            cmd2a.Parameters.AddWithValue("@acikfazla", CDbl(lblacikfazla.Text))
            cmd2a.Parameters.AddWithValue("@devredenbpra", CDbl(txtbozuk.Text))
            cmd2a.Parameters.AddWithValue("@teslimat", CDbl(txtteslim.Text))
            cmd2a.Parameters.AddWithValue("@kaptrh", CDate(islemtarih))
            ' The shift row records where the shortage/surplus went: the expense-card code when
            ' rd2 is checked, else the cashier's personnel code.
            cmd2a.Parameters.AddWithValue("@afkrstur", If(rd2.Checked, "Gider Kartı", "Kasiyer"))
            cmd2a.Parameters.AddWithValue("@afkrskod", If(rd2.Checked, afkod, lblsprskod.Text))
            cmd2a.Parameters.AddWithValue("@mvrksaid", vkey)
            cmd2a.ExecuteNonQuery()
            cmd2a.Dispose()
        Catch ex As Exception
            ' A failed update is only reported; the postings below still run.
            xmesaj("UPT tbl_mrkkasa KPNS", Err.Description, False)
        End Try
        prbar.Value = 10

        ' A zero handed-over amount posts no till movement.
        If txtteslim.Text * 1 > 0 Then
            cemesajekle("Kasiyer Teslimatı : " & txtteslim.Text & " TL.")
            xkasahrk(cmbkasa.Text, islemtarih, belgenoolustur(), lblsprskod.Text, lblkasiyer.Text, txtteslim.Text * 1, "0", "Market Vardiyası Teslimatı", "M.Vardiya Teslimatı", vkey, "0", "Vardiya", vkey, sidolustur(), "TL", "1", "1", "M.Vardiya", "0")
        End If
        prbar.Value = 20

        ' The rows are read first and posted after the reader is closed, since the posting
        ' routines run their own commands.
        Try
            ' Only the payment type exactly 'Nakit' is left out; 'Nakit ODM', 'Nakit TAH', 'Nakit
            ' GDR' and 'Nakit GLR' differ from it and are posted below.
            cmd2a = New SqlCommand("SELECT islemtur, odemetur, chkod, chad, tutar, poshesapno, possatkom, posvadetarihi, gg_kod, gg_adi, islemid, aciklama From tbl_mrkdet where sbid = @sbid and mvrksaid = @mvrksaid and odemetur <> 'Nakit' order by tarih", conS)
            ' Non-numeric branch text throws into the Catch, which leaves satirlar empty; the
            ' stock and shortage postings still follow.
            cmd2a.Parameters.AddWithValue("@sbid", CInt(MDI1.lb_sube.Text * 1))
            cmd2a.Parameters.AddWithValue("@mvrksaid", vkey)
            dread2a = cmd2a.ExecuteReader
            Do While dread2a.Read
                satirlar.Add(New String() {dread2a("islemtur").ToString, dread2a("odemetur").ToString, dread2a("chkod").ToString, dread2a("chad").ToString, dread2a("tutar").ToString,
                                           dread2a("poshesapno").ToString, dread2a("possatkom").ToString, dread2a("posvadetarihi").ToString, dread2a("gg_kod").ToString, dread2a("gg_adi").ToString,
                                           dread2a("islemid").ToString, dread2a("aciklama").ToString})
            Loop
            dread2a.Close()
            cmd2a.Dispose()
        Catch ex As Exception
            xmesaj("SEL tbl_mrkdet KBL", Err.Description, False)
            ' Closing sits in its own Try, since the reader may never have been opened.
            Try : dread2a.Close() : Catch ex2 As Exception : End Try
        End Try

        ' Each row is posted by its payment type (s(1)); a type matching no Case posts nothing.
        For Each s As String() In satirlar
            ' A return books the other side of the same card.
            If s(0) = "İade İşlemi" Then borc = "0" : alacak = s(4) Else borc = s(4) : alacak = "0"
            bno = belgenoolustur()
            ' Non-numeric commission becomes "0", so the "* 1" test below cannot fail on it.
            If rakamkontrol(s(6), False) = 0 Then s(6) = "0"
            ' A due date shorter than 10 characters is replaced by today, so the Substring(0, 10)
            ' below always has enough text.
            If Len(s(7)) < 10 Then s(7) = Date.Today.ToShortDateString
            Select Case s(1)
                Case "Kredi Kartı"
                    cemesajekle("Kredi Kartlı Satış : " & s(5) & "  " & s(4) & " TL.")
                    xbnkhrk(s(5), islemtarih, bno, s(11), borc, alacak, "KKT Günsonu", "TL", vkey, "Vardiya", vkey, sidolustur(), "Market Vardiyası", s(5), sidolustur(), 0, s(6), 1, s(7).Substring(0, 10), MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)
                    ' A positive commission is posted separately as an expense on the card held in
                    ' MDI1.Labelposgider.
                    If s(6) * 1 > 0 Then
                        xgelgithrk(MDI1.Labelposgider.Text, islemtarih, bno, "Komisyon Gideri /" & s(5), s(6), "0", "Pos Komisyonu", "0", "Vardiya", vkey, sidolustur(), "Market Vardiyası", 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
                    End If
                Case "C/H Veresiye"
                    cemesajekle("Veresiye Satış : " & s(2) & "  " & s(4) & " TL.")
                    ' The list is emptied for each credit row, so it only holds the items sold
                    ' under this row's islemid.
                    detaylar.Clear()
                    Try
                        cmd2a = New SqlCommand("SELECT detkod, detad, detmiktar, detbirimfiyat, dettutar, detguncelal From tbl_mrkdetdet where mvrksaid = @mvrksaid and islemid = @islemid", conS)
                        cmd2a.Parameters.AddWithValue("@mvrksaid", vkey)
                        cmd2a.Parameters.AddWithValue("@islemid", s(10))
                        dread2a = cmd2a.ExecuteReader
                        Do While dread2a.Read
                            detaylar.Add(New String() {dread2a("detkod").ToString, dread2a("detad").ToString, dread2a("detmiktar").ToString, dread2a("detbirimfiyat").ToString, dread2a("dettutar").ToString, dread2a("detguncelal").ToString})
                        Loop
                        dread2a.Close()
                        cmd2a.Dispose()
                    Catch ex As Exception
                        Try : dread2a.Close() : Catch ex2 As Exception : End Try
                    End Try
                    ' With items, the account movement carries the first item's code, quantity and
                    ' unit price; without items (or if the read failed), it carries "Nakit",
                    ' quantity 1 and the row's whole amount.
                    If detaylar.Count > 0 Then
                        xcarihrk(s(2), islemtarih, bno, s(11), borc, alacak, If(borc = "0", "Alacak Fişi", "Borç Fişi"), "Plakasız", "Vardiya", vkey, s(10), vkey, "0", dtkaptarih.Value.ToShortDateString, "0", "0", "M.Vardiyası", "0", "0", "0", 1, 1, 0, 0, detaylar(0)(0), detaylar(0)(2), detaylar(0)(3), "-", "0", "1", "-", "0", "1", "M.Vardiyası")
                    Else
                        xcarihrk(s(2), islemtarih, bno, s(11), borc, alacak, If(borc = "0", "Alacak Fişi", "Borç Fişi"), "Plakasız", "Vardiya", vkey, s(10), vkey, "0", dtkaptarih.Value.ToShortDateString, "0", "0", "M.Vardiyası", "0", "0", "0", 1, 1, 0, 0, "Nakit", "1", s(4), "-", "0", "1", "-", "0", "1", "M.Vardiyası")
                    End If
                    For Each d As String() In detaylar
                        ' Each sold item is also written as a detail line under the same islemid.
                        xcari_hdetay(s(10), d(0), d(1), d(2), d(3), d(4), d(5), d(3), "0", s(2), "EMT", d(3), vkey)
                    Next
                Case "Nakit ODM"
                    cemesajekle("C/H Nakit Ödeme : " & s(2) & "  " & s(4) & " TL.")
                    ' A cash payment goes on the debit side of the account and a cash collection,
                    ' below, on the credit side.
                    xcarihrk(s(2), islemtarih, bno, s(11), s(4), "0", "Nakit Ödeme", "Plakasız", "Vardiya", vkey, sidolustur(), vkey, "0", dtkaptarih.Value.ToShortDateString, "0", "0", "Vardiyadan Ödeme", "0", "0", "0", 0, 0, 0, 0, "Nakit", "0", "1", "-", "0", "1", "-", "0", "1", "M.Vardiyası")
                Case "Nakit TAH"
                    cemesajekle("C/H Nakit Tahsilat : " & s(2) & "  " & s(4) & " TL.")
                    xcarihrk(s(2), islemtarih, bno, s(11), "0", s(4), "Nakit Tahsilat", "Plakasız", "Vardiya", vkey, sidolustur(), vkey, "0", dtkaptarih.Value.ToShortDateString, "0", "0", "Vardiyadan Tahsilat", "0", "0", "0", 0, 0, 0, 0, "Nakit", "0", "1", "-", "0", "1", "-", "0", "1", "M.Vardiyası")
                Case "Nakit GDR"
                    cemesajekle("Gider Girişi : " & s(8) & "  " & s(4) & " TL.")
                    ' An expense is posted as a debit on gg_kod (s(8)) and an income, below, as a
                    ' credit.
                    xgelgithrk(s(8), islemtarih, bno, s(11), s(4), "0", "Vardiya", vkey, "Vardiya", vkey, sidolustur(), "M.Vardiyası", 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
                Case "Nakit GLR"
                    cemesajekle("Gelir Girişi : " & s(8) & "  " & s(4) & " TL.")
                    xgelgithrk(s(8), islemtarih, bno, s(11), "0", s(4), "Vardiya", vkey, "Vardiya", vkey, sidolustur(), "M.Vardiyası", 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
            End Select
        Next
        prbar.Value = 60

        ' lvsi: 0 group, 1 code, 2 name, 3 quantity, 4 unit price, 5 amount, 6 purchase price,
        ' 7 "S" sale or "I" return.
        bno = belgenoolustur()
        For i As Integer = 0 To lvsi.Items.Count - 1
            With lvsi.Items(i)
                cemesajekle("E.Stok Hareketi : " & .SubItems(2).Text & " , Miktar : " & .SubItems(3).Text)
                ' Only "I" puts the quantity in the incoming slot; every other value is posted as
                ' a sale in the outgoing slot.
                If .SubItems(7).Text = "I" Then
                    xemthrk(.SubItems(1).Text, islemtarih, bno, "Vardiya İadesi", .SubItems(3).Text, "0", "Vardiya", .SubItems(4).Text, vkey, "0", .SubItems(6).Text, .SubItems(4).Text, "0", "Vardiya", vkey, sidolustur(), "0", lblvrdid.Text, 0, MDI1.lb_sube.Text * 1, True)
                Else
                    xemthrk(.SubItems(1).Text, islemtarih, bno, "Vardiya Satışı", "0", .SubItems(3).Text, "Vardiya", .SubItems(4).Text, vkey, "0", .SubItems(6).Text, .SubItems(4).Text, "0", "Vardiya", vkey, sidolustur(), "0", lblvrdid.Text, 0, MDI1.lb_sube.Text * 1, True)
                End If
            End With
        Next
        prbar.Value = 85

        cemesajekle("Açık/Fazla Kaydediliyor..")
        ' A zero difference posts nothing to either the cashier or the expense card.
        If lblacikfazla.Text * 1 <> 0 Then
            ' A surplus goes to the credit side; a shortage is negated onto the debit side, e.g.
            ' -20 gives borc 20 and alacak "0".
            If lblacikfazla.Text * 1 > 0 Then borc = "0" : alacak = lblacikfazla.Text * 1 Else borc = lblacikfazla.Text * -1 : alacak = "0"
            If rd2.Checked = True Then
                ' borc = "0" means a surplus, which picks the surplus texts here and in the
                ' cashier posting below.
                xgelgithrk(afkod, islemtarih, belgenoolustur(), If(borc = "0", "Vardiya Hesap Fazlası", "Vardiya Hesap Açığı"), borc, alacak, If(borc = "0", "Vrd.Hesap Fazlası", "Vrd.Hesap Açığı"), vkey, "Vardiya", vkey, sidolustur(), "M.Vardiya Açık/Fazla", 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
            Else
                xprshrk(lblsprskod.Text, islemtarih, belgenoolustur(), If(borc = "0", "Vardiya Hesap Fazlası", "Vardiya Hesap Açığı"), borc, alacak, If(borc = "0", "Vrd.Hesap Fazlası", "Vrd.Hesap Açığı"), vkey, "Vardiya", vkey, sidolustur(), "M.Vardiya Açık/Fazla", MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)
            End If
        End If

        prbar.Value = prbar.Maximum
        MsgBox("Vardiya Hesabı Kabul Edildi !")
        ' The shift list is refreshed only if it is open, so it shows the shift as closed.
        If frm_mavardliste.Visible = True Then frm_mavardliste.listeyukle()
        Me.Close()
    End Sub
End Class
