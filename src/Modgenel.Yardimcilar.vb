Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Text

Partial Module Modgenel
    ''' <summary>
    ''' Shared commands and readers of the forms. The S pair runs on conS, the R pair on conR;
    ''' cmd2/dread2 and cmd3/dread3 run on whichever connection the form gives them. A form must
    ''' close the reader before it uses the same pair again.
    ''' </summary>
    Public cmd2S As SqlCommand
    Public dread2S As SqlDataReader
    Public cmd3S As SqlCommand
    Public dread3S As SqlDataReader
    Public cmd2 As SqlCommand
    Public dread2 As SqlDataReader
    Public cmd3 As SqlCommand
    Public dread3 As SqlDataReader
    Public cmd2R As SqlCommand
    Public dread2R As SqlDataReader
    Public cmd3R As SqlCommand
    Public dread3R As SqlDataReader
    Public dreadR1 As SqlDataReader
    Public cmdDEL As SqlCommand
    Public cmdDELa As SqlCommand
    ''' <summary>
    ''' mm: result of rakamkontrol / kartsecilimi (1 = valid or selected, 0 = not) or a counter.
    ''' ans: the answer of the last MsgBox question.
    ''' </summary>
    Public mm As Integer
    Public ans As MsgBoxResult
    Public sqlex As String
    Public islemtarih As String
    Public strnumber As String
    ''' <summary>
    ''' The text of the node picked in a list form's tree (group, period, cash box …).
    ''' </summary>
    Public sclianahtar As String
    ''' <summary>
    ''' Window size, place and state of a list form, read from the registry when it opens.
    ''' </summary>
    Public widdd, heiii, toppp, lefff, lsavarmi As String
    ''' <summary>
    ''' Stock, unit price and quantity that a cash or cheque movement carries to the account line.
    ''' </summary>
    Public yanbfiyat, yanmiktar, yanstok As String
    ''' <summary>
    ''' Project code and accounting code of a card; "XR" marks a card whose movements are also
    ''' posted to the stock named by xr_muhkod.
    ''' </summary>
    Public xr_prkod, xr_muhkod As String

    ''' <summary>
    ''' The routines below that write open their own connection on MDI1.lblstrCN (or the string
    ''' they are handed), so a reader the form has open on conS does not stand in their way.
    ''' </summary>
    Private DBIK1 As New SqlConnection
    Private DBIK2 As New SqlConnection
    Private cmdIK1 As New SqlCommand
    Private cmdIK2 As New SqlCommand
    Private k1sql As String
    Private sid_sayac As Integer

    ''' <summary>
    ''' The connection and command objects of the module's save routines only get their
    ''' ConnectionString and Connection set when a routine runs, so they are made here, once,
    ''' before the module is first used. conAC is the PETGEN master connection baglantiSTART opens.
    ''' </summary>
    Sub New()
        Randomize()
        conAC = New OleDb.OleDbConnection
        DBRPA1 = New SqlConnection : DBRPA2 = New SqlConnection : DBRPA3 = New SqlConnection
        cmdRPA1 = New SqlCommand : cmdRPA2 = New SqlCommand : cmdRPA3 = New SqlCommand
        DBIE2 = New SqlConnection : DBIE3 = New SqlConnection : DBIE4 = New SqlConnection
        DBIE5 = New SqlConnection : DBIE6 = New SqlConnection : DBIE7 = New SqlConnection : DBIE8 = New SqlConnection
        cmdIE2 = New SqlCommand : cmdIE3 = New SqlCommand : cmdIE4 = New SqlCommand
        cmdIE5 = New SqlCommand : cmdIE6 = New SqlCommand : cmdIE7 = New SqlCommand : cmdIE8 = New SqlCommand
        DBIA1 = New SqlConnection : DBIA2 = New SqlConnection : DBIA3 = New SqlConnection : DBIA4 = New SqlConnection
        DBIA5 = New SqlConnection : DBIA6 = New SqlConnection : DBIA7 = New SqlConnection : DBIA8 = New SqlConnection : DBIA9 = New SqlConnection
        cmdIA1 = New SqlCommand : cmdIA2 = New SqlCommand : cmdIA3 = New SqlCommand : cmdIA4 = New SqlCommand
        cmdIA5 = New SqlCommand : cmdIA6 = New SqlCommand : cmdIA7 = New SqlCommand : cmdIA8 = New SqlCommand : cmdIA9 = New SqlCommand
        DBIP1 = New SqlConnection : DBIP2 = New SqlConnection : DBIP3 = New SqlConnection
        cmdIP1 = New SqlCommand : cmdIP2 = New SqlCommand : cmdIP3 = New SqlCommand
    End Sub

    Private Sub prmK(ByVal cmd_ As SqlCommand, ByVal ad_ As String, ByVal deger_ As Object)
        If deger_ Is Nothing Then deger_ = ""
        cmd_.Parameters.AddWithValue(ad_, deger_)
    End Sub

    ''' <summary>
    ''' An amount read from the database as text, where NULL or blank counts as "0".
    ''' </summary>
    Public Function tutarvey(deger_ As Object) As String
        If IsDBNull(deger_) OrElse Trim(deger_.ToString) = "" Then Return "0"
        Return deger_.ToString
    End Function

    ''' <summary>
    ''' 1 when the text is a number greater than zero, else 0. With mesaj_ the user is told.
    ''' </summary>
    Public Function rakamkontrol(ByVal deger_ As String, Optional ByVal mesaj_ As Boolean = False) As Integer
        rakamkontrol = 0
        If IsNumeric(deger_) Then
            If CDbl(deger_) > 0 Then rakamkontrol = 1
        End If
        If rakamkontrol = 0 And mesaj_ = True Then MsgBox("Geçersiz Rakam !", MsgBoxStyle.Exclamation)
    End Function
    ''' <summary>
    ''' As rakamkontrol, but a negative number passes too; only text that is not a number, or 0,
    ''' gives 0.
    ''' </summary>
    Public Function rakamkontrol_NEg_olabilir(ByVal deger_ As String, Optional ByVal mesaj_ As Boolean = False) As Integer
        rakamkontrol_NEg_olabilir = 0
        If IsNumeric(deger_) Then
            If CDbl(deger_) <> 0 Then rakamkontrol_NEg_olabilir = 1
        End If
        If rakamkontrol_NEg_olabilir = 0 And mesaj_ = True Then MsgBox("Geçersiz Rakam !", MsgBoxStyle.Exclamation)
    End Function

    ''' <summary>
    ''' A new record id: date and time to the millisecond, a counter and a random digit pair, for
    ''' example 261215143005123 + 07 + 41. Callers add their own prefix ("CS", "AIR" …).
    ''' </summary>
    Public Function sidolustur() As String
        sid_sayac = (sid_sayac + 1) Mod 100
        sidolustur = Now.ToString("yyMMddHHmmssfff") & Format(sid_sayac, "00") & Format(Int(Rnd() * 100), "00")
    End Function
    ''' <summary>
    ''' The id of a new shift (vardiya; the market shift puts "M" before it): date and time to the
    ''' second.
    ''' </summary>
    Public Function VRDsidolustur() As String
        VRDsidolustur = Now.ToString("yyMMddHHmmss")
    End Function
    ''' <summary>
    ''' A document number for a slip the user left without one: year, month, day, hour, minute
    ''' and second, for example 261215143005.
    ''' </summary>
    Public Function belgenoolustur() As String
        belgenoolustur = Now.ToString("yyMMddHHmmss")
    End Function

    ''' <summary>
    ''' Empties a report work table (rpr_…, tbl_yzc…) of the company database before a report
    ''' fills it again.
    ''' </summary>
    Public Sub lis_siliver(ByVal tablo_ As String)
        Try
            DBIK1.ConnectionString = MDI1.lblstrCN.Text
            cmdIK1.Connection = DBIK1
            DBIK1.Open()
            cmdIK1.CommandText = "DELETE FROM [" & tablo_.Replace("]", "") & "]"
            cmdIK1.Parameters.Clear()
            cmdIK1.ExecuteNonQuery()
            DBIK1.Close()
        Catch ex As Exception
            xmesaj("DEL " & tablo_, Err.Description, False)
            DBIK1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Empties a table of the target company in a carry-over (devir), on the open connection the
    ''' devir form hands over.
    ''' </summary>
    Public Sub lis_siliverDVR(ByVal tablo_ As String, ByVal konnekt_ As SqlConnection)
        Dim cmdDV As SqlCommand
        Try
            cmdDV = New SqlCommand("DELETE FROM [" & tablo_.Replace("]", "") & "]", konnekt_)
            cmdDV.ExecuteNonQuery()
            cmdDV.Dispose()
        Catch ex As Exception
            xmesaj("DEL " & tablo_, Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Sorts a list by the clicked column. A second click on the same column turns the order
    ''' round when yondegistir_ is set. The column header's Tag ("numeric", "date", "String")
    ''' says how the cells compare; sayisal_ compares as numbers. A column without a Tag
    ''' compares numbers and dates as such when both cells hold one, else as text.
    ''' </summary>
    Public Sub SortMyListView(ByVal lv_ As ListView, ByVal kolon_ As Integer, ByVal sayisal_ As Boolean, ByVal yondegistir_ As Boolean)
        Dim sirala As ListViewSiralayici = TryCast(lv_.ListViewItemSorter, ListViewSiralayici)
        If sirala Is Nothing Then
            sirala = New ListViewSiralayici
            sirala.Artan = True
        ElseIf yondegistir_ = True And sirala.Kolon = kolon_ Then
            sirala.Artan = Not sirala.Artan
        Else
            sirala.Artan = True
        End If
        sirala.Kolon = kolon_
        sirala.Sayisal = sayisal_
        sirala.Tur = ""
        If kolon_ < lv_.Columns.Count Then
            If lv_.Columns(kolon_).Tag IsNot Nothing Then sirala.Tur = lv_.Columns(kolon_).Tag.ToString.ToLower
        End If
        lv_.ListViewItemSorter = sirala
        lv_.Sort()
    End Sub

    ''' <summary>
    ''' An amount in Turkish words for "Yalnız …" on receipts and invoices, for example 1234,5
    ''' gives "BinİkiYüzOtuzDörtTL ElliKr".
    ''' </summary>
    Public Function yaz(ByVal tutar_ As Double) As String
        Dim mutlak As Double = Math.Round(Math.Abs(tutar_), 2)
        Dim lira As Long = CLng(Math.Floor(mutlak))
        Dim kurus As Long = CLng(Math.Round((mutlak - lira) * 100))
        If kurus >= 100 Then lira += 1 : kurus -= 100
        yaz = ""
        If tutar_ < 0 Then yaz = "Eksi"
        If lira = 0 Then
            yaz = yaz & "Sıfır"
        Else
            yaz = yaz & sayiyaz(lira)
        End If
        yaz = yaz & "TL"
        If kurus > 0 Then yaz = yaz & " " & sayiyaz(kurus) & "Kr"
    End Function
    Private Function sayiyaz(ByVal sayi_ As Long) As String
        Dim basamak() As String = {"", "Bin", "Milyon", "Milyar", "Trilyon"}
        Dim sonuc As String = ""
        Dim grup As Integer = 0
        Do While sayi_ > 0 And grup < basamak.Length
            Dim uclu As Integer = CInt(sayi_ Mod 1000)
            If uclu > 0 Then
                If grup = 1 And uclu = 1 Then
                    sonuc = "Bin" & sonuc
                Else
                    sonuc = ucluyaz(uclu) & basamak(grup) & sonuc
                End If
            End If
            sayi_ = sayi_ \ 1000
            grup += 1
        Loop
        Return sonuc
    End Function
    Private Function ucluyaz(ByVal sayi_ As Integer) As String
        Dim birler() As String = {"", "Bir", "İki", "Üç", "Dört", "Beş", "Altı", "Yedi", "Sekiz", "Dokuz"}
        Dim onlar() As String = {"", "On", "Yirmi", "Otuz", "Kırk", "Elli", "Altmış", "Yetmiş", "Seksen", "Doksan"}
        Dim yuz As Integer = sayi_ \ 100
        Dim sonuc As String = ""
        If yuz = 1 Then
            sonuc = "Yüz"
        ElseIf yuz > 1 Then
            sonuc = birler(yuz) & "Yüz"
        End If
        sonuc = sonuc & onlar((sayi_ Mod 100) \ 10) & birler(sayi_ Mod 10)
        Return sonuc
    End Function

    ''' <summary>
    ''' Writes the master row of a cheque or note (tbl_ycekmst) on the connection string given.
    ''' A row already stored under the id is replaced, so an edit rewrites it. A new cheque starts
    ''' with nothing paid (odenen 0, kalan = tutar). int_cekkayit reports 1 or 0.
    ''' </summary>
    Public Sub xceksnt_master(ByVal cek_id_ As String, ByVal cek_tur_ As String, ByVal banka_ As String, ByVal sube_ As String, ByVal hesapno_ As String, ByVal cekno_ As String, ByVal kesideyer_ As String, ByVal vadetarihi_ As String, ByVal ceksahibi_ As String, ByVal tutar_ As String, ByVal ch_ad_ As String, ByVal ch_kod_ As String, ByVal tarih_ As String, ByVal aciklama_ As String, ByVal ozelkod1_ As String, ByVal ozelkod2_ As String, ByVal rp1_ As String, ByVal rp2_ As String, ByVal sbidd_ As Integer, ByVal connSTR_ As String)
        If Len(hesapno_) > 30 Then hesapno_ = hesapno_.Substring(0, 30)
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)
        k1sql = "INSERT INTO [tbl_ycekmst] ([cek_id],[cek_tur],[banka],[sube],[hesapno],[cekno],[kesideyer],[vadetarihi],[ceksahibi],[tutar],[doviz],[ch_ad],[ch_kod],[tarih],[aciklama],[ozelkod1],[ozelkod2],[dovizalkur],[dovizsatkur],[odenen],[kalan],[cek_crt],[sahip],[sbid],[rp1],[rp2],[tkshsp],[ext1],[ext2],[ext3],[ext4],[ext5]) VALUES " &
                "(@cek_id,@cek_tur,@banka,@sube,@hesapno,@cekno,@kesideyer, convert(datetime,@vadetarihi,103), @ceksahibi, @tutar, 'TL', @ch_ad, @ch_kod, convert(datetime,@tarih,103), @aciklama, @ozelkod1, @ozelkod2, 1, 1, 0, @kalan, convert(datetime,@cek_crt,103), @sahip, @sbid, @rp1, @rp2, @tkshsp, 0, 0, 0, 0, 0)"
        Try
            DBIK1.ConnectionString = connSTR_
            cmdIK1.Connection = DBIK1
            DBIK1.Open()
            cmdIK1.CommandText = "DELETE FROM [tbl_ycekmst] WHERE cek_id = @cek_id"
            cmdIK1.Parameters.Clear()
            prmK(cmdIK1, "@cek_id", cek_id_)
            cmdIK1.ExecuteNonQuery()

            cmdIK1.CommandText = k1sql
            cmdIK1.Parameters.Clear()
            prmK(cmdIK1, "@cek_id", cek_id_)
            prmK(cmdIK1, "@cek_tur", cek_tur_)
            prmK(cmdIK1, "@banka", banka_)
            prmK(cmdIK1, "@sube", sube_)
            prmK(cmdIK1, "@hesapno", hesapno_)
            prmK(cmdIK1, "@cekno", cekno_)
            prmK(cmdIK1, "@kesideyer", kesideyer_)
            prmK(cmdIK1, "@vadetarihi", vadetarihi_)
            prmK(cmdIK1, "@ceksahibi", ceksahibi_)
            prmK(cmdIK1, "@tutar", CDbl(tutar_))
            prmK(cmdIK1, "@kalan", CDbl(tutar_))
            prmK(cmdIK1, "@ch_ad", ch_ad_)
            prmK(cmdIK1, "@ch_kod", ch_kod_)
            prmK(cmdIK1, "@tarih", tarih_)
            prmK(cmdIK1, "@aciklama", aciklama_)
            prmK(cmdIK1, "@ozelkod1", ozelkod1_)
            prmK(cmdIK1, "@ozelkod2", ozelkod2_)
            ' The clearing account number the form keeps in ozelkod1 is also the cheque's tkshsp.
            prmK(cmdIK1, "@tkshsp", ozelkod1_)
            prmK(cmdIK1, "@cek_crt", Date.Today.ToShortDateString)
            prmK(cmdIK1, "@sahip", MDI1.lb_kullanici.Text)
            prmK(cmdIK1, "@sbid", sbidd_)
            prmK(cmdIK1, "@rp1", rp1_)
            prmK(cmdIK1, "@rp2", rp2_)
            cmdIK1.ExecuteNonQuery()
            DBIK1.Close()
            int_cekkayit = 1
        Catch ex As Exception
            int_cekkayit = 0
            xmesaj("INS tbl_ycekmst", Err.Description, False)
            DBIK1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Adds one line to a cheque's history (tbl_ycekdet): entry, collection, clearing, endorsement,
    ''' payment, bounce. tutar_arti is money the cheque brought in, tutar_eksi money it paid out.
    ''' With mesajvarmi_ a failure is also shown to the user.
    ''' </summary>
    Public Sub xceksnt_detay(ByVal cek_id_ As String, ByVal cekno_ As String, ByVal tarih_ As String, ByVal islem_ As String, ByVal chunvan_ As String, ByVal chkod_ As String, ByVal aciklama_ As String, ByVal tksbanka_ As String, ByVal tkshspno_ As String, ByVal tksdurum_ As String, ByVal masraf_ As String, ByVal masrafkod_ As String, ByVal odemeyer_ As String, ByVal odemekod_ As String, ByVal tutar_arti_ As String, ByVal tutar_eksi_ As String, ByVal islemid_ As String, ByVal mesajvarmi_ As Boolean, ByVal connSTR_ As String)
        If Len(tkshspno_) > 30 Then tkshspno_ = tkshspno_.Substring(0, 30)
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)
        k1sql = "INSERT INTO [tbl_ycekdet] ([cek_id],[cekno],[tarih],[islem],[chunvan],[chkod],[aciklama],[tksbanka],[tkshspno],[tksdurum],[masraf],[masrafkod],[odemeyer],[odemekod],[tutar_arti],[tutar_eksi],[islemid],[sahip]) VALUES " &
                "(@cek_id, @cekno, convert(datetime, @tarih, 103), @islem, @chunvan, @chkod, @aciklama, @tksbanka, @tkshspno, @tksdurum, @masraf, @masrafkod, @odemeyer, @odemekod, @tutar_arti, @tutar_eksi, @islemid, @sahip)"
        Try
            DBIK1.ConnectionString = connSTR_
            cmdIK1.Connection = DBIK1
            DBIK1.Open()
            cmdIK1.CommandText = k1sql
            cmdIK1.Parameters.Clear()
            prmK(cmdIK1, "@cek_id", cek_id_)
            prmK(cmdIK1, "@cekno", cekno_)
            prmK(cmdIK1, "@tarih", tarih_)
            prmK(cmdIK1, "@islem", islem_)
            prmK(cmdIK1, "@chunvan", chunvan_)
            prmK(cmdIK1, "@chkod", chkod_)
            prmK(cmdIK1, "@aciklama", aciklama_)
            prmK(cmdIK1, "@tksbanka", tksbanka_)
            prmK(cmdIK1, "@tkshspno", tkshspno_)
            prmK(cmdIK1, "@tksdurum", tksdurum_)
            prmK(cmdIK1, "@masraf", CDbl(masraf_))
            prmK(cmdIK1, "@masrafkod", masrafkod_)
            prmK(cmdIK1, "@odemeyer", odemeyer_)
            prmK(cmdIK1, "@odemekod", odemekod_)
            prmK(cmdIK1, "@tutar_arti", CDbl(tutar_arti_))
            prmK(cmdIK1, "@tutar_eksi", CDbl(tutar_eksi_))
            prmK(cmdIK1, "@islemid", islemid_)
            prmK(cmdIK1, "@sahip", MDI1.lb_kullanici.Text)
            cmdIK1.ExecuteNonQuery()
            DBIK1.Close()
        Catch ex As Exception
            xmesaj("INS tbl_ycekdet", Err.Description, False)
            If mesajvarmi_ = True Then MsgBox("Çek Hareketi Kaydedilemedi !" & vbNewLine & Err.Description, MsgBoxStyle.Exclamation)
            DBIK1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' "0" when no cheque or note is stored under the number, else who it came from and when.
    ''' </summary>
    Public Function ceknokontrol(ByVal cekno_ As String) As String
        ceknokontrol = "0"
        Dim cmdCK As SqlCommand = Nothing
        Dim dreadCK As SqlDataReader = Nothing
        Try
            DBIK2.ConnectionString = MDI1.lblstrCN.Text
            DBIK2.Open()
            cmdCK = New SqlCommand("Select * From tbl_ycekmst where cekno = @cekno order by tarih", DBIK2)
            cmdCK.Parameters.AddWithValue("@cekno", cekno_)
            dreadCK = cmdCK.ExecuteReader
            Do While dreadCK.Read
                If ceknokontrol = "0" Then ceknokontrol = ""
                ceknokontrol = ceknokontrol & dreadCK("cek_tur").ToString & " - " & dreadCK("ch_ad").ToString & " - " & dreadCK("banka").ToString & " - " & dreadCK("tarih").ToString & vbNewLine
            Loop
            dreadCK.Close()
            cmdCK.Dispose()
            DBIK2.Close()
        Catch ex As Exception
            xmesaj("SEL tbl_ycekmst", Err.Description, False)
            DBIK2.Close()
        End Try
    End Function

    ''' <summary>
    ''' Adds one cash-box movement (tbl_ksadet) on the current company. giren is money in, cikan
    ''' money out; tlrdger is the amount at the buying rate. krtgncbky is the box's balance after
    ''' this movement, worked out here when the caller passes "0".
    ''' </summary>
    Public Sub xkasahrk(ByVal ksa_kod_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal kkod_ As String, ByVal kadi_ As String, ByVal giren_ As String, ByVal cikan_ As String, ByVal aciklama_ As String, ByVal islemtur_ As String, ByVal vrdno_ As String, ByVal ftrano_ As String, ByVal karsitip_ As String, ByVal karsikod_ As String, ByVal belgeid_ As String, ByVal doviz_ As String, ByVal dovizalkur_ As String, ByVal dovizsatkur_ As String, ByVal islemozelkod_ As String, ByVal krtgncbky_ As String)
        kasahrkyaz(ksa_kod_, tarih_, belgeno_, kkod_, kadi_, giren_, cikan_, aciklama_, islemtur_, vrdno_, ftrano_, karsitip_, karsikod_, belgeid_, doviz_, dovizalkur_, dovizsatkur_, islemozelkod_, krtgncbky_, MDI1.lblstrCN.Text)
    End Sub
    ''' <summary>
    ''' xkasahrk on the company database the carry-over (devir) writes to.
    ''' </summary>
    Public Sub xkasahrkDVR(ByVal ksa_kod_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal kkod_ As String, ByVal kadi_ As String, ByVal giren_ As String, ByVal cikan_ As String, ByVal aciklama_ As String, ByVal islemtur_ As String, ByVal vrdno_ As String, ByVal ftrano_ As String, ByVal karsitip_ As String, ByVal karsikod_ As String, ByVal belgeid_ As String, ByVal doviz_ As String, ByVal dovizalkur_ As String, ByVal dovizsatkur_ As String, ByVal islemozelkod_ As String, ByVal krtgncbky_ As String, ByVal connSTR_ As String)
        kasahrkyaz(ksa_kod_, tarih_, belgeno_, kkod_, kadi_, giren_, cikan_, aciklama_, islemtur_, vrdno_, ftrano_, karsitip_, karsikod_, belgeid_, doviz_, dovizalkur_, dovizsatkur_, islemozelkod_, krtgncbky_, connSTR_)
    End Sub
    Private Sub kasahrkyaz(ByVal ksa_kod_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal kkod_ As String, ByVal kadi_ As String, ByVal giren_ As String, ByVal cikan_ As String, ByVal aciklama_ As String, ByVal islemtur_ As String, ByVal vrdno_ As String, ByVal ftrano_ As String, ByVal karsitip_ As String, ByVal karsikod_ As String, ByVal belgeid_ As String, ByVal doviz_ As String, ByVal dovizalkur_ As String, ByVal dovizsatkur_ As String, ByVal islemozelkod_ As String, ByVal krtgncbky_ As String, ByVal connSTR_ As String)
        Dim dgiren As Double = CDbl(giren_)
        Dim dcikan As Double = CDbl(cikan_)
        Dim dalkur As Double = CDbl(dovizalkur_)
        Dim bakiye As Double = 0
        Dim gunu As String = tarih_
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)
        If Len(kadi_) > 100 Then kadi_ = kadi_.Substring(0, 100)
        ' ksi_crt is the day of the movement, which the cash-box view lists by.
        If Len(gunu) > 10 Then gunu = gunu.Substring(0, 10)
        k1sql = "INSERT INTO [tbl_ksadet] ([ksa_kod],[tarih],[belgeno],[kkod],[kadi],[giren],[cikan],[aciklama],[islemtur],[vrdno],[ftrano],[karsitip],[karsikod],[belgeid],[doviz],[dovizalkur],[dovizsatkur],[tlrdger],[islemozelkod],[krtgncbky],[ksi_crt],[sahip]) VALUES " &
                "(@ksa_kod, convert(datetime,@tarih,103), @belgeno, @kkod, @kadi, @giren, @cikan, @aciklama, @islemtur, @vrdno, @ftrano, @karsitip, @karsikod, @belgeid, @doviz, @dovizalkur, @dovizsatkur, @tlrdger, @islemozelkod, @krtgncbky, convert(datetime,@ksi_crt,103), @sahip)"
        Try
            DBIK2.ConnectionString = connSTR_
            cmdIK2.Connection = DBIK2
            DBIK2.Open()
            If CDbl(krtgncbky_) = 0 Then
                cmdIK2.CommandText = "SELECT sum(giren) as girenler, sum(cikan) as cikanlar FROM tbl_ksadet where ksa_kod = @ksa_kod"
                cmdIK2.Parameters.Clear()
                prmK(cmdIK2, "@ksa_kod", ksa_kod_)
                Dim dreadK As SqlDataReader = cmdIK2.ExecuteReader
                If dreadK.Read Then
                    If Not IsDBNull(dreadK("girenler")) Then bakiye = CDbl(dreadK("girenler"))
                    If Not IsDBNull(dreadK("cikanlar")) Then bakiye = bakiye - CDbl(dreadK("cikanlar"))
                End If
                dreadK.Close()
                bakiye = bakiye + dgiren - dcikan
            Else
                bakiye = CDbl(krtgncbky_)
            End If
            cmdIK2.CommandText = k1sql
            cmdIK2.Parameters.Clear()
            prmK(cmdIK2, "@ksa_kod", ksa_kod_)
            prmK(cmdIK2, "@tarih", tarih_)
            prmK(cmdIK2, "@belgeno", belgeno_)
            prmK(cmdIK2, "@kkod", kkod_)
            prmK(cmdIK2, "@kadi", kadi_)
            prmK(cmdIK2, "@giren", dgiren)
            prmK(cmdIK2, "@cikan", dcikan)
            prmK(cmdIK2, "@aciklama", aciklama_)
            prmK(cmdIK2, "@islemtur", islemtur_)
            prmK(cmdIK2, "@vrdno", vrdno_)
            prmK(cmdIK2, "@ftrano", ftrano_)
            prmK(cmdIK2, "@karsitip", karsitip_)
            prmK(cmdIK2, "@karsikod", karsikod_)
            prmK(cmdIK2, "@belgeid", belgeid_)
            prmK(cmdIK2, "@doviz", doviz_)
            prmK(cmdIK2, "@dovizalkur", dalkur)
            prmK(cmdIK2, "@dovizsatkur", CDbl(dovizsatkur_))
            prmK(cmdIK2, "@tlrdger", (dgiren + dcikan) * dalkur)
            prmK(cmdIK2, "@islemozelkod", islemozelkod_)
            prmK(cmdIK2, "@krtgncbky", bakiye)
            prmK(cmdIK2, "@ksi_crt", gunu)
            prmK(cmdIK2, "@sahip", MDI1.lb_kullanici.Text)
            cmdIK2.ExecuteNonQuery()
            DBIK2.Close()
        Catch ex As Exception
            xmesaj("INS tbl_ksadet", Err.Description, False)
            DBIK2.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the last purchase of a merchandise stock from a supplier (tbl_emtted): the row of
    ''' the stock and supplier in this branch gets the invoice date and unit price, or is added.
    ''' </summary>
    Public Sub xemt_tedarikci(ByVal stk_kod_ As String, ByVal chkod_ As String, ByVal chad_ As String, ByVal birimfiyat_ As String, ByVal belgeid_ As String)
        tedarikciyaz("tbl_emtted", stk_kod_, chkod_, chad_, birimfiyat_, belgeid_)
    End Sub
    ''' <summary>
    ''' As xemt_tedarikci, for a fuel stock (tbl_akrted).
    ''' </summary>
    Public Sub xakar_tedarikci(ByVal stk_kod_ As String, ByVal chkod_ As String, ByVal chad_ As String, ByVal birimfiyat_ As String, ByVal belgeid_ As String)
        tedarikciyaz("tbl_akrted", stk_kod_, chkod_, chad_, birimfiyat_, belgeid_)
    End Sub
    Private Sub tedarikciyaz(ByVal tablo_ As String, ByVal stk_kod_ As String, ByVal chkod_ As String, ByVal chad_ As String, ByVal birimfiyat_ As String, ByVal belgeid_ As String)
        Dim sayi As Integer
        Try
            DBIK1.ConnectionString = MDI1.lblstrCN.Text
            cmdIK1.Connection = DBIK1
            DBIK1.Open()
            ' tedtel holds the date and tedgsm the unit price; the stock cards list them so.
            cmdIK1.CommandText = "UPDATE [" & tablo_ & "] SET tedad = @tedad, tedtel = @tedtel, tedgsm = @tedgsm, belgeid = @belgeid WHERE stk_kod = @stk_kod and tedkod = @tedkod and sbid = @sbid"
            cmdIK1.Parameters.Clear()
            prmK(cmdIK1, "@tedad", chad_)
            prmK(cmdIK1, "@tedtel", Date.Today.ToShortDateString)
            prmK(cmdIK1, "@tedgsm", CDbl(birimfiyat_))
            prmK(cmdIK1, "@belgeid", belgeid_)
            prmK(cmdIK1, "@stk_kod", stk_kod_)
            prmK(cmdIK1, "@tedkod", chkod_)
            prmK(cmdIK1, "@sbid", CInt(MDI1.lb_sube.Text * 1))
            sayi = cmdIK1.ExecuteNonQuery()
            If sayi = 0 Then
                cmdIK1.CommandText = "INSERT INTO [" & tablo_ & "] ([stk_kod],[tedkod],[tedad],[tedtel],[tedgsm],[belgeid],[sahip],[sbid]) VALUES (@stk_kod, @tedkod, @tedad, @tedtel, @tedgsm, @belgeid, @sahip, @sbid)"
                prmK(cmdIK1, "@sahip", MDI1.lb_kullanici.Text)
                cmdIK1.ExecuteNonQuery()
            End If
            DBIK1.Close()
        Catch ex As Exception
            xmesaj("INS " & tablo_, Err.Description, False)
            DBIK1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' The header of a depot-to-depot transfer (tbl_emtdptrn); its lines are stock movements
    ''' whose karsikod is belgeid_.
    ''' </summary>
    Public Sub xemt_deprtrns(ByVal gnddpo_ As String, ByVal alndpo_ As String, ByVal tarih_ As String, ByVal belgeno_ As String, ByVal prsad_ As String, ByVal belgeid_ As String)
        Try
            DBIK1.ConnectionString = MDI1.lblstrCN.Text
            cmdIK1.Connection = DBIK1
            DBIK1.Open()
            cmdIK1.CommandText = "INSERT INTO [tbl_emtdptrn] ([tarih],[belgeno],[gnddpo],[alndpo],[prsad],[belgeid],[sahip],[sbid]) VALUES (convert(datetime,@tarih,103), @belgeno, @gnddpo, @alndpo, @prsad, @belgeid, @sahip, @sbid)"
            cmdIK1.Parameters.Clear()
            prmK(cmdIK1, "@tarih", tarih_)
            prmK(cmdIK1, "@belgeno", belgeno_)
            prmK(cmdIK1, "@gnddpo", gnddpo_)
            prmK(cmdIK1, "@alndpo", alndpo_)
            prmK(cmdIK1, "@prsad", prsad_)
            prmK(cmdIK1, "@belgeid", belgeid_)
            prmK(cmdIK1, "@sahip", MDI1.lb_kullanici.Text)
            prmK(cmdIK1, "@sbid", CInt(MDI1.lb_sube.Text * 1))
            cmdIK1.ExecuteNonQuery()
            DBIK1.Close()
        Catch ex As Exception
            xmesaj("INS tbl_emtdptrn", Err.Description, False)
            DBIK1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The staff of one pump shift (tbl_pvrdprs), by name.
    ''' </summary>
    Public Sub cmb_yuklevrdPersonel(ByVal cmb_ As Windows.Forms.ComboBox, ByVal vrdid_ As String)
        Try
            cmdR1 = New SqlCommand("Select prsad From tbl_pvrdprs where pvrid = @pvrid order by prsad", conR)
            cmdR1.Parameters.AddWithValue("@pvrid", vrdid_)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("prsad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' The merchandise that may be sold in a pump shift (pvrdsat = 1).
    ''' </summary>
    Public Sub cmb_yukleemtstokPVRD(ByVal cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select stk_ad from tbl_emtstk where pvrdsat = 1 order by stk_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("stk_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Puts a list into a new Excel sheet: the title in row 1, column headers in row 2, the rows
    ''' from row 3.
    ''' </summary>
    Public Sub aktarxls(ByVal listview As ListView, ByVal baslik_ As String, ByVal mesajvar_ As Boolean)
        Dim xlapp As Object
        Dim XLSheet As Object
        Dim satir As Integer = listview.Items.Count
        Dim sutun As Integer = listview.Columns.Count
        Try
            xlapp = CreateObject("Excel.Application")
            xlapp.Workbooks.Add()
            XLSheet = xlapp.ActiveWorkbook.Sheets(1)
            xlapp.Visible = True
            XLSheet.Cells(1, 1).Value = baslik_
            For i As Integer = 1 To sutun
                XLSheet.Cells(2, i).Value = listview.Columns(i - 1).Text
            Next
            For i As Integer = 1 To satir
                For j As Integer = 1 To sutun
                    If j - 1 < listview.Items(i - 1).SubItems.Count Then
                        XLSheet.Cells(i + 2, j).Value = listview.Items(i - 1).SubItems(j - 1).Text
                    End If
                Next
            Next
            If mesajvar_ = True Then xmesaj(baslik_, "Excell'e Aktarım Başarılı !", False)
        Catch ex As Exception
            xmesaj(baslik_, "Excell Aktarım Hatası : " & Err.Description, True)
        End Try
    End Sub

    ''' <summary>
    ''' Turkish letters to their plain Latin ones, which every SMS gateway accepts.
    ''' </summary>
    Public Function text_turkce(ByVal metin_ As String) As String
        Dim tr As String = "ıİğĞüÜşŞöÖçÇ"
        Dim en As String = "iIgGuUsSoOcC"
        Dim sb As New StringBuilder(metin_)
        For i As Integer = 0 To tr.Length - 1
            sb.Replace(tr(i), en(i))
        Next
        Return sb.ToString
    End Function
    ''' <summary>
    ''' Posts an XML request to the SMS gateway and returns its answer (or the error text).
    ''' </summary>
    Public Function XMLPOST(ByVal url_ As String, ByVal xml_ As String) As String
        Try
            Dim istek As HttpWebRequest = CType(WebRequest.Create(url_), HttpWebRequest)
            Dim veri() As Byte = Encoding.UTF8.GetBytes(xml_)
            istek.Method = "POST"
            istek.ContentType = "text/xml; charset=utf-8"
            istek.ContentLength = veri.Length
            Using akis As Stream = istek.GetRequestStream()
                akis.Write(veri, 0, veri.Length)
            End Using
            Using cevap As WebResponse = istek.GetResponse()
                Using okuyucu As New StreamReader(cevap.GetResponseStream(), Encoding.UTF8)
                    Return okuyucu.ReadToEnd()
                End Using
            End Using
        Catch ex As Exception
            xmesaj("SMS", Err.Description, True)
            Return Err.Description
        End Try
    End Function
    ''' <summary>
    ''' Sends one message to one or more numbers (comma separated) through the gateway set in the
    ''' SMS definitions; with mesajgoster_ the gateway's answer is shown.
    ''' </summary>
    Public Sub smsgonder(ByVal mesaj_ As String, ByVal gsm_ As String, ByVal mesajgoster_ As Boolean)
        Dim smsxml As String
        Dim cevap As String
        smsxml = "<?xml version='1.0' encoding='utf-8'?><BILGI><KULLANICI_ADI>" & MDI1.lblsms_user.Text & "</KULLANICI_ADI><SIFRE>" & MDI1.lblsms_pass.Text & "</SIFRE><BASLIK>" & MDI1.lblsms_server.Text & "</BASLIK></BILGI><ISLEM>"
        For Each numara As String In gsm_.Split(","c)
            If Len(Trim(numara)) > 0 Then
                smsxml = smsxml & "<YOLLA><MESAJ>" & text_turkce(mesaj_) & "</MESAJ><NO>" & Trim(numara) & "</NO></YOLLA>"
            End If
        Next
        smsxml = smsxml & "</ISLEM>"
        cevap = Trim(XMLPOST(My.Settings.SmsApiUrl, smsxml))
        xmesaj("SMS", gsm_ & " : " & cevap, False)
        If mesajgoster_ = True Then MsgBox(cevap)
    End Sub

End Module

''' <summary>
''' The comparer SortMyListView puts on a list.
''' </summary>
Friend Class ListViewSiralayici
    Implements IComparer
    Public Kolon As Integer
    Public Artan As Boolean = True
    Public Sayisal As Boolean
    Public Tur As String = ""

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim a As String = hucre(CType(x, ListViewItem))
        Dim b As String = hucre(CType(y, ListViewItem))
        Dim sonuc As Integer
        Dim da, db As Double
        Dim ta, tb As Date
        If Sayisal Or Tur = "numeric" Then
            If Not Double.TryParse(a, da) Then da = 0
            If Not Double.TryParse(b, db) Then db = 0
            sonuc = da.CompareTo(db)
        ElseIf Tur = "date" Then
            If Not Date.TryParse(a, ta) Then ta = Date.MinValue
            If Not Date.TryParse(b, tb) Then tb = Date.MinValue
            sonuc = ta.CompareTo(tb)
        ElseIf Tur = "string" Then
            sonuc = String.Compare(a, b, StringComparison.CurrentCultureIgnoreCase)
        ElseIf Double.TryParse(a, da) And Double.TryParse(b, db) Then
            sonuc = da.CompareTo(db)
        ElseIf Date.TryParse(a, ta) And Date.TryParse(b, tb) Then
            sonuc = ta.CompareTo(tb)
        Else
            sonuc = String.Compare(a, b, StringComparison.CurrentCultureIgnoreCase)
        End If
        If Artan = False Then sonuc = -sonuc
        Return sonuc
    End Function
    Private Function hucre(ByVal oge_ As ListViewItem) As String
        If Kolon < oge_.SubItems.Count Then Return oge_.SubItems(Kolon).Text
        Return ""
    End Function
End Class

''' <summary>
''' Reads settings from an .ini file ([bolum] lines, then anahtar=deger lines).
''' </summary>
Public Class ini
    Private dosya As String

    Public Sub New(ByVal dosya_ As String)
        dosya = dosya_
    End Sub
    ''' <summary>
    ''' The value of anahtar_ in [bolum_], or varsayilan_ when the file, section or key is missing.
    ''' </summary>
    Public Function GetString(ByVal bolum_ As String, ByVal anahtar_ As String, ByVal varsayilan_ As String) As String
        If Not File.Exists(dosya) Then Return varsayilan_
        Dim bolumde As Boolean = False
        For Each satir As String In File.ReadAllLines(dosya, Encoding.Default)
            Dim s As String = satir.Trim
            If s.StartsWith("[") And s.EndsWith("]") Then
                bolumde = String.Equals(s.Substring(1, s.Length - 2).Trim, bolum_, StringComparison.OrdinalIgnoreCase)
            ElseIf bolumde And s.Contains("=") Then
                Dim ad As String = s.Substring(0, s.IndexOf("=")).Trim
                If String.Equals(ad, anahtar_, StringComparison.OrdinalIgnoreCase) Then
                    Return s.Substring(s.IndexOf("=") + 1).Trim
                End If
            End If
        Next
        Return varsayilan_
    End Function
End Class
