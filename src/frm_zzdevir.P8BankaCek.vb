' Copies bank groups and open cheques and notes from a source database into a target database
' under the owner 'Devir', and also provides insert routines for bank accounts and bank movements.
' The read loops open the source through lblstrCN.Text, filter rows by the branch number in
' txtsubeno, and call an insert routine for each row against the target connection in
' lblSTRCNP8.Text. Each insert routine splices numbers into the SQL text, binds text as
' parameters, runs on its own connection and command pair, and on error closes that connection and
' rethrows. The SQL text lives in form fields such as strSql and strb1, and the reader lives in
' DB, CmdSQL and ReadSQL, so two of these routines running at once would overwrite each other's
' state.
Imports System.Data.SqlServerCe
Imports System.Net.Mail
Imports System.Data.SqlClient
Partial Public Class frm_zzdevir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds a text parameter and turns Nothing into an empty string, so a missing value is stored
    ''' as '' rather than left unbound.
    ''' </summary>
    Private Sub parametreEkle(komut As SqlCommand, ad As String, deger As String)
        komut.Parameters.AddWithValue(ad, If(deger, ""))
    End Sub

    ''' <summary>
    ''' Inserts one carried-over bank movement into tbl_bnkdet on the given connection. Text fields
    ''' are cut to the limits below and bound, and dates are converted with SQL Server style 103,
    ''' which reads day/month/year. The posbelgeid column gets the current month number, and ksa_kod
    ''' is always 0. The prjkod_ argument does not appear in the statement.
    ''' </summary>
    Public Sub ekle_devirbnkdetay(hsp_kod_ As String, tarih_ As String, belgeno_ As String, aciklama_ As String, borc_ As String, alacak_ As String, islemtur_ As String, doviz_ As String, dovizalkur_ As String, dovizsatkur_ As String, vrdno_ As String, karsitur_ As String, karsikod_ As String, belgeid_ As String, referansno_ As String, sayisalmrs As String, kmsyn_ As String, poshareketmi_ As Integer, posvade_ As String, prjkod_ As String, konnektSTR_ As String, karsikisakod_ As String, sbidd_ As String)
        ' Len of Nothing is 0 in VB, so a missing value skips truncation and later becomes '' in
        ' parametreEkle. A 35-character account code keeps its first 30 characters.
        If Len(hsp_kod_) > 30 Then hsp_kod_ = hsp_kod_.Substring(0, 30)
        If Len(belgeno_) > 20 Then belgeno_ = belgeno_.Substring(0, 20)
        If Len(aciklama_) > 80 Then aciklama_ = aciklama_.Substring(0, 80)
        If Len(islemtur_) > 20 Then islemtur_ = islemtur_.Substring(0, 20)
        If Len(karsikisakod_) > 20 Then karsikisakod_ = karsikisakod_.Substring(0, 20)

        If Len(doviz_) > 10 Then doviz_ = doviz_.Substring(0, 10)
        If Len(vrdno_) > 30 Then vrdno_ = vrdno_.Substring(0, 30)
        If Len(karsitur_) > 30 Then karsitur_ = karsitur_.Substring(0, 30)
        If Len(karsikod_) > 30 Then karsikod_ = karsikod_.Substring(0, 30)
        If Len(belgeid_) > 30 Then belgeid_ = belgeid_.Substring(0, 30)

        strb1 = "INSERT INTO [tbl_bnkdet] ([hsp_kod],[tarih],[belgeno],[aciklama],[borc],[alacak],[islemtur],[doviz],[dovizalkur],[dovizsatkur],[vrdno],[karsitur],[karsikod],[belgeid],[bi_crt],[sahip],[referansno],[poskod],[posbelgeid],[sbid],[mrsid],[kmsyn],[poshrk],[ksa_kod]) VALUES "
        ' Numbers are spliced into the SQL text, not bound. x * 1 converts the string using the
        ' current culture, and Str writes it back with a period. Under a comma-decimal culture
        ' "1234,5" becomes " 1234.5", and Trim drops the leading space. This runs before the Try,
        ' so a non-numeric amount throws to the caller before the connection opens. Values are
        ' positional and must keep the order of the column list in strb1.
        strSql = strb1 + " (@hsp_kod, convert(datetime,@tarih,103) , @belgeno,@aciklama, " + Trim(Str(borc_ * 1)) + " , " + Trim(Str(alacak_ * 1)) + " ,@islemtur,@doviz, " + Trim(Str(dovizalkur_ * 1)) + " , " + Trim(Str(dovizsatkur_ * 1)) + " ,@vrdno,@karsitur,@karsikod,@belgeid, convert(datetime,@posvade,103), 'Devir',@referansno,@karsikisakod,'" & Date.Today.Month.ToString & "', " + Trim(Str(sbidd_ * 1)) + " , " + Trim(Str(sayisalmrs * 1)) + " , " + Trim(Str(kmsyn_ * 1)) + " , " & Trim(Str(poshareketmi_ * 1)) & ",0)"
        Try
            ' Uses DBINP4 and cmdINP4 rather than DB and CmdSQL, so a caller can keep a reader
            ' open on DB while this insert runs.
            DBINP4.ConnectionString = konnektSTR_
            cmdINP4.Connection = DBINP4
            DBINP4.Open()
            cmdINP4.CommandText = strSql
            cmdINP4.Parameters.Clear()
            parametreEkle(cmdINP4, "@hsp_kod", hsp_kod_)
            parametreEkle(cmdINP4, "@tarih", tarih_)
            parametreEkle(cmdINP4, "@belgeno", belgeno_)
            parametreEkle(cmdINP4, "@aciklama", aciklama_)
            parametreEkle(cmdINP4, "@islemtur", islemtur_)
            parametreEkle(cmdINP4, "@doviz", doviz_)
            parametreEkle(cmdINP4, "@vrdno", vrdno_)
            parametreEkle(cmdINP4, "@karsitur", karsitur_)
            parametreEkle(cmdINP4, "@karsikod", karsikod_)
            parametreEkle(cmdINP4, "@belgeid", belgeid_)
            parametreEkle(cmdINP4, "@posvade", posvade_)
            parametreEkle(cmdINP4, "@referansno", referansno_)
            parametreEkle(cmdINP4, "@karsikisakod", karsikisakod_)
            cmdINP4.ExecuteNonQuery()
            DBINP4.Close()
        Catch ex As Exception
            ' Closes before rethrowing so the shared connection object can be opened again on the
            ' next call. The caller decides how to report the error.
            DBINP4.Close()
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one bank account into tbl_bnkhsp. The balance is spliced in as a number, sonislemtar
    ''' and hsp_crt both get today's date, kesideyer gets the city, and the eight flags from eftizin
    ''' to shplik are all set to 1. pos_bakiye starts at 0. Only hsp_kod is truncated, at 30
    ''' characters.
    ''' </summary>
    Public Sub ekle_devirbankahesap(bnk_grp_ As String, hsp_kod_ As String, hsp_no_ As String, hsp_ad_ As String, hesaptur_ As String, aciklama_ As String, hsp_ozel1_ As String, hsp_ozel2_ As String, subead_ As String, subetel1_ As String, subedahili1_ As String, subetel2_ As String, subedahili2_ As String, subeaciklama_ As String, dovizad_ As String, sehir_ As String, prjkod_ As String, prjtxt_ As String, bakiye_ As String, konnektSTR_ As String, sbidd_ As String)
        If Len(hsp_kod_) > 30 Then hsp_kod_ = hsp_kod_.Substring(0, 30)

        strb2 = "INSERT INTO [tbl_bnkhsp] ([bnk_grp],[hsp_kod],[hsp_no],[hsp_ad],[hesaptur],[aciklama],[hsp_ozel1],[hsp_ozel2],[subead],[subetel1],[subedahili1],[subetel2],[subedahili2],[subeaciklama],[dovizad],[hsp_bakiye],[sonislemtar],[hsp_crt],[sahip],[kesideyer],[eftizin],[vrmizin],[posizin],[ksatrn],[cektks],[ftrcek],[webary],[shplik],[sbid],[pos_bakiye],[prjkod],[prjtxt]) VALUES "
        Try

            ' Unlike the other insert routines, this string is built inside the Try, so a
            ' non-numeric balance or branch id goes through the Catch and is rethrown.
            ' ToShortDateString follows the current culture, and style 103 accepts it only if that
            ' culture writes day/month/year.
            strSql = strb2 + " (@bnk_grp,@hsp_kod,@hsp_no,@hsp_ad,@hesaptur,@aciklama,@hsp_ozel1,@hsp_ozel2,@subead,@subetel1,@subedahili1,@subetel2,@subedahili2,@subeaciklama,@dovizad, " + Trim(Str(bakiye_ * 1)) + ", convert(datetime,'" & Date.Today.ToShortDateString & "',103) , convert(datetime,'" & Date.Today.ToShortDateString & "',103) , 'Devir',@sehir,1,1,1,1,1,1,1,1," + Trim(Str(sbidd_ * 1)) + ",0,@prjkod,@prjtxt)"
            DBIND6.ConnectionString = konnektSTR_
            cmdIND6.Connection = DBIND6
            DBIND6.Open()
            cmdIND6.CommandText = strSql
            cmdIND6.Parameters.Clear()
            parametreEkle(cmdIND6, "@bnk_grp", bnk_grp_)
            parametreEkle(cmdIND6, "@hsp_kod", hsp_kod_)
            parametreEkle(cmdIND6, "@hsp_no", hsp_no_)
            parametreEkle(cmdIND6, "@hsp_ad", hsp_ad_)
            parametreEkle(cmdIND6, "@hesaptur", hesaptur_)
            parametreEkle(cmdIND6, "@aciklama", aciklama_)
            parametreEkle(cmdIND6, "@hsp_ozel1", hsp_ozel1_)
            parametreEkle(cmdIND6, "@hsp_ozel2", hsp_ozel2_)
            parametreEkle(cmdIND6, "@subead", subead_)
            parametreEkle(cmdIND6, "@subetel1", subetel1_)
            parametreEkle(cmdIND6, "@subedahili1", subedahili1_)
            parametreEkle(cmdIND6, "@subetel2", subetel2_)
            parametreEkle(cmdIND6, "@subedahili2", subedahili2_)
            parametreEkle(cmdIND6, "@subeaciklama", subeaciklama_)
            parametreEkle(cmdIND6, "@dovizad", dovizad_)
            parametreEkle(cmdIND6, "@sehir", sehir_)
            parametreEkle(cmdIND6, "@prjkod", prjkod_)
            parametreEkle(cmdIND6, "@prjtxt", prjtxt_)
            cmdIND6.ExecuteNonQuery()
            DBIND6.Close()
        Catch ex As Exception
            DBIND6.Close()
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Copies every bank group of the branch in txtsubeno from the source into the target. Every
    ''' copied group is written with type "Pos Hesabı" and branch id 1, whatever the source branch
    ''' was.
    ''' </summary>
    Public Sub P8bnkgrupaktar()
        Try
            ' BNKGRUPLAR
            DB.ConnectionString = lblstrCN.Text
            CmdSQL.Connection = DB
            DB.Open()

            ' The branch number goes through the same numeric conversion as the amounts, so a
            ' non-numeric branch number throws here and is reported by the Catch before any row is
            ' read.
            CmdSQL.CommandText = "Select * From tbl_bnkgrp where sbid =" + Trim(Str(txtsubeno.Text * 1)) + " order by bnk_grp"
            ReadSQL = CmdSQL.ExecuteReader()

            ' The reader stays open on DB while each insert runs on DBINF1. There is no
            ' transaction, so if a row fails, the groups already inserted stay in the target and
            ' the remaining rows are skipped.
            Do While (ReadSQL.Read())
                Call ekle_devirbnkgrp(ReadSQL("bnk_grp").ToString(), ReadSQL("dovizad").ToString(), "Pos Hesabı", lblSTRCNP8.Text, "1")
            Loop
            DB.Close()
            tlme.Text = "BNK.Gruplar Aktarıldı"
            Call mesekle(False, "Banka Grupları Aktarıldı.")
        Catch ex As Exception
            ' Err.Description holds the message of the caught exception, including one rethrown by
            ' ekle_devirbnkgrp. Closing DB also ends the open reader.
            Call mesekle(True, "Hata/BNK Grupları :" + Err.Description)
            DB.Close()

        End Try
    End Sub
    ''' <summary>
    ''' Inserts one bank group into tbl_bnkgrp. The id comes from sidolustur, aciklama holds today's
    ''' short date as text, and grp_crt holds the same date converted with style 103. maxuye and
    ''' uyes both start at 0.
    ''' </summary>
    Public Sub ekle_devirbnkgrp(bnk_grp_ As String, dovizad_ As String, hesaptur_ As String, konnektSTR_ As String, sbidd_ As String)

        strb3 = "INSERT INTO [tbl_bnkgrp] ([bnkgrp_id],[bnk_grp],[maxuye],[aciklama],[dovizad],[hesaptur],[uyes],[grp_crt],[sahip],[sbid]) VALUES "
        ' Built before the Try, so a non-numeric sbidd_ throws before DBINF1 is opened.
        strSql = strb3 + " ('" & sidolustur() & "',@bnk_grp, 0,'" & Date.Today.ToShortDateString & "',@dovizad,@hesaptur, 0, convert(datetime,'" & Date.Today.ToShortDateString & "',103) , '" & "Devir" & "', " & Trim(Str(sbidd_ * 1)) & ")"
        Try
            DBINF1.ConnectionString = konnektSTR_
            cmdINF1.Connection = DBINF1
            DBINF1.Open()
            cmdINF1.CommandText = strSql
            cmdINF1.Parameters.Clear()
            parametreEkle(cmdINF1, "@bnk_grp", bnk_grp_)
            parametreEkle(cmdINF1, "@dovizad", dovizad_)
            parametreEkle(cmdINF1, "@hesaptur", hesaptur_)
            cmdINF1.ExecuteNonQuery()
            DBINF1.Close()
        Catch ex As Exception
            DBINF1.Close()
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Runs the cheque and note transfer on the UI thread. The button stays disabled for the whole
    ''' run, and the click handler does not return until the run ends. The detail table name is
    ''' passed to delete_tabloKomp before the master table, against the target connection.
    ''' P8cekler1aktar catches its own errors, so the status text is overwritten with "Tamamlandı"
    ''' and the button turns red even when the transfer failed.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Button7.Enabled = False
        delete_tabloKomp("tbl_ycekdet", lblSTRCNP8.Text)
        delete_tabloKomp("tbl_ycekmst", lblSTRCNP8.Text)
        Call P8cekler1aktar()
        tlme.Text = "Çek-Senet Tamamlandı."
        Button7.Enabled = True
        Button7.ForeColor = Color.Red

    End Sub
    ''' <summary>
    ''' For each cheque or note of the branch in one of the four listed states, the master row is
    ''' inserted into the target first, then its movements are copied through P8cekhareketleriaktar
    ''' with the same cek_id.
    ''' </summary>
    Public Sub P8cekler1aktar()
        Try
            ' tbl_ycekmst  tbl_ycekdet
            ' siciller aktarılmış olması gerekir.
            DB.ConnectionString = lblstrCN.Text
            CmdSQL.Connection = DB
            DB.Open()

            ' Çek Tutsr portföy verilen yeni takaed edilmişse tbl_ycekmst   takasta 
            CmdSQL.CommandText = "Select * From tbl_ycekmst where sbid =" + Trim(Str(txtsubeno.Text * 1)) + " and (cek_tur ='Portföy' or " & _
                " cek_tur ='Verilen Yeni' or " & _
                " cek_tur ='VRY -Verilen Yeni' or" & _
                " cek_tur ='Takasta')"
            ReadSQL = CmdSQL.ExecuteReader()

            Do While (ReadSQL.Read())
                gelcekturu = ReadSQL("cek_tur").ToString()
                ' Yeni cek-senet form ana tabloya kayıt ediliyor.
                Call save_yenicek(ReadSQL("cek_id").ToString(), gelcekturu, ReadSQL("banka").ToString(), ReadSQL("sube").ToString(), ReadSQL("hesapno").ToString(), ReadSQL("cekno").ToString(), ReadSQL("kesideyer").ToString(), ReadSQL("vadetarihi").ToString().Substring(0, 10), ReadSQL("ceksahibi").ToString(), ReadSQL("tutar").ToString(), "TL", ReadSQL("ch_ad").ToString(), ReadSQL("ch_kod").ToString(), ReadSQL("tarih").ToString().Substring(0, 16), ReadSQL("aciklama").ToString(), ReadSQL("ozelkod1").ToString(), ReadSQL("ozelkod2").ToString(), "1", "1", ReadSQL("rp1").ToString(), ReadSQL("rp2").ToString(), "Devir", "1", False, lblSTRCNP8.Text, "0", 1)
                ' Yeni hareketler kayıt ediliyor.
                Call P8cekhareketleriaktar(ReadSQL("cek_id").ToString())
            Loop
            DB.Close()
            tlme.Text = "Çekler Aktarıldı"

            Call mesekle(False, "ÇEK-SENET Aktarıldı.")

        Catch ex As Exception
            Call mesekle(True, "Hata/ÇEK-SENET :" + Err.Description)
            DB.Close()

        End Try
    End Sub
    ''' <summary>
    ''' Inserts one cheque or note into tbl_ycekmst. tutar_ is written to both tutar and kalan, with
    ''' odenen set to 0. For example, "1500" stores tutar 1500, odenen 0 and kalan 1500, so the item
    ''' starts fully outstanding. The ext1 to ext5 columns are set to 0.
    ''' </summary>
    Public Sub save_yenicek(cek_id_ As String, cek_tur_ As String, banka_ As String, sube_ As String, hesapno_ As String, cekno_ As String, kesideyer_ As String, vadetarihi_ As String, ceksahibi_ As String, tutar_ As String, doviz_ As String, ch_ad_ As String, ch_kod_ As String, ISLM_TARIH_ As String, aciklama_ As String, ozelkod1_ As String, ozelkod2_ As String, dovizalkur_ As String, dovizsatkur_ As String, rp1_ As String, rp2_ As String, kullanici_ As String, subeno_ As String, mesajvarmi_ As Boolean, konnektSTR_ As String, takashesap_ As String, A_ As String)
        If Len(hesapno_) > 30 Then hesapno_ = hesapno_.Substring(0, 30)
        scekst = "INSERT INTO [tbl_ycekmst] ([cek_id],[cek_tur],[banka],[sube],[hesapno],[cekno],[kesideyer],[vadetarihi],[ceksahibi],[tutar],[doviz],[ch_ad],[ch_kod],[tarih],[aciklama],[ozelkod1],[ozelkod2],[dovizalkur],[dovizsatkur],[odenen],[kalan],[cek_crt],[sahip],[sbid],[rp1],[rp2],[tkshsp],[ext1],[ext2],[ext3],[ext4],[ext5]) VALUES "
        ' islem tarihi formda date.today.to short date yapıyoruz. 
        strSql = scekst + " (@cek_id,@cek_tur,@banka,@sube,@hesapno,@cekno,@kesideyer, convert(datetime,@vadetarihi,103) , @ceksahibi, " + Trim(Str(tutar_ * 1)) + " ,@doviz,@ch_ad,@ch_kod, convert(datetime,@islm_tarih,103) , @aciklama,@ozelkod1,@ozelkod2, " + Trim(Str(dovizalkur_ * 1)) + " , " + Trim(Str(dovizsatkur_ * 1)) + " , 0," + Trim(Str(tutar_ * 1)) + " , convert(datetime,@islm_tarih,103) , @kullanici, " + Trim(Str(subeno_ * 1)) + " ,@rp1,@rp2,@takashesap,0,0,0,0,0)"
        Try
            DBR1.ConnectionString = konnektSTR_
            CmdSqlR1.Connection = DBR1
            DBR1.Open()
            CmdSqlR1.CommandText = strSql
            CmdSqlR1.Parameters.Clear()
            parametreEkle(CmdSqlR1, "@cek_id", cek_id_)
            parametreEkle(CmdSqlR1, "@cek_tur", cek_tur_)
            parametreEkle(CmdSqlR1, "@banka", banka_)
            parametreEkle(CmdSqlR1, "@sube", sube_)
            parametreEkle(CmdSqlR1, "@hesapno", hesapno_)
            parametreEkle(CmdSqlR1, "@cekno", cekno_)
            parametreEkle(CmdSqlR1, "@kesideyer", kesideyer_)
            parametreEkle(CmdSqlR1, "@vadetarihi", vadetarihi_)
            parametreEkle(CmdSqlR1, "@ceksahibi", ceksahibi_)
            parametreEkle(CmdSqlR1, "@doviz", doviz_)
            parametreEkle(CmdSqlR1, "@ch_ad", ch_ad_)
            parametreEkle(CmdSqlR1, "@ch_kod", ch_kod_)
            parametreEkle(CmdSqlR1, "@islm_tarih", ISLM_TARIH_)
            parametreEkle(CmdSqlR1, "@aciklama", aciklama_)
            parametreEkle(CmdSqlR1, "@ozelkod1", ozelkod1_)
            parametreEkle(CmdSqlR1, "@ozelkod2", ozelkod2_)
            parametreEkle(CmdSqlR1, "@kullanici", kullanici_)
            parametreEkle(CmdSqlR1, "@rp1", rp1_)
            parametreEkle(CmdSqlR1, "@rp2", rp2_)
            parametreEkle(CmdSqlR1, "@takashesap", takashesap_)
            CmdSqlR1.ExecuteNonQuery()
            DBR1.Close()


        Catch ex As Exception
            ' Closes DBR1 and rethrows, so the calling loop in P8cekler1aktar stops and reports
            ' the error through mesekle.
            DBR1.Close()
            Throw
        End Try

    End Sub
End Class
