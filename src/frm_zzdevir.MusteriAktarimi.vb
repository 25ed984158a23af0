Imports System.Data.SqlClient
Partial Public Class frm_zzdevir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A bit column as the save routines take it: "True" gives 1, anything else 0.
    ''' </summary>
    Private Function bitint(ByVal deger_ As Object) As Integer
        ' A bit column reads back as "True", and an integer or text column holding 1 also counts.
        ' Both tests always run because Or does not short-circuit. DBNull turns into "", so
        ' "False", "0" and NULL all give 0.
        If deger_.ToString = "True" Or deger_.ToString = "1" Then Return 1
        Return 0
    End Function
    ''' <summary>
    ''' A numeric column that is NULL or not a number is carried as 0.
    ''' </summary>
    Private Function rakamver(ByVal deger_ As Object) As String
        ' NULL is tested first so a missing value becomes "0" instead of reaching ToString.
        If IsDBNull(deger_) Then Return "0"
        ' The column's own text is returned unchanged, not a converted number, so callers such as
        ' chhareketleriyaz still apply CDbl themselves. Text like "abc" or "" falls through to
        ' "0".
        If IsNumeric(deger_.ToString) Then Return deger_.ToString
        Return "0"
    End Function

    ''' <summary>
    ''' Copies the branch's customer groups to the target company.
    ''' </summary>
    Sub chkgrupaktar()
        ' DB and CmdSQL are shared by every transfer method. ConnectionString can only change
        ' while DB is closed, so each method closes DB on both paths. Open sits outside the Try,
        ' so a connection failure goes up to the caller instead of to mesekle.
        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()
        Try
            CmdSQL.CommandText = "Select * From tbl_chgrp where sbid =@sbid order by ch_grp"
            ' CmdSQL keeps its parameters between calls, so those left by the previous method are
            ' removed before @sbid is added again.
            CmdSQL.Parameters.Clear()
            ' Text * 1 converts the branch number to Double, and AddWithValue sends it as that
            ' type. A non-numeric branch number throws inside the Try and is reported as a group
            ' error.
            CmdSQL.Parameters.AddWithValue("@sbid", txtsubeno.Text * 1)
            ReadSQL = CmdSQL.ExecuteReader
            While ReadSQL.Read = True
                ' Every numeric column goes through rakamver, so a NULL vade, discount or limit
                ' arrives as "0" rather than as empty text.
                save_chgrp(ReadSQL.Item("chgrp_id").ToString, ReadSQL.Item("ch_grp").ToString, rakamver(ReadSQL.Item("vfisvade")), rakamver(ReadSQL.Item("ftravade")), rakamver(ReadSQL.Item("vfisiskyz")), rakamver(ReadSQL.Item("ftraiskyz")), rakamver(ReadSQL.Item("vfislimit")), rakamver(ReadSQL.Item("chlimit")), rakamver(ReadSQL.Item("tkvfslmt")), rakamver(ReadSQL.Item("tkchmlmt")), txtsubeno.Text * 1, lblstrcn2.Text)
            End While
            ' Closing DB also ends ReadSQL, which leaves the connection free for the next method
            ' in the sequence.
            DB.Close()
            tlme.Text = "C/H Grupları Aktarıldı"
            mesekle(False, "C/H Grupları Aktarıldı.")
        Catch ex As Exception
            ' Err.Description still holds the caught exception's message here. Any rows saved
            ' before the failure stay in the target.
            mesekle(True, "Hata/C/H Grupları :" & Err.Description)
            DB.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Copies the branch's customer classes to the target company.
    ''' </summary>
    Sub chksnfaktar()
        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()
        Try
            ' Classes are read grouped under their customer group, in class order.
            CmdSQL.CommandText = "Select * From tbl_chsnf where sbid =@sbid order by ch_grp, ch_snf"
            CmdSQL.Parameters.Clear()
            CmdSQL.Parameters.AddWithValue("@sbid", txtsubeno.Text * 1)
            ReadSQL = CmdSQL.ExecuteReader
            While ReadSQL.Read = True
                save_chsnf(ReadSQL.Item("chsnf_id").ToString, ReadSQL.Item("ch_grp").ToString, ReadSQL.Item("ch_snf").ToString, ReadSQL.Item("ilce").ToString, ReadSQL.Item("il").ToString, txtsubeno.Text * 1, lblstrcn2.Text)
            End While
            DB.Close()
            tlme.Text = "C/H Sınıfları Aktarıldı"
            mesekle(False, "C/H Sınıfları Aktarıldı.")
        Catch ex As Exception
            mesekle(True, "Hata/C/H Sınıfları :" & Err.Description)
            DB.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Copies the branch's vehicle plates of customers to the target company.
    ''' </summary>
    Sub chplakaaktar()
        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()
        Try
            CmdSQL.CommandText = "Select * From tbl_chplaka where sbid =@sbid order by ch_kod"
            CmdSQL.Parameters.Clear()
            CmdSQL.Parameters.AddWithValue("@sbid", txtsubeno.Text * 1)
            ReadSQL = CmdSQL.ExecuteReader
            While ReadSQL.Read = True
                ' altcari is the only flag on a plate row, and bitint turns it into 1 or 0.
                save_chplaka(ReadSQL.Item("plk_id").ToString, ReadSQL.Item("ch_kod").ToString, ReadSQL.Item("ch_ad").ToString, ReadSQL.Item("ch_plaka").ToString, ReadSQL.Item("surucuad").ToString, ReadSQL.Item("suadres").ToString,
                             ReadSQL.Item("suilce").ToString, ReadSQL.Item("suil").ToString, ReadSQL.Item("suvd").ToString, ReadSQL.Item("suvn").ToString, ReadSQL.Item("sutc").ToString, ReadSQL.Item("suaciklama").ToString,
                             bitint(ReadSQL.Item("altcari")), txtsubeno.Text * 1, lblstrcn2.Text)
            End While
            DB.Close()
            tlme.Text = "C/H Plakaları Aktarıldı"
            mesekle(False, "C/H Plakaları Aktarıldı.")
        Catch ex As Exception
            mesekle(True, "Hata/C/H Plakaları :" & Err.Description)
            DB.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Copies the branch's customer cards with their account balance (bakiyech) to the target.
    ''' </summary>
    Sub chkartaktar1()
        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()
        Try
            CmdSQL.CommandText = "Select * From tbl_chmst where sbid =@sbid order by ch_kod"
            CmdSQL.Parameters.Clear()
            CmdSQL.Parameters.AddWithValue("@sbid", txtsubeno.Text * 1)
            ReadSQL = CmdSQL.ExecuteReader
            While ReadSQL.Read = True
                ' A NULL or non-numeric balance becomes "0", so the card is saved with a zero
                ' balance and does not stop the loop.
                gelchbak = rakamver(ReadSQL.Item("bakiyech"))
                ' grpint and snfint pass through CDbl and then CInt, which rounds half to even.
                ' For example, "3" gives 3 and "2.5" gives 2. A NULL value gives 0 through
                ' rakamver.
                save_chmstDVR(ReadSQL.Item("ch_grp").ToString, ReadSQL.Item("ch_snf").ToString, ReadSQL.Item("ch_kod").ToString, ReadSQL.Item("ch_ttskod").ToString, ReadSQL.Item("ch_ad").ToString,
                              ReadSQL.Item("ozelkod1").ToString, ReadSQL.Item("ozelkod2").ToString, rakamver(ReadSQL.Item("vfisvade")), rakamver(ReadSQL.Item("ftravade")), rakamver(ReadSQL.Item("vfisiskyuz")), rakamver(ReadSQL.Item("ftraiskyuz")),
                              rakamver(ReadSQL.Item("vfislimit")), rakamver(ReadSQL.Item("chlimit")), ReadSQL.Item("uet_stk").ToString, rakamver(ReadSQL.Item("tkvfslmt")), rakamver(ReadSQL.Item("tkchmlmt")), rakamver(ReadSQL.Item("uet_bft")),
                              ReadSQL.Item("vadetur").ToString, ReadSQL.Item("vadegun").ToString, bitint(ReadSQL.Item("iznalfat")), bitint(ReadSQL.Item("mrkvrs")), bitint(ReadSQL.Item("smsvrs")), bitint(ReadSQL.Item("webary")), bitint(ReadSQL.Item("sahplk")),
                              CInt(CDbl(rakamver(ReadSQL.Item("grpint")))), CInt(CDbl(rakamver(ReadSQL.Item("snfint")))), ReadSQL.Item("iletadres").ToString, ReadSQL.Item("iletilce").ToString, ReadSQL.Item("iletil").ToString, ReadSQL.Item("telefon1").ToString, ReadSQL.Item("telefon2").ToString, ReadSQL.Item("fax").ToString,
                              ReadSQL.Item("url").ToString, ReadSQL.Item("firmamail").ToString, ReadSQL.Item("yetkili").ToString, ReadSQL.Item("yetkiligsm").ToString, ReadSQL.Item("vdaire").ToString, ReadSQL.Item("vno").ToString, ReadSQL.Item("tckimlik").ToString, ReadSQL.Item("chresim").ToString,
                              ReadSQL.Item("prjkod").ToString, txtsubeno.Text * 1, gelchbak, lblstrcn2.Text)
                ' Lets the form repaint between cards, so tlme and the log stay responsive on
                ' large customer tables.
                Application.DoEvents()
            End While
            DB.Close()
            tlme.Text = "C/H Kartları Aktarıldı"
            mesekle(False, "C/H Kartları Aktarıldı.")
        Catch ex As Exception
            mesekle(True, "Hata/C/H Kartları :" & Err.Description)
            DB.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Carries the card fields that save_chmstDVR sets to defaults: invoice heading and address,
    ''' contact e-mail and the cheque limits.
    ''' </summary>
    Sub chkartaktar2()
        ' The update runs on conyeni1 while ReadSQL stays open on DB. Because these are two
        ' connections, the open reader does not block the command.
        Dim cmdKA As SqlCommand
        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()
        Try
            CmdSQL.CommandText = "Select * From tbl_chmst where sbid =@sbid order by ch_kod"
            CmdSQL.Parameters.Clear()
            CmdSQL.Parameters.AddWithValue("@sbid", txtsubeno.Text * 1)
            ReadSQL = CmdSQL.ExecuteReader
            While ReadSQL.Read = True
                ' Rows are matched on ch_kod alone, so this step only has an effect after
                ' chkartaktar1 has created the target cards. A code with no target row updates
                ' nothing and raises no error.
                cmdKA = New SqlCommand("UPDATE tbl_chmst SET fat_baslik = @fat_baslik, fat_adres = @fat_adres, fat_ilce = @fat_ilce, fat_il = @fat_il, yetkilimail = @yetkilimail, ceksenetlimit = @ceksenetlimit, tkceksntlmt = @tkceksntlmt where ch_kod = @ch_kod", conyeni1)
                cmdKA.Parameters.AddWithValue("@fat_baslik", ReadSQL.Item("fat_baslik").ToString)
                cmdKA.Parameters.AddWithValue("@fat_adres", ReadSQL.Item("fat_adres").ToString)
                cmdKA.Parameters.AddWithValue("@fat_ilce", ReadSQL.Item("fat_ilce").ToString)
                cmdKA.Parameters.AddWithValue("@fat_il", ReadSQL.Item("fat_il").ToString)
                cmdKA.Parameters.AddWithValue("@yetkilimail", ReadSQL.Item("yetkilimail").ToString)
                ' The limits are sent as numbers, so a NULL or non-numeric source value is written
                ' as 0.
                cmdKA.Parameters.AddWithValue("@ceksenetlimit", CDbl(rakamver(ReadSQL.Item("ceksenetlimit"))))
                cmdKA.Parameters.AddWithValue("@tkceksntlmt", CDbl(rakamver(ReadSQL.Item("tkceksntlmt"))))
                cmdKA.Parameters.AddWithValue("@ch_kod", ReadSQL.Item("ch_kod").ToString)
                cmdKA.ExecuteNonQuery()
                ' A new command is built and disposed for each card, so no parameters carry over
                ' between rows.
                cmdKA.Dispose()
            End While
            DB.Close()
            tlme.Text = "C/H Fatura Bilgileri Aktarıldı"
            mesekle(False, "C/H Fatura Bilgileri Aktarıldı.")
        Catch ex As Exception
            mesekle(True, "Hata/C/H Fatura Bilgileri :" & Err.Description)
            DB.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Posts each card's balance as one opening ("Devir") movement dated at the carry-over date:
    ''' a debit balance in borc, a credit balance in alacak; zero balances post nothing.
    ''' </summary>
    Sub chhareketleriyaz()
        ' tbl_chmst is read again on its own, so the opening movements do not depend on whether
        ' chkartaktar1 succeeded.
        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()
        Try
            CmdSQL.CommandText = "Select * From tbl_chmst where sbid =@sbid order by ch_kod"
            CmdSQL.Parameters.Clear()
            CmdSQL.Parameters.AddWithValue("@sbid", txtsubeno.Text * 1)
            ReadSQL = CmdSQL.ExecuteReader
            While ReadSQL.Read = True
                gelchbak = rakamver(ReadSQL.Item("bakiyech"))
                ' A zero balance gets no movement, and neither does a NULL one, since rakamver
                ' gives "0".
                If CDbl(gelchbak) <> 0 Then
                    ' Each posted card gets a fresh document id, so every opening movement is a
                    ' separate document.
                    yenichbelgeid = sidolustur()
                    ' The sign picks the column. For example, 1500 posts 1500 to borc and "0" to
                    ' alacak, while -200 posts "0" to borc and 200 to alacak.
                    If CDbl(gelchbak) > 0 Then
                        topborcch = gelchbak : topalacakch = "0"
                    Else
                        topborcch = "0" : topalacakch = CStr(CDbl(gelchbak) * -1)
                    End If
                    ' The movement is stamped 00:01 on the carry-over date with a newly generated
                    ' document number. grpint and snfint are rounded by CInt as in chkartaktar1.
                    xcarihrkDVR(ReadSQL.Item("ch_kod").ToString, dttarih.Value.ToShortDateString & " 00:01", belgenoolustur(), txtdaciklama.Text, topborcch, topalacakch, "Devir", "Plakasız", "Devir", "00001", yenichbelgeid, "0", "0", dttarih.Value.ToShortDateString, "0", "0", "Devir Bakiye", "0", "0", "0",
                                0, 0, CInt(CDbl(rakamver(ReadSQL.Item("grpint")))), CInt(CDbl(rakamver(ReadSQL.Item("snfint")))), "0", "0", "1", "0", "0", "1", "0", "0", "1", "Devir", txtsubeno.Text * 1, lblstrcn2.Text)
                    Application.DoEvents()
                End If
            End While
            ' DB is closed only after every movement is written. An exception partway through
            ' leaves the earlier movements in the target.
            DB.Close()
            tlme.Text = "C/H Devir Hareketleri Yazıldı"
            mesekle(False, "C/H Devir Hareketleri Yazıldı.")
        Catch ex As Exception
            mesekle(True, "Hata/C/H Hareketleri :" & Err.Description)
            DB.Close()
        End Try
    End Sub
End Class
