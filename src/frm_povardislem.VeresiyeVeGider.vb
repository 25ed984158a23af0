' Posts a pump shift's per-person totals, credit slips and income/expense entries. perislemtara
' fills each row of lvprs with figures fetched by helper getters and computes a balance column.
' ki_veresiye walks the slips in lvfis, posting C/H slips (with an optional discount and their
' detail lines) or PRS slips through helper posting routines. ki_gidergelir reads the shift's
' income/expense rows and posts each one. All three key their data on the shift key lblada.Text &
' lblvrdid.Text and the branch in MDI1.lb_sube, and share form-level fields (mm, deger_*, Sqlex,
' readers and commands) and the connection conV, which must already be open for ExecuteReader to
' work.
Imports System.Data.SqlClient

Partial Public Class frm_povardislem
    Inherits System.Windows.Forms.Form


    Public Sub perislemtara()

        ' Each row's item text is the person key for every lookup. Any value for which
        ' rakamkontrol returns 0 is replaced with "0", so the later arithmetic always gets a
        ' number.
        For i = 0 To lvprs.Items.Count - 1
            deger_esat = get_vrdPRS_emtsatis(lblada.Text & lblvrdid.Text, lvprs.Items(i).Text)
            mm = rakamkontrol(deger_esat, False)
            If mm = 0 Then deger_esat = "0"
            deger_chtah = get_vrdPRS_tahtan(lblada.Text & lblvrdid.Text, lvprs.Items(i).Text, "C/H Nakit Tahsilat")
            mm = rakamkontrol(deger_chtah, False)
            If mm = 0 Then deger_chtah = "0"
            deger_chodeme = get_vrdPRS_tahtan(lblada.Text & lblvrdid.Text, lvprs.Items(i).Text, "C/H Nakit Ödeme")
            mm = rakamkontrol(deger_chodeme, False)
            If mm = 0 Then deger_chodeme = "0"
            deger_prsavans = get_vrdPRS_tahtan(lblada.Text & lblvrdid.Text, lvprs.Items(i).Text, "Personel Avans")
            mm = rakamkontrol(deger_prsavans, False)
            If mm = 0 Then deger_prsavans = "0"
            deger_kkttahsil = get_vrdPRS_tahtan(lblada.Text & lblvrdid.Text, lvprs.Items(i).Text, "C/H KKT.Tahsilat")
            mm = rakamkontrol(deger_kkttahsil, False)
            If mm = 0 Then deger_kkttahsil = "0"
            deger_kktgunson = get_vrdPRS_tahtan(lblada.Text & lblvrdid.Text, lvprs.Items(i).Text, "KKT Satışlar")
            mm = rakamkontrol(deger_kktgunson, False)
            If mm = 0 Then deger_kktgunson = "0"
            deger_pteslimat = get_vrdPRS_tahtan(lblada.Text & lblvrdid.Text, lvprs.Items(i).Text, "Pompacı Teslimatı")
            mm = rakamkontrol(deger_pteslimat, False)
            If mm = 0 Then deger_pteslimat = "0"
            deger_gelir = get_vrdPRS_ggkdan(lblada.Text & lblvrdid.Text, lvprs.Items(i).Text, "Gelir Girişi")
            mm = rakamkontrol(deger_gelir, False)
            If mm = 0 Then deger_gelir = "0"
            deger_gider = get_vrdPRS_ggkdan(lblada.Text & lblvrdid.Text, lvprs.Items(i).Text, "Gider Girişi")
            mm = rakamkontrol(deger_gider, False)
            If mm = 0 Then deger_gider = "0"
            deger_chvrs = get_vrdPRS_veresiyeden(lblada.Text & lblvrdid.Text, lvprs.Items(i).Text, "C/H")
            mm = rakamkontrol(deger_chvrs, False)
            If mm = 0 Then deger_chvrs = "0"
            deger_prsvrs = get_vrdPRS_veresiyeden(lblada.Text & lblvrdid.Text, lvprs.Items(i).Text, "PRS")
            mm = rakamkontrol(deger_prsvrs, False)
            If mm = 0 Then deger_prsvrs = "0"

            ' Columns are not filled in fetch order: income goes to 8, card collections to 12 and
            ' card sales to 13.
            lvprs.Items(i).SubItems(4).Text = deger_esat
            lvprs.Items(i).SubItems(5).Text = deger_chtah
            lvprs.Items(i).SubItems(6).Text = deger_chodeme
            lvprs.Items(i).SubItems(7).Text = deger_prsavans
            lvprs.Items(i).SubItems(8).Text = deger_gelir
            lvprs.Items(i).SubItems(9).Text = deger_gider
            lvprs.Items(i).SubItems(10).Text = deger_chvrs
            lvprs.Items(i).SubItems(11).Text = deger_prsvrs
            lvprs.Items(i).SubItems(12).Text = deger_kkttahsil
            lvprs.Items(i).SubItems(13).Text = deger_kktgunson
            lvprs.Items(i).SubItems(14).Text = deger_pteslimat

            ' The "* 1.0" forces late-bound string-to-number conversion. Incoming is column 3 plus
            ' sales, C/H cash collections, income and card collections; outgoing is the remaining
            ' seven figures.
            togirisler = (lvprs.Items(i).SubItems(3).Text * 1.0 + deger_esat * 1.0 + deger_chtah * 1.0 + deger_gelir * 1.0 + deger_kkttahsil * 1.0)
            tocikislar = (deger_chvrs * 1.0 + deger_prsvrs * 1.0 + deger_kktgunson * 1.0 + deger_chodeme * 1.0 + deger_prsavans * 1.0 + deger_pteslimat * 1.0 + deger_gider * 1.0)
            ' Column 15 holds outgoing minus incoming. Example: column 3 = 100, sales 50, C/H
            ' collection 20, card collection 30 gives 200 in; 150 out gives paraformat(-50, "2",
            ' True), so a negative means more came in than went out.
            lvprs.Items(i).SubItems(15).Text = paraformat(tocikislar * 1.0 - togirisler * 1.0, "2", True)
        Next
    End Sub
    Public Sub ki_veresiye()
        ''VERESİYE işlemler

        If lvfis.Items.Count = 0 Then
            ' With no slips there is nothing to post.
            Exit Sub
        End If
        For i = 0 To lvfis.Items.Count - 1
            With lvfis.Items(i)
                ' Column 13 is the slip id, used both for the account movement and for reading the
                ' slip's detail lines below.
                gelenfis_id = .SubItems(13).Text
                '-----değerleri burada alıyoz. kayıt zamanı eklersek hız problemi yaşıyoruz.
                gelen_isktutar = .SubItems(11).Text
                ' Column 2 picks the posting route: "C/H" and "PRS" are handled, and any other
                ' value leaves the row unposted.
                If .SubItems(2).Text = "C/H" Then

                    cemesajekle("Veresiye Fişi : " & .SubItems(3).Text & "  " & .SubItems(10).Text & " TL.")

                    ' Reset before posting, so a value still 0 afterwards is reported as a failed
                    ' save.
                    int_chhrkkayit1 = 0
                    xcarihrk(.SubItems(3).Text, .SubItems(8).Text, .SubItems(7).Text, .SubItems(6).Text, .SubItems(10).Text, "0", "Borç Fişi", .SubItems(5).Text, "Vardiya", lblada.Text + lblvrdid.Text, gelenfis_id, lblada.Text + lblvrdid.Text, "0", .SubItems(9).Text, "0", .SubItems(11).Text, "P.Vardiyası", "0", "0", "0", 1, 1, 0, 0, .SubItems(15).Text, .SubItems(16).Text, .SubItems(17).Text, .SubItems(18).Text, .SubItems(19).Text, .SubItems(20).Text, .SubItems(21).Text, .SubItems(22).Text, .SubItems(23).Text, "P.Vardiyası")
                    If int_chhrkkayit1 = 0 Then
                        MsgBox("Veresiye Fişi :" & .SubItems(7).Text & " Kaydedilemedi !" & vbNewLine & .SubItems(4).Text, MsgBoxStyle.Exclamation, "Hata !")
                    End If

                    ''iskonto varsa.
                    If gelen_isktutar * 1.0 > 0 Then

                        ' The discount is a separate entry dated one minute after the slip, with
                        ' the document number suffixed "-1" and a new id from sidolustur.
                        ' Substring(0, 16) relies on the culture's date text being at least 16
                        ' characters long.
                        xcarihrk(.SubItems(3).Text, CDate(.SubItems(8).Text).AddMinutes(1).ToString().Substring(0, 16), .SubItems(7).Text & "-1", .SubItems(7).Text & " Nolu Fiş İskontosu", "0", gelen_isktutar, "İskonto", .SubItems(5).Text, "Vardiya", lblada.Text + lblvrdid.Text, sidolustur(), lblada.Text + lblvrdid.Text, "0", .SubItems(8).Text.Substring(0, 10), "0", "0", "Fiş İskontosu", "0", "0", "0", 0, 0, 0, 0, "Nakit", gelen_isktutar * -1.0, "1", "-", "0", "1", "-", "0", "1", "Fiş İsk.")

                        ''Gider olarak işleme ekle.
                        If Len(MDI1.Labelfisk.Text) > 1 Then
                            xgelgithrk(MDI1.Labelfisk.Text, CDate(.SubItems(8).Text).AddMinutes(1).ToString().Substring(0, 16), .SubItems(7).Text & "-1", .SubItems(7).Text & " Nolu Fiş İskontosu", gelen_isktutar, "0", "İskonto", lblada.Text + lblvrdid.Text, "Vardiya", lblada.Text + lblvrdid.Text, sidolustur(), .SubItems(3).Text & "/" & .SubItems(4).Text, 0, MDI1.lb_sube.Text * 1.0, MDI1.lblstrcn.Text, True)
                        End If

                    End If

                    ' The slip's detail lines are read by branch, shift and slip id, and each one
                    ' is posted against the same slip id; a NULL amount reads as 0 through tutarvey.
                    Sqlex = "SELECT *  From tbl_pvrdvrsdty where sbid =@sbid and pvradaid =@pvradaid and fisid =@fisid"
                    ' A failure here shows a message, but the loop carries on with the next slip.
                    Try
                        cmd2a = New SqlCommand(Sqlex, conV)
                        cmd2a.Parameters.AddWithValue("@sbid", CInt(MDI1.lb_sube.Text * 1.0))
                        cmd2a.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
                        cmd2a.Parameters.AddWithValue("@fisid", gelenfis_id)
                        dread2a = cmd2a.ExecuteReader
                        Do While dread2a.Read
                            ' Each detail line is charged to the slip's account in column 3.
                            ' bfiyat is passed twice, as the unit price and again in a later
                            ' position.
                            xcari_hdetay(gelenfis_id, dread2a("stkkod").ToString, dread2a("stkad").ToString, tutarvey(dread2a("miktar")) * 1.0, tutarvey(dread2a("bfiyat")) * 1.0, tutarvey(dread2a("tutar")) * 1.0, tutarvey(dread2a("guncelal")) * 1.0, tutarvey(dread2a("guncelsat")) * 1.0, tutarvey(dread2a("indirimtutar")) * 1.0, .SubItems(3).Text, dread2a("satir").ToString, tutarvey(dread2a("bfiyat")) * 1.0, lblada.Text & lblvrdid.Text)
                        Loop
                        dread2a.Close()
                        cmd2a.Dispose()
                    Catch ex As Exception
                        MsgBox("Vardiya Kabul İşlemi Sırasında, Veresiye Fiş Detayı Kaydı Sırasında Hata Oluştu." & vbNewLine &
                            "Vardiyayı İptal Edip, Tekrar Kabul Ediniz")
                        ' The Close calls above are skipped on error, so the reader is closed
                        ' here. An open reader would otherwise block further commands on conV
                        ' unless the connection allows multiple active result sets.
                        If dread2a IsNot Nothing Then dread2a.Close()
                        If cmd2a IsNot Nothing Then cmd2a.Dispose()
                    End Try
                    '-------PRS burada
                ElseIf .SubItems(2).Text = "PRS" Then
                    ' PRS slips go to the personnel movement routine only, with no discount or
                    ' detail-line handling.
                    xprshrk(.SubItems(3).Text, .SubItems(8).Text, .SubItems(7).Text, .SubItems(6).Text, .SubItems(10).Text, "0", "Borç Fişi", lblada.Text + lblvrdid.Text, "Vardiya", lblada.Text + lblvrdid.Text, gelenfis_id, "P.Vardiyası", MDI1.lb_sube.Text * 1.0, True, MDI1.lblstrcn.Text)
                End If
            End With
        Next

    End Sub
    Public Sub ki_gidergelir()
        '------------------BUraya işlemturleri gelir veya gideri ayrı tutarlarını işle.
        bnodgr = "0"
        ' All income/expense rows for this branch and shift are read in one pass, and each is
        ' posted with the shared date islemtarih.
        Sqlex = "SELECT *  From tbl_pvrdggk where sbid =@sbid and pvradaid =@pvradaid"
        Try
            cmd2 = New SqlCommand(Sqlex, conV)
            cmd2.Parameters.AddWithValue("@sbid", CInt(MDI1.lb_sube.Text * 1.0))
            cmd2.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                gelen_islemtur = dread2("islemtur").ToString
                ' Only "Gelir Girişi" and "Gider Girişi" are posted; rows of any other type are
                ' skipped.
                If gelen_islemtur = "Gelir Girişi" Then

                    cemesajekle("Gelir Girişi : " & dread2("ggkod").ToString & "  " & dread2("tutar").ToString & " TL.")

                    ' For income, the amount goes in the second amount position with "0" in the
                    ' first.
                    xgelgithrk(dread2("ggkod").ToString, islemtarih, dread2("belgeno").ToString, dread2("aciklama").ToString, "0", dread2("tutar").ToString, "Vardiya", lblada.Text + lblvrdid.Text, "Vardiya", lblada.Text + lblvrdid.Text, sidolustur(), "P.Vardiyası", 0, MDI1.lb_sube.Text * 1.0, MDI1.lblstrcn.Text, True)
                ElseIf gelen_islemtur = "Gider Girişi" Then
                    cemesajekle("Gider Girişi : " & dread2("ggkod").ToString & "  " & dread2("tutar").ToString & " TL.")
                    ' For expense, the amount goes in the first amount position, the mirror of the
                    ' income call.
                    xgelgithrk(dread2("ggkod").ToString, islemtarih, dread2("belgeno").ToString, dread2("aciklama").ToString, dread2("tutar").ToString, "0", "Vardiya", lblada.Text + lblvrdid.Text, "Vardiya", lblada.Text + lblvrdid.Text, sidolustur(), "P.Vardiyası", 0, MDI1.lb_sube.Text * 1.0, MDI1.lblstrcn.Text, True)
                End If
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            ' An exception stops processing of the remaining rows. The reader and command are
            ' closed here because the normal Close calls are skipped.
            MsgBox("Vardiya Kabul İşlemi Sırasında, Gelir/Gider Kaydı Sırasında Hata Oluştu." & vbNewLine &
                "Vardiyayı İptal Edip, Tekrar Kabul Ediniz")
            If dread2 IsNot Nothing Then dread2.Close()
            If cmd2 IsNot Nothing Then cmd2.Dispose()
        End Try
    End Sub

End Class
