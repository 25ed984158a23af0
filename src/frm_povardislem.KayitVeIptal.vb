' Posts a pump-attendant shift's recorded entries into the ledgers when the shift is accepted, and
' reverses those postings when it is cancelled. The posting routines each read one staging table
' (collections and payments, goods sales, meter sales) for the branch and the shift key, which is
' lblada.Text & lblvrdid.Text. They then call ledger writers such as xcarihrk, xbnkhrk and
' xkasahrk for each row. ki_vrdkapat marks the shift header closed. Cancellation first reopens the
' shift, then deletes every movement that carries the shift key as its counter code, then
' re-pushes each affected card.
Imports System.Data.SqlClient

Partial Public Class frm_povardislem
    Inherits System.Windows.Forms.Form

    Public Sub ki_nkttahodeme()
        ' bnodgr is reset by each posting routine, so document counters restart at 1 for every
        ' table.
        bnodgr = "0"
        ' The branch id is concatenated as an integer, while the shift key goes in as a parameter;
        ' the same filter pattern appears in every reader in this file.
        sqlex = "SELECT *  From tbl_pvrdtah where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvradaid = @pvradaid"
        Try
            cmd2 = New SqlCommand(sqlex, conV)
            cmd2.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                gelen_islemtur = dread2!islemtur.ToString
                yanstok = dread2!hvlhesap.ToString
                yanmiktar = dread2!cekshb.ToString
                yanbfiyat = dread2!cekksdyr.ToString
                ' A "-" placeholder in the source row becomes "Nakit" for the counter account, and
                ' a "-" or "0" rate becomes "1", so CDbl and the rate passed on below never see a
                ' dash.
                If yanstok = "-" Then
                    yanstok = "Nakit"
                End If
                If yanbfiyat = "-" Then
                    yanbfiyat = "1"
                End If
                If yanbfiyat = "0" Then
                    yanbfiyat = "1"
                End If
                If yanmiktar = "-" Then
                    yanmiktar = "0"
                End If
                If yanmiktar = "0" Then
                    yanmiktar = "0"
                End If
                If gelen_islemtur = "C/H Nakit Tahsilat" Then
                    ' Collections put tutar in the second amount argument with "0" in the first,
                    ' and pass the quantity negated. For a quantity of 5, the call receives -5.
                    cemesajekle("C/H Nakit Tahsilat : " & dread2!chkod.ToString & "  " & dread2!tutar.ToString & " TL.")
                    xcarihrk(dread2!chkod.ToString, islemtarih, dread2!belgeno.ToString, dread2!aciklama.ToString, "0", dread2!tutar.ToString, "Nakit Tahsilat", "Plakasız", "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, lblada.Text & lblvrdid.Text, "0", dread2!posvade.ToString, "0", "0", "Vardiyadan Tahsilat", "0", "0", "0", 0, 0, 0, 0, yanstok, (CDbl(yanmiktar) * -1), yanbfiyat, "-", "0", "1", "-", "0", "1", "P.Vardiya")
                ElseIf gelen_islemtur = "C/H Nakit Ödeme" Then
                    cemesajekle("C/H Nakit Ödeme : " & dread2!chkod.ToString & "  " & dread2!tutar.ToString & " TL.")
                    ' Payments mirror the collection call: tutar moves to the first amount
                    ' argument, and the quantity is passed unsigned.
                    xcarihrk(dread2!chkod.ToString, islemtarih, dread2!belgeno.ToString, dread2!aciklama.ToString, dread2!tutar.ToString, "0", "Nakit Ödeme", "Plakasız", "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, lblada.Text & lblvrdid.Text, "0", dread2!posvade.ToString, "0", "0", "Vardiyadan Ödeme", "0", "0", "0", 0, 0, 0, 0, yanstok, yanmiktar, yanbfiyat, "-", "0", "1", "-", "0", "1", "P.Vardiya")
                ElseIf gelen_islemtur = "Personel Avans" Then
                    cemesajekle("Personele Avans : " & dread2!chkod.ToString & "  " & dread2!tutar.ToString & " TL.")
                    xprshrk(dread2!chkod.ToString, islemtarih, dread2!belgeno.ToString, dread2!aciklama.ToString, dread2!tutar.ToString, "0", "Avans", lblada.Text & lblvrdid.Text, "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, "Vardiyadan Avans", MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)
                ElseIf gelen_islemtur = "C/H KKT.Tahsilat" Then
                    cemesajekle("Kredi Kartlı Tahsilat : " & dread2!chkod.ToString & "  " & dread2!tutar.ToString & " TL.")
                    xcarihrk(dread2!chkod.ToString, islemtarih, dread2!belgeno.ToString, dread2!aciklama.ToString, "0", dread2!tutar.ToString, "Krd.Krt.Tahsilat", "Plakasız", "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, lblada.Text & lblvrdid.Text, "0", dread2!posvade.ToString, "0", "0", "Vardiyadan Tahsilat", "0", "0", "0", 0, 0, 0, 0, yanstok, (CDbl(yanmiktar) * -1), yanbfiyat, "-", "0", "1", "-", "0", "1", "P.Vardiya")
                    ' A card collection always books the current-account side, but it writes the
                    ' POS bank movement and commission only when chkkkt is ticked.
                    If chkkkt.Checked = True Then
                        xbnkhrk(dread2!poskod.ToString, islemtarih, dread2!belgeno.ToString, dread2!aciklama.ToString, dread2!tutar.ToString, "0", "KKT Tahsilat", "TL", lblada.Text & lblvrdid.Text, "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, dread2!chkod.ToString & "/" & dread2!chad.ToString, dread2!poskod.ToString, sidolustur, 0, dread2!satkom.ToString, 1, dread2!posvade.ToString, MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)
                        ' The commission text is multiplied by 1 to force a numeric comparison. A
                        ' value of "12.5" books a 12.5 expense to the POS expense account held in
                        ' MDI1.Labelposgider; "0" books nothing.
                        If dread2!satkom.ToString * 1 > 0 Then
                            xgelgithrk(MDI1.Labelposgider.Text, islemtarih, dread2!belgeno.ToString, "Komisyon Gideri /" & dread2!poskod.ToString, dread2!satkom.ToString, "0", "Pos Komisyonu", "0", "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, dread2!chkod.ToString & "/" & dread2!chad.ToString, 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
                        End If
                    End If
                ElseIf gelen_islemtur = "KKT Satışlar" Then
                    cemesajekle("Kredi Kartlı Günsonu : " & dread2!poskod.ToString & "  " & dread2!tutar.ToString & " TL.")
                    ' End-of-day card sales have no customer, so the bank movement and any
                    ' commission are always written, described as a pump shift.
                    xbnkhrk(dread2!poskod.ToString, islemtarih, dread2!belgeno.ToString, dread2!aciklama.ToString, dread2!tutar.ToString, "0", "KKT Günsonu", "TL", lblada.Text & lblvrdid.Text, "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, "Pompacı Vardiyası", dread2!poskod.ToString, sidolustur, 0, dread2!satkom.ToString, 1, dread2!posvade.ToString, MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)
                    If dread2!satkom.ToString * 1 > 0 Then
                        xgelgithrk(MDI1.Labelposgider.Text, islemtarih, dread2!belgeno.ToString, "Komisyon Gideri /" & dread2!poskod.ToString, dread2!satkom.ToString, "0", "Pos Komisyonu", "0", "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, "Pompacı Vardiyası", 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
                    End If
                ElseIf gelen_islemtur = "Pompacı Teslimatı" Then
                    cemesajekle("Pompacı Teslimatı : " & dread2!chkod.ToString & "  " & dread2!tutar.ToString & " TL.")
                    ' Attendant hand-overs go to the cash box currently chosen in cmbkasa, not to
                    ' a value stored on the row.
                    xkasahrk(cmbkasa.Text, islemtarih, dread2!belgeno.ToString, dread2!chkod.ToString, dread2!chad.ToString, dread2!tutar.ToString, "0", dread2!aciklama.ToString, "P.Vardiya Teslimatı", lblada.Text & lblvrdid.Text, "0", "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, "TL", "1", "1", "P.Vardiya", "0")
                End If
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            ' The message tells the user to cancel and re-accept. Rows posted before the failure
            ' stay written, and the rest of the rows are skipped.
            MsgBox("Vardiya Kabul İşlemi Sırasında, NKT Tahsilat/Ödeme Kaydı Sırasında Hata Oluştu." & vbNewLine &
                "Vardiyayı İptal Edip, Tekrar Kabul Ediniz")
            dread2.Close()
            cmd2.Dispose()
        End Try
    End Sub

    Public Sub ki_emtsatislar()
        bnodgr = "0"
        sqlex = "SELECT *  From tbl_pvrdemt where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvradaid = @pvradaid order by stkkod"
        Try
            cmd2 = New SqlCommand(sqlex, conV)
            cmd2.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                ' The current purchase price is looked up per stock code at posting time, not
                ' taken from the staging row.
                guncelalfyt = get_emstok_alfiyat(dread2!stkkod.ToString)
                cemesajekle("E.Stok Hareketi : " & dread2!stkad.ToString & " , Miktar : " & CDbl(dread2!miktar.ToString * 1))
                bnodgr = CDbl(bnodgr) * 1 + 1
                ' The document number is year, month and day digits without zero padding, followed
                ' by the counter. Month 1 day 12 and month 11 day 2 both give "112", so the third
                ' row becomes "1123" in either case.
                xemthrk(dread2!stkkod.ToString, islemtarih, Date.Today.Year.ToString & Date.Today.Month.ToString & Date.Today.Day.ToString & bnodgr, "Vardiya Satışı", "0", CDbl(dread2!miktar.ToString * 1), "Vardiya", CDbl(dread2!birimfiyat.ToString) * 1, lblada.Text & lblvrdid.Text, "0", guncelalfyt, dread2!birimfiyat.ToString, "0", "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, "0", "0", 0, MDI1.lb_sube.Text * 1, True)
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            MsgBox("Vardiya Kabul İşlemi Sırasında, Emtia Satış Kaydı Sırasında Hata Oluştu." & vbNewLine &
                "Vardiyayı İptal Edip, Tekrar Kabul Ediniz")
            dread2.Close()
            cmd2.Dispose()
        End Try

    End Sub

    Public Sub ki_sayaclisatislar()
        bnodgr = "0"
        sqlex = "SELECT *  From tbl_pvrdsyc where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvradaid = @pvradaid order by sykod"
        Try
            cmd2 = New SqlCommand(sqlex, conV)
            cmd2.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                guncelalfyt = get_akstok_alfiyat(dread2!stkkod.ToString)
                artmiazmi = dread2!syctur.ToString
                ' The meter movement includes transfers (aktarma), but the stock movement below
                ' uses miktar alone. For miktar 100 and aktarma 20, the meter gets 120 and stock
                ' gets 100. For miktar 0 and aktarma 20, only the meter row is written.
                sayachrkmiktar = dread2!miktar.ToString * 1 + dread2!aktarma.ToString * 1
                If sayachrkmiktar * 1 > 0 Then
                    ' A syctur shorter than three characters throws here. The Catch below reports
                    ' it, and the loop ends for the remaining meters.
                    If artmiazmi.Substring(0, 3) = "Art" Then
                        ' Meters whose type begins with "Art" receive the quantity in the first
                        ' and third quantity arguments; all other meters receive it in the second
                        ' and fourth.
                        savehrk_sayac(dread2!sykod.ToString, islemtarih, lblada.Text & lblvrdid.Text, sayachrkmiktar * 1, "0", sayachrkmiktar * 1, "0", True, MDI1.lblstrCN.Text)
                    Else
                        savehrk_sayac(dread2!sykod.ToString, islemtarih, lblada.Text & lblvrdid.Text, "0", sayachrkmiktar * 1, "0", sayachrkmiktar * 1, True, MDI1.lblstrCN.Text)
                    End If
                End If
                If dread2!miktar.ToString * 1 > 0 Then
                    cemesajekle("Stok Hareketi : " & dread2!stkad.ToString & " , Miktar : " & (dread2!miktar.ToString * 1))
                    bnodgr = CDbl(bnodgr) * 1 + 1
                    ' Unlike the goods sale, this writer receives the row's discount and the conS
                    ' connection explicitly.
                    xakarhrk(dread2!stkkod.ToString, islemtarih, Date.Today.Year.ToString & Date.Today.Month.ToString & Date.Today.Day.ToString & bnodgr, "Vardiya Satışı", "0", CDbl(dread2!miktar.ToString * 1), "Vardiya", (dread2!birimfiyat.ToString * 1), lblada.Text & lblvrdid.Text, "0", guncelalfyt, dread2!birimfiyat.ToString, dread2!iskonto.ToString, "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, "0", 0, True, conS)
                End If
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            MsgBox("Vardiya Kabul İşlemi Sırasında, Sayaçlı Satış Kaydı Sırasında Hata Oluştu." & vbNewLine &
                "Vardiyayı İptal Edip, Tekrar Kabul Ediniz")
            dread2.Close()
            cmd2.Dispose()
        End Try
    End Sub

    Public Sub ki_vrdkapat()
        ' acikfazla is inlined through Str, which formats with a period decimal separator and a
        ' leading space for positives; Trim removes that space. The text fields are parameters,
        ' and a Nothing afperkod is stored as an empty string.
        b2sql = "UPDATE tbl_pvrdada SET pvdurum ='Kapalı' , acikfazla =" & Trim(Str(lblacikfazla.Text * 1)) & ",acfzkrstur = @acfzkrstur,acfzkrskod = @acfzkrskod,acfzkrsad = @acfzkrsad where pvradaid = @pvradaid"
        Try
            cmdR1 = New SqlCommand(b2sql, conS)
            cmdR1.Parameters.AddWithValue("@acfzkrstur", lbldgttur.Text)
            cmdR1.Parameters.AddWithValue("@acfzkrskod", If(afperkod, ""))
            cmdR1.Parameters.AddWithValue("@acfzkrsad", cmbkart.Text)
            cmdR1.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            ' Failures are only logged through xmesaj, with no message box, so the shift can stay
            ' open while its postings exist.
            xmesaj("UPT tbl_pvrdada KPNS", Err.Description, False)
        End Try
    End Sub

#Region "Vardiya Sil"
    Private Sub btn_iptal_Click(sender As Object, e As EventArgs) Handles btn_iptal.Click
        ' Cancellation is offered only when the status text begins with "K".
        If lblvrddurum.Text.Substring(0, 1) = "K" Then
            iptalmenu()
        End If
    End Sub
    Public Sub iptalmenu()
        If Dialog1.ShowDialog = DialogResult.OK Then
            ' Cancelling the dialog sends an empty string through the same comparison as a typed
            ' password.
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()
        If strnumber <> MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yetki Şifresi !", vbExclamation)
            Exit Sub
        End If
        ans = MsgBox("Vardiya İptal İşlemi, Kartlara dağıtılmış işlemleri, Vardiya Havuzuna geri çekilmesi işlemidir." & vbCrLf &
                     "Vardiya Hesap İptaline Başlanılsın mı ?", vbQuestion + vbYesNo, "Onay")
        If ans = vbNo Then Exit Sub
        ' The menu and button are disabled before the long reversal so it cannot be started twice;
        ' the form closes afterwards instead of re-enabling them.
        cmkaismenu.Enabled = False
        btn_iptal.Enabled = False
        iptalislemler()
        MsgBox("Vardiya İptal Edildi !")
        xmesaj(Me.Text, "Vardiya İptal Edildi", False)
        ' The shift list is reloaded only if it is open, so it shows the reopened status.
        If frm_povardliste.Visible = True Then frm_povardliste.listeyukle()
        Me.Close()
    End Sub
    ''' <summary>
    ''' The order matters: the shift is reopened first, then each ledger's rows are removed, and the
    ''' cards are pushed last. delete_chhdt_VRDID runs after the receipt loop, which reads lvfis.
    ''' DoEvents lets tl_mesaj repaint between steps.
    ''' </summary>
    Public Sub iptalislemler()
        Me.tl_mesaj.Text = "Vardiya Açılıyor.."
        vrdaciver()
        Application.DoEvents()
        Me.tl_mesaj.Text = "Sayaçlı Satışlar Geri Alınıyor.."
        gerial_sayaclisat()
        Me.tl_mesaj.Text = "Emtia Satışlar Geri Alınıyor.."
        gerial_emtsat()
        Application.DoEvents()
        Me.tl_mesaj.Text = "Tahsilatlar ve Ödemeler Geri Alınıyor.."
        gerial_tahodeme()
        ggg_taramasi()
        Me.tl_mesaj.Text = "Veresiye Fişleri Geri Alınıyor.."
        Application.DoEvents()
        If lvfis.Items.Count > 0 Then
            For fz = 0 To lvfis.Items.Count - 1
                ' Receipt rows marked "C/H" in column 2 refresh a current-account card; any other
                ' value is treated as a personnel card.
                If lvfis.Items(fz).SubItems(2).Text = "C/H" Then
                    push_CHKkart(lvfis.Items(fz).SubItems(3).Text, "*")
                Else
                    push_prskart(lvfis.Items(fz).SubItems(3).Text, "*")
                End If
            Next
        End If
        delete_chhdt_VRDID(lblada.Text & lblvrdid.Text)
    End Sub

    Public Sub gerial_tahodeme()
        ' All five deletes match the shift key as counter code, and each finishes before any card
        ' is pushed in the loop below.
        delete_chhrkKarsiKod_VRD(lblada.Text & lblvrdid.Text)
        delete_prshrkkarsikod_VRD(lblada.Text & lblvrdid.Text)
        delete_bnkhrkKarsiKOD_VRD(lblada.Text & lblvrdid.Text)
        delete_ggislemkarsikod(lblada.Text & lblvrdid.Text, "*")
        delete_kasaislemKarsiKod(lblada.Text & lblvrdid.Text, "Vardiya")
        If lvtah.Items.Count = 0 Then Exit Sub
        For tl = 0 To lvtah.Items.Count - 1
            ' Column 4 holds the entry type, column 2 the customer or staff code, and column 5 the
            ' account code, read from the same row.
            gelen_islemtur = lvtah.Items(tl).SubItems(4).Text
            gelen_kod = lvtah.Items(tl).SubItems(2).Text
            gelen_hspkod = lvtah.Items(tl).SubItems(5).Text
            ' The pushes mirror ki_nkttahodeme: a card collection touched both a current account
            ' and a POS bank card. Hand-overs need no push because their cash rows went with the
            ' "Vardiya" delete.
            If gelen_islemtur = "C/H KKT.Tahsilat" Then
                push_CHKkart(gelen_kod, "*")
                push_bnkkart(gelen_hspkod, "*")
            ElseIf gelen_islemtur = "C/H Nakit Ödeme" Then
                push_CHKkart(gelen_kod, "*")
            ElseIf gelen_islemtur = "C/H Nakit Tahsilat" Then
                push_CHKkart(gelen_kod, "*")
            ElseIf gelen_islemtur = "KKT Satışlar" Then
                push_bnkkart(gelen_hspkod, "*")
            ElseIf gelen_islemtur = "Personel Avans" Then
                push_prskart(gelen_kod, "*")
            End If
        Next
    End Sub
    Public Sub ggg_taramasi()
        Try
            ' This collects the income and expense cards referenced by the shift so each can be
            ' pushed after the gg deletion in gerial_tahodeme.
            sqlex = "SELECT ggkod  From tbl_pvrdggk where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvradaid = @pvradaid"
            cmd3R = New SqlCommand(sqlex, conV)
            cmd3R.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread3R = cmd3R.ExecuteReader
            Do While dread3R.Read
                push_ggkart(dread3R.Item("ggkod").ToString, "*")
            Loop
            dread3R.Close()
            cmd3R.Dispose()
        Catch ex As Exception
            ' Errors are swallowed here; the reversal continues with the receipts.
            dread3R.Close()
            cmd3R.Dispose()
        End Try
    End Sub
    Public Sub gerial_emtsat()
        delete_emtislemkarsikod(lblada.Text & lblvrdid.Text, "*")
    End Sub
    Public Sub gerial_sayaclisat()
        ' Meter movements and fuel stock movements for the shift are both deleted before
        ' sayac_tara runs.
        delete_sayachrk(lblada.Text & lblvrdid.Text)
        delete_akrhrk_karsikod(lblada.Text & lblvrdid.Text, False)
        Application.DoEvents()
        sayac_tara()
    End Sub
    ''' <summary>
    ''' Returns True if any lvvar item's text equals the code. The loop does not stop at the first
    ''' match, and an empty list returns False.
    ''' </summary>
    Public Function listedevarST(stkod_ As String) As Boolean
        If lvvar.Items.Count = 0 Then
            listedevarST = False
        Else
            listedevarST = False
            For ll = 0 To lvvar.Items.Count - 1
                If lvvar.Items(ll).Text = stkod_ Then listedevarST = True
            Next
        End If
    End Function

#End Region


End Class
