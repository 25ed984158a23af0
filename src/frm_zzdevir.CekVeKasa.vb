' Copies rows from source tables into a target database, one group of tables per button. Each
' button handler first passes the target tables to lis_siliverDVR on conyeni1 unless chksud is
' checked, then calls reader routines in a fixed order. Each reader walks a source table and hands
' every row, with the target connection string from lblstrcn2, to a save routine. Sources are read
' either through the shared DB/CmdSQL/ReadSQL trio, reopened from lblstrCN each time, or through
' coneski1 and coneski2, which are used as already open. For bank accounts and tbl_ksatan codes a
' balance is computed and written as an extra 'Devir' movement dated dttarih at " 00:01"; errors
' raised after a connection is open are caught inside each reader and reported through mesekle.
Imports System.Data.SqlClient
Imports System.Math
Imports InposExt.Net

Partial Public Class frm_zzdevir
    Inherits System.Windows.Forms.Form

    '-----Gerektiğinden Eklenen----

    Sub bnkposkritaktar()
        ' DB, CmdSQL and ReadSQL are shared by several routines here, and each routine resets the
        ' connection string and reopens DB. So these routines must run one after another, and none
        ' may call another DB-using routine inside its read loop. DB.Open sits before the Try, so
        ' a failed open leaves this method without a mesekle report.
        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()
        Try
            ' Every row of tbl_bnkposdkrt is copied with no sbid filter; the txtsubeno number is
            ' passed to the save call instead.
            CmdSQL.CommandText = "Select * From tbl_bnkposdkrt"
            ReadSQL = CmdSQL.ExecuteReader
            Do While ReadSQL.Read
                ' txtsubeno.Text * 1 converts the text to a number by late binding; non-numeric
                ' text throws, and the Catch then ends the whole copy.
                Call save_bnkposkriter(ReadSQL.Item("krt_id").ToString, ReadSQL.Item("poskod").ToString, ReadSQL.Item("kriter").ToString, ReadSQL.Item("vade").ToString, ReadSQL.Item("satkom").ToString, txtsubeno.Text * 1, lblstrcn2.Text)
            Loop
            DB.Close()
            tlme.Text = "BNK.Pos Kriterleri Aktarıldı"
            mesekle(False, "BNK POS Kriterleri Aktarıldı")
        Catch ex As Exception
            mesekle(True, "Hata/BNK POS Kriterleri :" & Err.Description)
            DB.Close()
        End Try
    End Sub
    Sub bnkkartaktar()
        Try
            ' coneski1 is not opened here, so it must already be open when this runs.
            ' Trim(Str(...)) leaves digits only: Str puts a leading space before a positive
            ' number, so 7 becomes " 7" and Trim makes it "7".
            cmd2S = New SqlCommand("Select * From tbl_bnkhsp where sbid =" & Trim(Str(txtsubeno.Text * 1)) & " order by hsp_kod", coneski1)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                ' A null hsp_bakiye gives "" from ToString, which cannot be converted; the
                ' exception ends the loop in the Catch and the remaining accounts are not copied.
                gelbnkbak = dread2S.Item("hsp_bakiye").ToString * 1
                ' When chk_nebanka is checked, a negative balance is cut to zero. The account is
                ' still saved but gets no carry-forward movement; when unchecked, the balance is
                ' kept as read.
                If chk_nebanka.Checked = True Then
                    If gelbnkbak * 1 < 0 Then
                        gelbnkbak = "0"
                    Else
                        gelbnkbak = dread2S.Item("hsp_bakiye").ToString * 1
                    End If
                Else
                    gelbnkbak = dread2S.Item("hsp_bakiye").ToString * 1
                End If
                Call save_bnkmstDVR(dread2S.Item("bnk_grp").ToString, dread2S.Item("hsp_kod").ToString, dread2S.Item("hsp_no").ToString, dread2S.Item("hsp_ad").ToString, dread2S.Item("hesaptur").ToString, dread2S.Item("aciklama").ToString, dread2S.Item("hsp_ozel1").ToString, dread2S.Item("hsp_ozel2").ToString, dread2S.Item("subead").ToString, dread2S.Item("subetel1").ToString, dread2S.Item("kesideyer").ToString, dread2S.Item("prjkod").ToString, gelbnkbak, dread2S.Item("pos_bakiye").ToString, txtsubeno.Text * 1, lblstrcn2.Text)
                ' The sign picks which amount slot of xbnkhrk gets the balance. With 1200 the
                ' fifth argument is 1200 and the sixth "0"; with -250 the fifth is "0" and the
                ' sixth is 250 after the negation. A zero balance writes no movement.
                If gelbnkbak * 1 > 0 Then
                    ' Each movement gets new values from belgenoolustur and sidolustur. Its date
                    ' is dttarih's short date with " 00:01" appended, and the slot after the date
                    ' shows the text of Date.Today.
                    Call xbnkhrk(dread2S.Item("hsp_kod").ToString, dttarih.Value.ToShortDateString & " 00:01", belgenoolustur(), txtdaciklama.Text, gelbnkbak, "0", "Devir", "TL", "0", "Devir", "00001", sidolustur(), "Devir Bakiye", "0", "0", 0, 0, 0, Date.Today.ToShortDateString, txtsubeno.Text * 1, False, lblstrcn2.Text)
                ElseIf gelbnkbak * 1 < 0 Then
                    Call xbnkhrk(dread2S.Item("hsp_kod").ToString, dttarih.Value.ToShortDateString & " 00:01", belgenoolustur(), txtdaciklama.Text, "0", gelbnkbak * -1, "Devir", "TL", "0", "Devir", "00001", sidolustur(), "Devir Bakiye", "0", "0", 0, 0, 0, Date.Today.ToShortDateString, txtsubeno.Text * 1, False, lblstrcn2.Text)
                End If
            Loop
            dread2S.Close()
            cmd2S.Dispose()
            tlme.Text = "Banka Kartları Aktarıldı"
            mesekle(False, "BNK Kartları Aktarıldı.")
        Catch ex As Exception
            mesekle(True, "Hata/BNK Kartları :" & Err.Description)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    Sub bnkgrupaktar()
        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()
        Try
            ' Only groups whose sbid equals the txtsubeno number are read, in bnk_grp order.
            CmdSQL.CommandText = "Select * From tbl_bnkgrp where sbid =" & Trim(Str(txtsubeno.Text * 1)) & " order by bnk_grp"
            ReadSQL = CmdSQL.ExecuteReader
            Do While ReadSQL.Read
                'bnkgrp_id, bnk_grp, dovizad, sahip, sbid
                Call save_bnkgrp(ReadSQL.Item("bnkgrp_id").ToString, ReadSQL.Item("bnk_grp").ToString, ReadSQL.Item("dovizad").ToString, lblstrcn2.Text, txtsubeno.Text * 1)
            Loop
            DB.Close()
            tlme.Text = "BNK.Gruplar Aktarıldı"
            mesekle(False, "Banka Grupları Aktarıldı.")
        Catch ex As Exception
            mesekle(True, "Hata/BNK Grupları :" & Err.Description)
            DB.Close()
        End Try
    End Sub

    Private Sub btncek_Click(sender As System.Object, e As System.EventArgs) Handles btncek.Click
        ' The button stays disabled while the copy runs. It is re-enabled afterwards, and its text
        ' turns red once the step has finished.
        btncek.Enabled = False
        ' With chksud unchecked, tbl_ycekmst and tbl_ycekdet go to lis_siliverDVR on conyeni1
        ' before the copy starts; with it checked, that call is skipped.
        If chksud.Checked = False Then
            Call lis_siliverDVR("tbl_ycekmst", conyeni1)
            Call lis_siliverDVR("tbl_ycekdet", conyeni1)
            mesekle(False, "Önceki Çek-Senet Aktarımlar Temizlendi..")
        End If
        Call cekler1aktar()
        tlme.Text = "Çek-Senet Tamamlandı."
        btncek.Enabled = True
        btncek.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Reads the tbl_ycekdet movements for one cek_id from coneski2 and writes each through
    ''' ekle_devircekhar to the connection string in lblSTRCNP8, not lblstrcn2 as the other routines
    ''' use.
    ''' </summary>
    Sub P8cekhareketleriaktar(ByVal cekid_ As String)
        Try
            cmd7s = New SqlCommand("Select * From tbl_ycekdet where cek_id = @cek_id", coneski2)
            cmd7s.Parameters.AddWithValue("@cek_id", cekid_)
            dread7s = cmd7s.ExecuteReader

            Do While dread7s.Read
                ' cekno, cek_id, tarih, islem, chunvan, chkod, aciklama, tksbanka, 
                'tkshspno, tksdurum, masraf, masrafkod, odemeyer, odemekod, tutar_arti, tutar_eksi, islemid
                Call ekle_devircekhar(cekid_, dread7s.Item("cekno").ToString, dread7s.Item("tarih").ToString, dread7s.Item("islem").ToString, dread7s.Item("chunvan").ToString, dread7s.Item("chkod").ToString, dread7s.Item("aciklama").ToString, dread7s.Item("tksbanka").ToString, dread7s.Item("tkshspno").ToString, dread7s.Item("tksdurum").ToString, dread7s.Item("masraf").ToString, dread7s.Item("masrafkod").ToString, dread7s.Item("odemeyer").ToString, dread7s.Item("odemekod").ToString, dread7s.Item("tutar_arti").ToString, dread7s.Item("tutar_eksi").ToString, sidolustur(), lblSTRCNP8.Text)

            Loop
            dread7s.Close()
            cmd7s.Dispose()
            tlme.Text = "Çek Hareketi Aktarıldı"
            mesekle(False, "Çek Hareketleri Aktarıldı")
        Catch ex As Exception
            mesekle(True, "Hata/ÇEK-SENET Hareketi :" & Err.Description)
            dread7s.Close()
            cmd7s.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Inserts one tbl_ycekdet row with parameters through the shared DBIND5/cmdIND5 pair, opening
    ''' and closing the connection for every row; sahip is always the literal 'Devir'.
    ''' </summary>
    Sub ekle_devircekhar(ByVal cek_id_ As String, ByVal cekno_ As String, ByVal tarih_ As String, ByVal islem_ As String, ByVal chunvan_ As String, ByVal chkod_ As String, ByVal aciklama_ As String, ByVal tksbanka_ As String, ByVal tkshspno_ As String, ByVal tksdurum_ As String, ByVal masraf_ As String, ByVal masrafkod_ As String, ByVal odemeyer_ As String, ByVal odemekod_ As String, ByVal tutar_arti_ As String, ByVal tutar_eksi_ As String, ByVal islemid_ As String, ByVal konnektSTR_ As String)

        ' tkshspno is cut to its first 30 characters, so a 45-character value keeps characters 0
        ' to 29.
        If Len(tkshspno_) > 30 Then
            tkshspno_ = tkshspno_.Substring(0, 30)
        End If
        ' These conversions sit outside the Try. An empty or non-numeric masraf, tutar_arti or
        ' tutar_eksi throws here, before any insert, and the exception reaches the caller's Catch,
        ' which stops the caller's loop.
        Dim masrafDeger As Double = masraf_ * 1
        Dim tutarArtiDeger As Double = tutar_arti_ * 1
        Dim tutarEksiDeger As Double = tutar_eksi_ * 1
        sscekstr = "INSERT INTO [tbl_ycekdet] ([cek_id],[cekno],[tarih],[islem],[chunvan],[chkod],[aciklama],[tksbanka],[tkshspno],[tksdurum],[masraf],[masrafkod],[odemeyer],[odemekod],[tutar_arti],[tutar_eksi],[islemid],[sahip]) VALUES "
        ' convert(datetime, @tarih, 103) makes SQL Server read the date text as day/month/year, so
        ' tarih_ must come in that order; text starting 05/03 means day 5 of month 3.
        strSql = sscekstr & " (@cek_id, @cekno, convert(datetime, @tarih, 103), @islem, @chunvan, @chkod, @aciklama, @tksbanka, @tkshspno, @tksdurum, @masraf, @masrafkod, @odemeyer, @odemekod, @tutar_arti, @tutar_eksi, @islemid, 'Devir')"
        Try
            DBIND5.ConnectionString = konnektSTR_
            cmdIND5.Connection = DBIND5
            DBIND5.Open()
            cmdIND5.CommandText = strSql
            ' cmdIND5 is reused across calls, so the previous row's parameters are cleared first;
            ' otherwise the same names would be added twice.
            cmdIND5.Parameters.Clear()
            cmdIND5.Parameters.AddWithValue("@cek_id", cek_id_)
            cmdIND5.Parameters.AddWithValue("@cekno", cekno_)
            cmdIND5.Parameters.AddWithValue("@tarih", tarih_)
            cmdIND5.Parameters.AddWithValue("@islem", islem_)
            cmdIND5.Parameters.AddWithValue("@chunvan", chunvan_)
            cmdIND5.Parameters.AddWithValue("@chkod", chkod_)
            cmdIND5.Parameters.AddWithValue("@aciklama", aciklama_)
            cmdIND5.Parameters.AddWithValue("@tksbanka", tksbanka_)
            cmdIND5.Parameters.AddWithValue("@tkshspno", tkshspno_)
            cmdIND5.Parameters.AddWithValue("@tksdurum", tksdurum_)
            cmdIND5.Parameters.AddWithValue("@masraf", masrafDeger)
            cmdIND5.Parameters.AddWithValue("@masrafkod", masrafkod_)
            cmdIND5.Parameters.AddWithValue("@odemeyer", odemeyer_)
            cmdIND5.Parameters.AddWithValue("@odemekod", odemekod_)
            cmdIND5.Parameters.AddWithValue("@tutar_arti", tutarArtiDeger)
            cmdIND5.Parameters.AddWithValue("@tutar_eksi", tutarEksiDeger)
            cmdIND5.Parameters.AddWithValue("@islemid", islemid_)
            cmdIND5.ExecuteNonQuery()
            DBIND5.Close()
        Catch ex As Exception
            ' A failed insert is reported and the connection closed; the caller goes on with the
            ' next row.
            mesekle(True, "Hata/ÇEK-SENET Hareketi :" & Err.Description)
            DBIND5.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Does the same read as P8cekhareketleriaktar, but hands each row to xceksnt_detay with
    ''' lblstrcn2. tutar_arti is converted to a number here, while tutar_eksi is passed as text.
    ''' </summary>
    Sub cekhareketleriaktar(ByVal cekid_ As String)
        Try
            ' This runs inside cekler1aktar's read loop while ReadSQL is still open on DB. It
            ' reads through coneski2 with its own cmd7s/dread7s, so the outer reader is left
            ' untouched.
            cmd7s = New SqlCommand("Select * From tbl_ycekdet where cek_id = @cek_id", coneski2)
            cmd7s.Parameters.AddWithValue("@cek_id", cekid_)
            dread7s = cmd7s.ExecuteReader

            Do While dread7s.Read
                ' cekno, cek_id, tarih, islem, chunvan, chkod, aciklama, tksbanka, 
                'tkshspno, tksdurum, masraf, masrafkod, odemeyer, odemekod, tutar_arti, tutar_eksi, islemid
                Call xceksnt_detay(cekid_, dread7s.Item("cekno").ToString, dread7s.Item("tarih").ToString, dread7s.Item("islem").ToString, dread7s.Item("chunvan").ToString, dread7s.Item("chkod").ToString, dread7s.Item("aciklama").ToString, dread7s.Item("tksbanka").ToString, dread7s.Item("tkshspno").ToString, dread7s.Item("tksdurum").ToString, dread7s.Item("masraf").ToString, dread7s.Item("masrafkod").ToString, dread7s.Item("odemeyer").ToString, dread7s.Item("odemekod").ToString, dread7s.Item("tutar_arti").ToString * 1, dread7s.Item("tutar_eksi").ToString, sidolustur(), False, lblstrcn2.Text)

            Loop
            dread7s.Close()
            cmd7s.Dispose()
            tlme.Text = "Çek Hareketi Aktarıldı"
            mesekle(False, "Hata/ÇEK-SENET Hareketleri Aktarıldı")
        Catch ex As Exception
            mesekle(True, "Hata/ÇEK-SENET Hareketi :" & Err.Description)
            dread7s.Close()
            cmd7s.Dispose()
        End Try
    End Sub
    Sub cekler1aktar()
        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()
        Try
            ' Only cheques whose sbid matches the txtsubeno number and whose cek_tur is one of the
            ' four listed values are copied; every other row is left out.
            CmdSQL.CommandText = "Select * From tbl_ycekmst where sbid =" & Trim(Str(txtsubeno.Text * 1)) & " and (cek_tur ='Portföy' or  cek_tur ='Verilen Yeni' or  cek_tur ='VRY -Verilen Yeni' or cek_tur ='Takasta')"
            ReadSQL = CmdSQL.ExecuteReader
            Do While ReadSQL.Read
                gelcekturu = ReadSQL.Item("cek_tur").ToString
                ' The text forms of vadetarihi and tarih are cut to 10 and 16 characters. With a
                ' culture printing dd.MM.yyyy HH:mm:ss, that is the date alone and the date with
                ' hours and minutes. A null or shorter value throws ArgumentOutOfRangeException
                ' and ends the loop in the Catch.
                Call xceksnt_master(ReadSQL.Item("cek_id").ToString, ReadSQL.Item("cek_tur").ToString, ReadSQL.Item("banka").ToString, ReadSQL.Item("sube").ToString, ReadSQL.Item("hesapno").ToString, ReadSQL.Item("cekno").ToString, ReadSQL.Item("kesideyer").ToString, ReadSQL.Item("vadetarihi").ToString.Substring(0, 10), ReadSQL.Item("ceksahibi").ToString, ReadSQL.Item("tutar").ToString, ReadSQL.Item("ch_ad").ToString, ReadSQL.Item("ch_kod").ToString, ReadSQL.Item("tarih").ToString.Substring(0, 16), ReadSQL.Item("aciklama").ToString, ReadSQL.Item("ozelkod1").ToString, ReadSQL.Item("ozelkod2").ToString, ReadSQL.Item("rp1").ToString, ReadSQL.Item("rp2").ToString, txtsubeno.Text * 1, lblstrcn2.Text)
                ' Each cheque's movements are copied right after its master row, keyed by the same
                ' cek_id.
                Call cekhareketleriaktar(ReadSQL.Item("cek_id").ToString)
            Loop
            DB.Close()
            tlme.Text = "Çekler Aktarıldı"
            mesekle(False, "ÇEK-SENET Aktarıldı.")
        Catch ex As Exception
            mesekle(True, "Hata/ÇEK-SENET :" & Err.Description)
            DB.Close()
        End Try
    End Sub

    Private Sub btnada_Click(sender As System.Object, e As System.EventArgs) Handles btnada.Click
        btnada.Enabled = False
        If chksud.Checked = False Then
            Call lis_siliverDVR("tbl_vrdsyctan", conyeni1)
            Call lis_siliverDVR("tbl_vrdsychrk", conyeni1)
            Call lis_siliverDVR("tbl_vrdada", conyeni1)
            mesekle(False, "Önceki Ada ve Sayaç Tanımları Temizlendi..")
        End If
        ' adalaraktar runs before sayaclaraktar. Each opens and closes DB itself, so the second
        ' starts only after the first has released the shared objects.
        Call adalaraktar()
        Call sayaclaraktar()
        tlme.Text = "Ada-Sayaç Tamamlandı."
        btnada.Enabled = True
        btnada.ForeColor = Color.Red
    End Sub
    Sub sayaclaraktar()
        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()
        Try
            ' Counter definitions and ada rows are read with no sbid filter, so every row is
            ' copied, whatever txtsubeno holds.
            CmdSQL.CommandText = "Select * From tbl_vrdsyctan order by sayackod"
            ReadSQL = CmdSQL.ExecuteReader
            Do While ReadSQL.Read
                'sayactid, ada_t, sayackod, sayacadi, pompa, tabanca, syctakip, stokad, stokkod, iskontoyzde, endtakip, ozelkod1, ozelkod2, elkendeks, mekendeks, sahip
                Call save_syctanim(ReadSQL.Item("ada_t").ToString, ReadSQL.Item("sayackod").ToString, ReadSQL.Item("sayacadi").ToString, ReadSQL.Item("pompa").ToString, ReadSQL.Item("tabanca").ToString, ReadSQL.Item("syctakip").ToString, ReadSQL.Item("stokad").ToString, ReadSQL.Item("stokkod").ToString, ReadSQL.Item("iskontoyzde").ToString, ReadSQL.Item("endtakip").ToString, ReadSQL.Item("ozelkod1").ToString, ReadSQL.Item("ozelkod2").ToString, ReadSQL.Item("elkendeks").ToString, ReadSQL.Item("mekendeks").ToString, lblstrcn2.Text)
            Loop
            DB.Close()
            mesekle(False, "Sayaç Tanımları Aktarıldı.")
        Catch ex As Exception
            mesekle(True, "Hata/Sayaç Tanımları :" & Err.Description)
            DB.Close()
        End Try
    End Sub
    Sub adalaraktar()
        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()
        Try
            CmdSQL.CommandText = "Select * From tbl_vrdada order by ada_t"
            ReadSQL = CmdSQL.ExecuteReader
            Do While ReadSQL.Read
                Call save_adatanim(ReadSQL.Item("ada_t").ToString, ReadSQL.Item("iskonto").ToString, lblstrcn2.Text)
            Loop
            DB.Close()
            mesekle(False, "Ada Tanımları Aktarıldı.")
        Catch ex As Exception
            mesekle(True, "Hata/Ada Tanımları :" & Err.Description)
            DB.Close()
        End Try
    End Sub
    Private Sub btnvos_Click(sender As System.Object, e As System.EventArgs) Handles btnvos.Click
        btnvos.Enabled = False
        If chksud.Checked = False Then
            Call lis_siliverDVR("tbl_vosterm", conyeni1)
            Call lis_siliverDVR("tbl_voskart", conyeni1)
            mesekle(False, "Önceki VOS Tanımları Temizlendi..")
        End If
        ' vostermaktar runs first and uses DB; voskartaktar then reads through coneski1.
        Call vostermaktar()
        Call voskartaktar()
        tlme.Text = "VOS Tamamlandı."
        btnvos.Enabled = True
        btnvos.ForeColor = Color.Red
    End Sub
    Sub voskartaktar()
        Try
            ' coneski1 must already be open. Unlike the other save calls, save_voskart receives
            ' txtsubeno.Text as typed, not converted to a number.
            cmd2S = New SqlCommand("Select * From tbl_voskart where sbid =" & Trim(Str(txtsubeno.Text * 1)) & "  order by kartno", coneski1)
            dread2S = cmd2S.ExecuteReader

            Do While dread2S.Read

                Call save_voskart(dread2S.Item("vosk_id").ToString, dread2S.Item("ch_kod").ToString, dread2S.Item("ch_ad").ToString, dread2S.Item("aktplaka").ToString, dread2S.Item("kullanici").ToString, dread2S.Item("aciklama").ToString, dread2S.Item("kulsifre").ToString, dread2S.Item("resimyol").ToString, dread2S.Item("kartno").ToString, dread2S.Item("kartlimit").ToString, dread2S.Item("kmtakip").ToString, dread2S.Item("krtdurum").ToString, dread2S.Item("ozelkod1").ToString, txtsubeno.Text, lblstrcn2.Text)

            Loop
            dread2S.Close()
            cmd2S.Dispose()
            tlme.Text = "VOS Kart Tanımları Aktarıldı"
            mesekle(False, "VOS Kartları Aktarıldı")
        Catch ex As Exception
            mesekle(True, "Hata/VOS Kartları :" & Err.Description)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    Sub vostermaktar()
        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()
        Try
            ' Every tbl_vosterm row is copied, in trmad order, with no sbid filter.
            CmdSQL.CommandText = "Select * From tbl_vosterm order by trmad"
            ReadSQL = CmdSQL.ExecuteReader
            Do While ReadSQL.Read
                Call save_vosterm(ReadSQL.Item("trmad").ToString, ReadSQL.Item("trmsub").ToString, ReadSQL.Item("trmtip").ToString, ReadSQL.Item("server").ToString, ReadSQL.Item("katalog").ToString, ReadSQL.Item("srvkulad").ToString, ReadSQL.Item("srvkulsifre").ToString, ReadSQL.Item("onchkod").ToString, ReadSQL.Item("onkrtno").ToString, ReadSQL.Item("trmno").ToString, lblstrcn2.Text)
            Loop
            DB.Close()
            tlme.Text = "VOS TRM Tanımları Aktarıldı"
            mesekle(False, "VOS Tanımları Aktarıldı.")
        Catch ex As Exception
            mesekle(True, "Hata/VOS Tanımları :" & Err.Description)
            DB.Close()
        End Try
    End Sub
    Private Sub btnkasa_Click(sender As System.Object, e As System.EventArgs) Handles btnkasa.Click
        btnkasa.Enabled = False
        If chksud.Checked = False Then
            Call lis_siliverDVR("tbl_ksatan", conyeni1)
            Call lis_siliverDVR("tbl_ksamst", conyeni1)
            Call lis_siliverDVR("tbl_ksadet", conyeni1)
            mesekle(False, "Önceki Kasa Tanımları Temizlendi..")
        End If

        ' Only the tbl_ksatan copy runs here; the balance for each code is computed inside it.
        Call kasatanimaktar()

        tlme.Text = "Tamamlandı."
        btnkasa.Enabled = True
        btnkasa.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Returns the total of giren minus the total of cikan in tbl_ksadet for one ksa_kod, read from
    ''' coneski2. With no As clause the result is Object, and the arithmetic on the shared string
    ''' fields topborcch and topalacakch is late-bound. Sums of 1500 and 400 give 1100.
    ''' </summary>
    Public Function ver_kasadevirrakamDICIN(ByVal kasakod_ As String)
        Try
            cmd4S = New SqlCommand("SELECT sum(giren) as girenler, sum(cikan) as cikanlar FROM tbl_ksadet where ksa_kod = @ksa_kod", coneski2)
            cmd4S.Parameters.AddWithValue("@ksa_kod", kasakod_)
            dread4S = cmd4S.ExecuteReader
            dread4S.Read()
            ' SUM over no matching rows returns NULL, so each total then falls back to "0" and the
            ' result is 0.
            If IsDBNull(dread4S.Item("girenler")) = True Then
                topborcch = "0"
            Else
                topborcch = dread4S.Item("girenler").ToString
            End If
            If IsDBNull(dread4S.Item("cikanlar")) = True Then
                topalacakch = "0"
            Else
                topalacakch = dread4S.Item("cikanlar").ToString
            End If
            dread4S.Close()
            cmd4S.Dispose()
        Catch ex As Exception
            ' Any read error counts as a zero balance, so the code is still saved by the caller
            ' but gets no movement.
            topborcch = "0"
            topalacakch = "0"
            dread4S.Close()
            cmd4S.Dispose()

        End Try

        ' rakamkontrol's result decides whether each total is kept; a False result resets it to
        ' "0". The later mm = 0 test compares against the same value, because False converts to 0.
        mm = rakamkontrol(topborcch, False)
        If mm = False Then
            topborcch = "0"
        End If
        mm = rakamkontrol(topalacakch, False)
        If mm = 0 Then
            topalacakch = "0"
        End If

        Return (topborcch * 1) - (topalacakch * 1)
    End Function
    Sub kasatanimaktar()
        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()
        Try
            ' All tbl_ksatan rows are read in ksa_kod order with no sbid filter.
            CmdSQL.CommandText = "Select * From tbl_ksatan order by ksa_kod"
            ReadSQL = CmdSQL.ExecuteReader
            Do While ReadSQL.Read
                ' This runs while ReadSQL is open on DB, and the balance query goes through
                ' coneski2 with cmd4S/dread4S, so the outer reader is not disturbed.
                gelenkasarakami = ver_kasadevirrakamDICIN(ReadSQL.Item("ksa_kod").ToString)
                Call save_ksatan(ReadSQL.Item("ksa_id").ToString, ReadSQL.Item("ksa_kod").ToString, ReadSQL.Item("doviz").ToString, ReadSQL.Item("girismkb").ToString, ReadSQL.Item("markasa").ToString, ReadSQL.Item("vrdkasa").ToString, lblstrcn2.Text)
                ' Only a positive result writes a movement, with the amount as the sixth argument
                ' and 0 as the seventh. A zero or negative result, such as 1500 in and 2000 out
                ' giving -500, saves only the definition.
                If gelenkasarakami * 1 > 0 Then
                    Call xkasahrkDVR(ReadSQL.Item("ksa_kod").ToString, dttarih.Value.ToShortDateString & " 00:01", belgenoolustur(), "DVR", "Devir", gelenkasarakami, 0, txtdaciklama.Text, "Devir", "0", "0", "Devir", "00001", sidolustur(), "TL", "1", "1", "0", "0", lblstrcn2.Text)
                End If
            Loop
            DB.Close()
            tlme.Text = "Kasa Tanımları Aktarıldı"
            mesekle(False, "Kasa Tanımları Aktarıldı.")
        Catch ex As Exception
            mesekle(True, "Hata/Kasa Tanımları :" & Err.Description)
            DB.Close()
        End Try
    End Sub

    Private Sub btnchk_Click(sender As System.Object, e As System.EventArgs) Handles btnchk.Click
        btnchk.Enabled = False
        ' With chksud unchecked, the six target tables go to lis_siliverDVR on conyeni1 before any
        ' copy; with it checked, that call is skipped.
        If chksud.Checked = False Then
            Call lis_siliverDVR("tbl_chgrp", conyeni1)
            Call lis_siliverDVR("tbl_chsnf", conyeni1)
            Call lis_siliverDVR("tbl_chmst", conyeni1)
            Call lis_siliverDVR("tbl_chplaka", conyeni1)
            Call lis_siliverDVR("tbl_chhrk", conyeni1)
            Call lis_siliverDVR("tbl_chhdt", conyeni1)
            mesekle(False, "Önceki C/H.Aktarımları Temizlendi..")
        End If
        ' The five copy routines run in this fixed sequence. chhareketleriyaz comes last and is
        ' skipped when chk_chnohark is checked.
        Call chkgrupaktar()
        Call chksnfaktar()
        Call chplakaaktar()
        Call chkartaktar1()
        Call chkartaktar2()
        If chk_chnohark.Checked = False Then
            Call chhareketleriyaz()
        End If
        tlme.Text = "C/H Tamamlandı."
        btnchk.Enabled = True
        btnchk.ForeColor = Color.Red
        ' chk_chnohark also turns red after the run, whether or not chhareketleriyaz was called.
        chk_chnohark.ForeColor = Color.Red

    End Sub

End Class
