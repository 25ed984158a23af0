Imports System.Data.SqlClient

Partial Module mod_hareket
    ''' <summary>
    ''' The push_ and puch_ routines below carry movements into the totals, prices and states that
    ''' the lists and reports read. Each call opens DBPS8 from MDI1.lblstrCN and closes it again,
    ''' so it can run while the caller still reads from conS, conR or conV (sayac_tara, for one,
    ''' calls push_sayac and push_akrkart inside its reader loop on conV).
    ''' </summary>
    Private DBPS8 As New SqlConnection
    Private cmdPS8 As New SqlCommand
    Private dreadPS8 As SqlDataReader

    ''' <summary>
    ''' The movement routines of mod_hareket only set ConnectionString and Connection on their
    ''' connection and command objects, so the objects are made here, once, before the module is
    ''' first used.
    ''' </summary>
    Sub New()
        DBINC1 = New SqlConnection : cmdINC1 = New SqlCommand
        DBINC2 = New SqlConnection
        DBIND2 = New SqlConnection : DBIND3 = New SqlConnection
        cmdIND2 = New SqlCommand : cmdIND3 = New SqlCommand
        DBINB1 = New SqlConnection : DBING1 = New SqlConnection : DBINP1 = New SqlConnection
        cmdINB1 = New SqlCommand : cmdINP1 = New SqlCommand : cmdING1 = New SqlCommand
    End Sub

    Private Sub ps8_ac()
        DBPS8.ConnectionString = MDI1.lblstrCN.Text
        cmdPS8.Connection = DBPS8
        DBPS8.Open()
    End Sub

    ''' <summary>
    ''' Sets the SQL of cmdPS8 and its parameters, given as name, value pairs. Each value goes in
    ''' with the type the caller gives it (a Double stays a Double, an Integer an Integer), and
    ''' Nothing as "".
    ''' </summary>
    Private Sub ps8_komut(ByVal sql_ As String, ByVal ParamArray prm_() As Object)
        cmdPS8.CommandText = sql_
        cmdPS8.Parameters.Clear()
        For i As Integer = 0 To prm_.Length - 2 Step 2
            cmdPS8.Parameters.AddWithValue(CStr(prm_(i)), If(prm_(i + 1), ""))
        Next
    End Sub

    ''' <summary>
    ''' Runs one statement on its own connection. A failure is logged under baslik_ and leaves the
    ''' rows as they were.
    ''' </summary>
    Private Sub ps8_calistir(ByVal baslik_ As String, ByVal sql_ As String, ByVal ParamArray prm_() As Object)
        Try
            ps8_ac()
            ps8_komut(sql_, prm_)
            cmdPS8.ExecuteNonQuery()
            DBPS8.Close()
        Catch ex As Exception
            xmesaj(baslik_, Err.Description, False)
            DBPS8.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads two sums on the open DBPS8; a NULL sum (no rows) counts as 0.
    ''' </summary>
    Private Sub ps8_toplamlar(ByVal sql_ As String, ByRef ilk_ As Double, ByRef iki_ As Double, ByVal ParamArray prm_() As Object)
        ilk_ = 0
        iki_ = 0
        ps8_komut(sql_, prm_)
        dreadPS8 = cmdPS8.ExecuteReader()
        If dreadPS8.Read() Then
            If Not IsDBNull(dreadPS8(0)) Then ilk_ = CDbl(dreadPS8(0))
            If Not IsDBNull(dreadPS8(1)) Then iki_ = CDbl(dreadPS8(1))
        End If
        dreadPS8.Close()
    End Sub

    ''' <summary>A single sum on the open DBPS8; no rows give 0.</summary>
    Private Function ps8_toplam(ByVal sql_ As String, ByVal ParamArray prm_() As Object) As Double
        ps8_komut(sql_, prm_)
        Dim gelen As Object = cmdPS8.ExecuteScalar()
        If gelen Is Nothing OrElse IsDBNull(gelen) Then Return 0
        Return CDbl(gelen)
    End Function

#Region "Stock cards"

    ''' <summary>
    ''' Totals a goods item's movements for push_emtkart: topgiren/topcikan over every row of the
    ''' item, topdepogiren/topdepocikan over the rows of warehouse depo_ (dprint). All four are
    ''' "0" after a failure.
    ''' </summary>
    Public Sub veremtbakiye(ByVal kod_ As String, ByVal depo_ As Integer)
        Dim giren As Double = 0
        Dim cikan As Double = 0
        Dim dgiren As Double = 0
        Dim dcikan As Double = 0
        Try
            ps8_ac()
            ps8_toplamlar("select sum(giren), sum(cikan) from tbl_emthrk where stk_kod = @stk_kod", giren, cikan, "@stk_kod", kod_)
            ps8_toplamlar("select sum(giren), sum(cikan) from tbl_emthrk where stk_kod = @stk_kod and dprint = @dprint", dgiren, dcikan, "@stk_kod", kod_, "@dprint", depo_)
            DBPS8.Close()
        Catch ex As Exception
            xmesaj("SEL emthrk PUSH bakiye", Err.Description, False)
            giren = 0 : cikan = 0 : dgiren = 0 : dcikan = 0
            If dreadPS8 IsNot Nothing Then dreadPS8.Close()
            DBPS8.Close()
        End Try
        topgiren = giren.ToString
        topcikan = cikan.ToString
        topdepogiren = dgiren.ToString
        topdepocikan = dcikan.ToString
    End Sub

    ''' <summary>
    ''' Rebuilds a fuel card's stock from all of its movements: miktar_lt = sum(giren) -
    ''' sum(cikan) over tbl_akrhrk, and miktar_kg from it with the card's density (skesafet). As in
    ''' push_emtkart, "*" changes the quantity only and any other value is also written to stk_crt
    ''' as a dd/mm/yyyy date.
    ''' </summary>
    Public Sub push_akrkart(ByVal kod_ As String, ByVal tarih_ As String)
        Dim giren As Double = 0
        Dim cikan As Double = 0
        Try
            ps8_ac()
            ps8_toplamlar("select sum(giren), sum(cikan) from tbl_akrhrk where stk_kod = @stk_kod", giren, cikan, "@stk_kod", kod_)
            If tarih_ = "*" Then
                ps8_komut("UPDATE tbl_akrstk SET miktar_lt = @miktar, miktar_kg = @miktar * skesafet WHERE stk_kod = @stk_kod", "@miktar", giren - cikan, "@stk_kod", kod_)
            Else
                ps8_komut("UPDATE tbl_akrstk SET stk_crt = convert(datetime,@tarih,103), miktar_lt = @miktar, miktar_kg = @miktar * skesafet WHERE stk_kod = @stk_kod", "@tarih", tarih_, "@miktar", giren - cikan, "@stk_kod", kod_)
            End If
            cmdPS8.ExecuteNonQuery()
            DBPS8.Close()
        Catch ex As Exception
            xmesaj("UPT akrstk PUSH", Err.Description, False)
            If dreadPS8 IsNot Nothing Then dreadPS8.Close()
            DBPS8.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Writes new prices on a fuel card and adds the resulting prices to its price history
    ''' (tbl_akrftarih, listed by frm_akryeni). alisfaturasi_ True comes from a purchase invoice:
    ''' the purchase price, VAT, delivered density and unit excise of the invoice line are stored
    ''' and the sale prices stay. False comes from a price change: purchase price and sale prices
    ''' 1 and 2 are stored. belgeid_ is the invoice id and is not stored.
    ''' </summary>
    Public Sub push_akrstok_fiyat(ByVal kod_ As String, ByVal alisfaturasi_ As Boolean, ByVal alisfiyat_ As String, ByVal satis1_ As String, ByVal satis2_ As String, ByVal kdv_ As String, ByVal kesafet_ As String, ByVal birimotv_ As String, ByVal belgeid_ As String)
        Try
            ps8_ac()
            If alisfaturasi_ = True Then
                ps8_komut("UPDATE tbl_akrstk SET alisfiyat = @alis, aliskdv = @kdv, dkesafet = @kesafet, birimotv = @otv WHERE stk_kod = @stk_kod", "@alis", CDbl(alisfiyat_), "@kdv", CDbl(kdv_), "@kesafet", CDbl(kesafet_), "@otv", CDbl(birimotv_), "@stk_kod", kod_)
            Else
                ps8_komut("UPDATE tbl_akrstk SET alisfiyat = @alis, satisfiyat1 = @satis1, satisfiyat2 = @satis2 WHERE stk_kod = @stk_kod", "@alis", CDbl(alisfiyat_), "@satis1", CDbl(satis1_), "@satis2", CDbl(satis2_), "@stk_kod", kod_)
            End If
            cmdPS8.ExecuteNonQuery()
            ps8_komut("INSERT INTO [tbl_akrftarih] ([kod],[tarih],[satis1],[satis2],[alis],[sbid]) SELECT stk_kod, convert(datetime,@tarih,103), satisfiyat1, satisfiyat2, alisfiyat, sbid FROM tbl_akrstk WHERE stk_kod = @stk_kod", "@tarih", Date.Today.ToShortDateString, "@stk_kod", kod_)
            cmdPS8.ExecuteNonQuery()
            DBPS8.Close()
        Catch ex As Exception
            xmesaj("UPT akrstk PUSH fiyat", Err.Description, False)
            DBPS8.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The goods counterpart of push_akrstok_fiyat (tbl_emtstk, history in tbl_emtftarih). A
    ''' purchase invoice stores purchase price and VAT; a price change stores purchase price and
    ''' sale prices 1 and 2.
    ''' </summary>
    Public Sub push_emtstok_fiyat(ByVal kod_ As String, ByVal alisfaturasi_ As Boolean, ByVal alisfiyat_ As String, ByVal satis1_ As String, ByVal satis2_ As String, ByVal kdv_ As String, ByVal belgeid_ As String)
        Try
            ps8_ac()
            If alisfaturasi_ = True Then
                ps8_komut("UPDATE tbl_emtstk SET alisfiyat = @alis, aliskdv = @kdv WHERE stk_kod = @stk_kod", "@alis", CDbl(alisfiyat_), "@kdv", CDbl(kdv_), "@stk_kod", kod_)
            Else
                ps8_komut("UPDATE tbl_emtstk SET alisfiyat = @alis, satisfiyat1 = @satis1, satisfiyat2 = @satis2 WHERE stk_kod = @stk_kod", "@alis", CDbl(alisfiyat_), "@satis1", CDbl(satis1_), "@satis2", CDbl(satis2_), "@stk_kod", kod_)
            End If
            cmdPS8.ExecuteNonQuery()
            ps8_komut("INSERT INTO [tbl_emtftarih] ([kod],[tarih],[satis1],[satis2],[alis],[sbid]) SELECT stk_kod, convert(datetime,@tarih,103), satisfiyat1, satisfiyat2, alisfiyat, sbid FROM tbl_emtstk WHERE stk_kod = @stk_kod", "@tarih", Date.Today.ToShortDateString, "@stk_kod", kod_)
            cmdPS8.ExecuteNonQuery()
            DBPS8.Close()
        Catch ex As Exception
            xmesaj("UPT emtstk PUSH fiyat", Err.Description, False)
            DBPS8.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Sets a fuel card's purchase price to the blended unit cost of a tank additive
    ''' (frm_akryagbosalt).
    ''' </summary>
    Public Sub push_akrstok_ALfiyat2(ByVal kod_ As String, ByVal alisfiyat_ As String)
        Try
            ps8_calistir("UPT akrstk PUSH alfiyat", "UPDATE tbl_akrstk SET alisfiyat = @alis WHERE stk_kod = @stk_kod", "@alis", CDbl(alisfiyat_), "@stk_kod", kod_)
        Catch ex As Exception
            xmesaj("UPT akrstk PUSH alfiyat", Err.Description, False)
        End Try
    End Sub

    ''' <summary>Gives every goods card of a group the group's number.</summary>
    Public Sub push_emtstok_grpid(ByVal grpint_ As String, ByVal grp_ As String)
        Try
            ps8_calistir("UPT emtstk PUSH grpint", "UPDATE tbl_emtstk SET grpint = @grpint WHERE emt_grp = @grp", "@grpint", CInt(grpint_), "@grp", grp_)
        Catch ex As Exception
            xmesaj("UPT emtstk PUSH grpint", Err.Description, False)
        End Try
    End Sub

    ''' <summary>Gives every movement of a goods card the card's group number.</summary>
    Public Sub push_emthrk_grpid(ByVal grpint_ As String, ByVal stk_kod_ As String)
        Try
            ps8_calistir("UPT emthrk PUSH grpint", "UPDATE tbl_emthrk SET grpint = @grpint WHERE stk_kod = @stk_kod", "@grpint", CInt(grpint_), "@stk_kod", stk_kod_)
        Catch ex As Exception
            xmesaj("UPT emthrk PUSH grpint", Err.Description, False)
        End Try
    End Sub

    ''' <summary>Gives every fuel card of a group the group's number.</summary>
    Public Sub push_akrstok_grpid(ByVal grpint_ As String, ByVal grp_ As String)
        Try
            ps8_calistir("UPT akrstk PUSH grpint", "UPDATE tbl_akrstk SET grpint = @grpint WHERE akr_grp = @grp", "@grpint", CInt(grpint_), "@grp", grp_)
        Catch ex As Exception
            xmesaj("UPT akrstk PUSH grpint", Err.Description, False)
        End Try
    End Sub

    ''' <summary>Gives every movement of a fuel card the card's group number.</summary>
    Public Sub push_akrhrk_grpid(ByVal grpint_ As String, ByVal stk_kod_ As String)
        Try
            ps8_calistir("UPT akrhrk PUSH grpint", "UPDATE tbl_akrhrk SET grpint = @grpint WHERE stk_kod = @stk_kod", "@grpint", CInt(grpint_), "@stk_kod", stk_kod_)
        Catch ex As Exception
            xmesaj("UPT akrhrk PUSH grpint", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the cost analysis of one fuel sale (frm_akrmalanaliz): the matched purchase price
    ''' as guncelalis, and cost, sale value and profit as recval, selval and sepval, the columns
    ''' xakarhrk fills. The row is the card's movement with this belgeid.
    ''' </summary>
    Public Sub push_akr_hrkmalkar(ByVal stk_kod_ As String, ByVal belgeid_ As String, ByVal alisfiyat_ As String, ByVal maliyet_ As String, ByVal satis_ As String, ByVal kar_ As String)
        Try
            ps8_calistir("UPT akrhrk PUSH malkar", "UPDATE tbl_akrhrk SET guncelalis = @alis, recval = @maliyet, selval = @satis, sepval = @kar WHERE stk_kod = @stk_kod and belgeid = @belgeid", "@alis", CDbl(alisfiyat_), "@maliyet", CDbl(maliyet_), "@satis", CDbl(satis_), "@kar", CDbl(kar_), "@stk_kod", stk_kod_, "@belgeid", belgeid_)
        Catch ex As Exception
            xmesaj("UPT akrhrk PUSH malkar", Err.Description, False)
        End Try
    End Sub

    ''' <summary>The goods counterpart of push_akr_hrkmalkar (tbl_emthrk).</summary>
    Public Sub push_emt_hrkmalkar(ByVal stk_kod_ As String, ByVal belgeid_ As String, ByVal alisfiyat_ As String, ByVal maliyet_ As String, ByVal satis_ As String, ByVal kar_ As String)
        Try
            ps8_calistir("UPT emthrk PUSH malkar", "UPDATE tbl_emthrk SET guncelalis = @alis, recval = @maliyet, selval = @satis, sepval = @kar WHERE stk_kod = @stk_kod and belgeid = @belgeid", "@alis", CDbl(alisfiyat_), "@maliyet", CDbl(maliyet_), "@satis", CDbl(satis_), "@kar", CDbl(kar_), "@stk_kod", stk_kod_, "@belgeid", belgeid_)
        Catch ex As Exception
            xmesaj("UPT emthrk PUSH malkar", Err.Description, False)
        End Try
    End Sub

#End Region

#Region "Cheques"

    ''' <summary>
    ''' Marks how much of a received cheque's customer entry is settled. The entry is the one
    ''' frm_cksntyeni writes with the cheque id as karsikod and payment tracking on: collecting,
    ''' endorsing or paying out the cheque passes the full amount as odenen and 0 as kalan, and
    ''' taking it back passes 0 and the full amount. islem_ (Cek, Cek-TSHL, Cek-CRO, Cek-ODN)
    ''' names the step and is not stored.
    ''' </summary>
    Public Sub push_chk_cekislem(ByVal cekid_ As String, ByVal islem_ As String, ByVal odenen_ As String, ByVal kalan_ As String, ByVal chkod_ As String)
        Try
            ps8_calistir("UPT tbl_chhrk PUSH cekislem", "UPDATE tbl_chhrk SET odenen = @odenen, kalan = @kalan WHERE ch_kod = @ch_kod and karsikod = @karsikod", "@odenen", CDbl(odenen_), "@kalan", CDbl(kalan_), "@ch_kod", chkod_, "@karsikod", cekid_)
        Catch ex As Exception
            xmesaj("UPT tbl_chhrk PUSH cekislem", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Sets a cheque's state (cek_tur, e.g. Tahsil Edilen, Portföy, Takasta, Verilen Eski) with
    ''' its paid and open amounts.
    ''' </summary>
    Public Sub puch_cek_tipi(ByVal cekid_ As String, ByVal tur_ As String, ByVal odenen_ As String, ByVal kalan_ As String, ByVal chkod_ As String)
        Try
            ps8_calistir("UPT tbl_ycekmst PUSH CEK", "UPDATE tbl_ycekmst SET cek_tur = @cek_tur, odenen = @odenen, kalan = @kalan WHERE cek_id = @cek_id", "@cek_tur", tur_, "@odenen", CDbl(odenen_), "@kalan", CDbl(kalan_), "@cek_id", cekid_)
        Catch ex As Exception
            xmesaj("UPT tbl_ycekmst PUSH CEK", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Endorses a cheque to another customer: the state and the receiving customer's code, kept
    ''' in ozelkod2 where frm_cksntyeni reads it back as lblcirochkod.
    ''' </summary>
    Public Sub puch_cek_tipiCRO(ByVal cekid_ As String, ByVal tur_ As String, ByVal chkod_ As String, ByVal cirochkod_ As String)
        ps8_calistir("UPT tbl_ycekmst PUSH CEK CRO", "UPDATE tbl_ycekmst SET cek_tur = @cek_tur, ozelkod2 = @ozelkod2 WHERE cek_id = @cek_id", "@cek_tur", tur_, "@ozelkod2", cirochkod_, "@cek_id", cekid_)
    End Sub

    ''' <summary>
    ''' Sets a cheque's state only: taken back from an endorsement, bounced (Karşılıksız) or a
    ''' payment undone (Verilen Yeni).
    ''' </summary>
    Public Sub puch_cek_tipiCROGERI(ByVal cekid_ As String, ByVal tur_ As String, ByVal chkod_ As String)
        ps8_calistir("UPT tbl_ycekmst PUSH CEK CROGERI", "UPDATE tbl_ycekmst SET cek_tur = @cek_tur WHERE cek_id = @cek_id", "@cek_tur", tur_, "@cek_id", cekid_)
    End Sub

    ''' <summary>
    ''' Sends a cheque to clearing: the state and the clearing bank account, kept in ozelkod1 (read
    ''' back as lbltakashesapno) and in tkshsp, as xceksnt_master writes them.
    ''' </summary>
    Public Sub puch_cek_tipiTKS(ByVal cekid_ As String, ByVal tur_ As String, ByVal bnkkod_ As String, ByVal chkod_ As String)
        ps8_calistir("UPT tbl_ycekmst PUSH CEK TKS", "UPDATE tbl_ycekmst SET cek_tur = @cek_tur, ozelkod1 = @hsp, tkshsp = @hsp WHERE cek_id = @cek_id", "@cek_tur", tur_, "@hsp", bnkkod_, "@cek_id", cekid_)
    End Sub

    ''' <summary>
    ''' Takes a cheque back from clearing: the state, and the clearing account reset to "0" (what
    ''' frm_cksntyeni saves when there is none).
    ''' </summary>
    Public Sub puch_cek_tipiTKSGERI(ByVal cekid_ As String, ByVal tur_ As String, ByVal chkod_ As String)
        ps8_calistir("UPT tbl_ycekmst PUSH CEK TKSGERI", "UPDATE tbl_ycekmst SET cek_tur = @cek_tur, ozelkod1 = '0', tkshsp = '0' WHERE cek_id = @cek_id", "@cek_tur", tur_, "@cek_id", cekid_)
    End Sub

#End Region

#Region "Market shifts"

    ''' <summary>
    ''' Sums one kind of the market shift's detail rows (tbl_mrkdet) into a total column of the
    ''' shift (tbl_mrkkasa), the key being till and shift id joined (mvrksaid). kolon_ is one of
    ''' the fixed names below, never user text.
    ''' </summary>
    Private Sub ps8_mrktoplam(ByVal mvrksaid_ As String, ByVal kolon_ As String, ByVal kosul_ As String, ByVal baslik_ As String)
        Try
            ps8_ac()
            Dim toplam As Double = ps8_toplam("SELECT sum(tutar) FROM tbl_mrkdet WHERE mvrksaid = @mvrksaid and " & kosul_, "@mvrksaid", mvrksaid_)
            ps8_komut("UPDATE tbl_mrkkasa SET " & kolon_ & " = @toplam WHERE mvrksaid = @mvrksaid", "@toplam", toplam, "@mvrksaid", mvrksaid_)
            cmdPS8.ExecuteNonQuery()
            DBPS8.Close()
        Catch ex As Exception
            xmesaj(baslik_, Err.Description, False)
            DBPS8.Close()
        End Try
    End Sub

    ''' <summary>Cash sales (nakitsatis) and cash refunds (iade) of the market shift.</summary>
    Public Sub push_mrk_masterNAKIT(ByVal mvrksaid_ As String)
        ps8_mrktoplam(mvrksaid_, "nakitsatis", "islemtur = 'Standart Satış' and odemetur = 'Nakit'", "UPT tbl_mrkkasa PUSH NAKIT")
        ps8_mrktoplam(mvrksaid_, "iade", "islemtur = 'İade İşlemi' and odemetur = 'Nakit'", "UPT tbl_mrkkasa PUSH IADE")
    End Sub

    ''' <summary>Card sales (possatis) of the market shift.</summary>
    Public Sub push_mrk_masterKKT(ByVal mvrksaid_ As String)
        ps8_mrktoplam(mvrksaid_, "possatis", "islemtur = 'Standart Satış' and odemetur = 'Kredi Kartı'", "UPT tbl_mrkkasa PUSH KKT")
    End Sub

    ''' <summary>Customer credit sales (chveresiye) of the market shift.</summary>
    Public Sub push_mrk_masterVRS(ByVal mvrksaid_ As String)
        ps8_mrktoplam(mvrksaid_, "chveresiye", "islemtur = 'Standart Satış' and odemetur = 'C/H Veresiye'", "UPT tbl_mrkkasa PUSH VRS")
    End Sub

    ''' <summary>Cash payments to customers (nktodeme) from the market shift.</summary>
    Public Sub push_mrk_masterCHODE(ByVal mvrksaid_ As String)
        ps8_mrktoplam(mvrksaid_, "nktodeme", "odemetur = 'Nakit ODM'", "UPT tbl_mrkkasa PUSH CHODE")
    End Sub

    ''' <summary>Cash expenses (gider) paid from the market shift.</summary>
    Public Sub push_mrk_masterGIDER(ByVal mvrksaid_ As String)
        ps8_mrktoplam(mvrksaid_, "gider", "odemetur = 'Nakit GDR'", "UPT tbl_mrkkasa PUSH GIDER")
    End Sub

#End Region

#Region "Pump shifts"

    ''' <summary>Goods sales total of the pump shift (tbl_pvrdada.emtia).</summary>
    Public Sub push_vrd_emtiasatis(ByVal pvradaid_ As String, ByVal tutar_ As String)
        Try
            ps8_calistir("UPT tbl_pvrdada PUSH emtia", "UPDATE tbl_pvrdada SET emtia = @tutar WHERE pvradaid = @pvradaid", "@tutar", CDbl(tutar_), "@pvradaid", pvradaid_)
        Catch ex As Exception
            xmesaj("UPT tbl_pvrdada PUSH emtia", Err.Description, False)
        End Try
    End Sub

    ''' <summary>Income and expense totals of the pump shift.</summary>
    Public Sub push_vrd_gelgider(ByVal pvradaid_ As String, ByVal gelir_ As String, ByVal gider_ As String)
        Try
            ps8_calistir("UPT tbl_pvrdada PUSH gelgider", "UPDATE tbl_pvrdada SET gelir = @gelir, gider = @gider WHERE pvradaid = @pvradaid", "@gelir", CDbl(gelir_), "@gider", CDbl(gider_), "@pvradaid", pvradaid_)
        Catch ex As Exception
            xmesaj("UPT tbl_pvrdada PUSH gelgider", Err.Description, False)
        End Try
    End Sub

    ''' <summary>Card collections from customers and card sales of the pump shift.</summary>
    Public Sub push_vrd_kktler(ByVal pvradaid_ As String, ByVal kkttahsilat_ As String, ByVal kktsatis_ As String)
        Try
            ps8_calistir("UPT tbl_pvrdada PUSH kkt", "UPDATE tbl_pvrdada SET kktchtahsilat = @tahsilat, kktsatis = @satis WHERE pvradaid = @pvradaid", "@tahsilat", CDbl(kkttahsilat_), "@satis", CDbl(kktsatis_), "@pvradaid", pvradaid_)
        Catch ex As Exception
            xmesaj("UPT tbl_pvrdada PUSH kkt", Err.Description, False)
        End Try
    End Sub

    ''' <summary>Cash paid to customers and to staff (advances) from the pump shift.</summary>
    Public Sub push_vrd_odemes(ByVal pvradaid_ As String, ByVal chodeme_ As String, ByVal prsodeme_ As String)
        Try
            ps8_calistir("UPT tbl_pvrdada PUSH odeme", "UPDATE tbl_pvrdada SET nktchodeme = @chodeme, nktphodeme = @prsodeme WHERE pvradaid = @pvradaid", "@chodeme", CDbl(chodeme_), "@prsodeme", CDbl(prsodeme_), "@pvradaid", pvradaid_)
        Catch ex As Exception
            xmesaj("UPT tbl_pvrdada PUSH odeme", Err.Description, False)
        End Try
    End Sub

    ''' <summary>Cash collected from customers and cash handed in by attendants in the pump shift.</summary>
    Public Sub push_vrd_tahsilats(ByVal pvradaid_ As String, ByVal tahsilat_ As String, ByVal teslimat_ As String)
        Try
            ps8_calistir("UPT tbl_pvrdada PUSH tahsilat", "UPDATE tbl_pvrdada SET nkttahsilat = @tahsilat, prsteslimat = @teslimat WHERE pvradaid = @pvradaid", "@tahsilat", CDbl(tahsilat_), "@teslimat", CDbl(teslimat_), "@pvradaid", pvradaid_)
        Catch ex As Exception
            xmesaj("UPT tbl_pvrdada PUSH tahsilat", Err.Description, False)
        End Try
    End Sub

    ''' <summary>Metered fuel sales (after discount) of the pump shift (tbl_pvrdada.sayacli).</summary>
    Public Sub push_vrd_sayaclisatis(ByVal pvradaid_ As String, ByVal tutar_ As String)
        Try
            ps8_calistir("UPT tbl_pvrdada PUSH sayacli", "UPDATE tbl_pvrdada SET sayacli = @tutar WHERE pvradaid = @pvradaid", "@tutar", CDbl(tutar_), "@pvradaid", pvradaid_)
        Catch ex As Exception
            xmesaj("UPT tbl_pvrdada PUSH sayacli", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Stores one meter row of the shift as frm_povsayacli shows it (tbl_pvrdsyc, keyed by shift
    ''' and meter code): price, closing index, transfer, quantity, amount, entry time, discount
    ''' and discounted amount.
    ''' </summary>
    Public Sub push_vrd_sayacbilgi(ByVal pvradaid_ As String, ByVal sykod_ As String, ByVal stkkod_ As String, ByVal birimfiyat_ As String, ByVal endeks2_ As String, ByVal aktarma_ As String, ByVal miktar_ As String, ByVal tutar_ As String, ByVal guncelsaat_ As String, ByVal iskonto_ As String, ByVal iskontolututar_ As String)
        Try
            ps8_calistir("UPT tbl_pvrdsyc PUSH", "UPDATE tbl_pvrdsyc SET stkkod = @stkkod, birimfiyat = @birimfiyat, endeks2 = @endeks2, aktarma = @aktarma, miktar = @miktar, tutar = @tutar, guncelsaat = @guncelsaat, iskonto = @iskonto, iskontolututar = @iskontolututar WHERE pvradaid = @pvradaid and sykod = @sykod",
                         "@stkkod", stkkod_, "@birimfiyat", CDbl(birimfiyat_), "@endeks2", CDbl(endeks2_), "@aktarma", CDbl(aktarma_), "@miktar", CDbl(miktar_), "@tutar", CDbl(tutar_), "@guncelsaat", guncelsaat_, "@iskonto", CDbl(iskonto_), "@iskontolututar", CDbl(iskontolututar_), "@pvradaid", pvradaid_, "@sykod", sykod_)
        Catch ex As Exception
            xmesaj("UPT tbl_pvrdsyc PUSH", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' An attendant's share of the shift's metered sales (tbl_pvrdprs.xsayacli), as split in
    ''' frm_povardpersatdag.
    ''' </summary>
    Public Sub push_vrd_prsSayacSat(ByVal pvradaid_ As String, ByVal prskod_ As String, ByVal tutar_ As String)
        Try
            ps8_calistir("UPT tbl_pvrdprs PUSH xsayacli", "UPDATE tbl_pvrdprs SET xsayacli = @tutar WHERE pvradaid = @pvradaid and prskod = @prskod", "@tutar", CDbl(tutar_), "@pvradaid", pvradaid_, "@prskod", prskod_)
        Catch ex As Exception
            xmesaj("UPT tbl_pvrdprs PUSH xsayacli", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' An attendant's metered sales read from the automation file (frm_povsayacli), into the same
    ''' column as push_vrd_prsSayacSat.
    ''' </summary>
    Public Sub push_prs_sycsatislar(ByVal pvradaid_ As String, ByVal prskod_ As String, ByVal tutar_ As String)
        Try
            ps8_calistir("UPT tbl_pvrdprs PUSH sycsatis", "UPDATE tbl_pvrdprs SET xsayacli = @tutar WHERE pvradaid = @pvradaid and prskod = @prskod", "@tutar", CDbl(tutar_), "@pvradaid", pvradaid_, "@prskod", prskod_)
        Catch ex As Exception
            xmesaj("UPT tbl_pvrdprs PUSH sycsatis", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds a meter card's indexes (tbl_vrdsyctan.elkendeks, mekendeks) as savehrk_sayac
    ''' keeps them: the opening index typed on the card (ilkelkendeks, ilkmekendeks, written by
    ''' save_syctanim) plus all of its movements in tbl_vrdsychrk, increases minus decreases.
    ''' frm_povardislem calls it after a shift's meter movements were taken back.
    ''' </summary>
    Public Sub push_sayac(ByVal sayackod_ As String)
        Dim elk As Double = 0
        Dim mek As Double = 0
        Try
            ps8_ac()
            elk = ps8_toplam("select sum(elkart - elkaz) from tbl_vrdsychrk where sayackod = @sayackod", "@sayackod", sayackod_)
            mek = ps8_toplam("select sum(mekart - mekaz) from tbl_vrdsychrk where sayackod = @sayackod", "@sayackod", sayackod_)
            ps8_komut("UPDATE tbl_vrdsyctan SET elkendeks = ilkelkendeks + @elk, mekendeks = ilkmekendeks + @mek WHERE sayackod = @sayackod", "@elk", elk, "@mek", mek, "@sayackod", sayackod_)
            cmdPS8.ExecuteNonQuery()
            DBPS8.Close()
        Catch ex As Exception
            xmesaj("UPT tbl_vrdsyctan PUSH", Err.Description, False)
            DBPS8.Close()
        End Try
    End Sub

#End Region

#Region "Vehicle and loyalty cards"

    ''' <summary>
    ''' Sets the state of a vehicle-recognition slip (tbl_vosislem, by slip number), e.g.
    ''' "Aktarılan -VRD" once frm_voshavuz has carried it into the shift pvradaid_.
    ''' </summary>
    Public Sub push_vosfis_durum(ByVal durum_ As String, ByVal pvradaid_ As String, ByVal fisno_ As String)
        ps8_calistir("UPT tbl_vosislem PUSH durum", "UPDATE tbl_vosislem SET durum = @durum WHERE fisno = @fisno", "@durum", durum_, "@fisno", fisno_)
    End Sub

    ''' <summary>Sets the state of a loyalty card by card number (tbl_pchmst.kartdurum).</summary>
    Public Sub push_vprokart_durum(ByVal durum_ As String, ByVal kartno_ As String)
        ps8_calistir("UPT tbl_pchmst PUSH kartdurum", "UPDATE tbl_pchmst SET kartdurum = @durum WHERE kartno = @kartno", "@durum", durum_, "@kartno", kartno_)
    End Sub

    ''' <summary>
    ''' Rebuilds a loyalty card's point balance (pcpubakiye) from its movements: points earned
    ''' (alacak) minus points used (borc). "*" changes the balance only; any other value is also
    ''' written as the last transaction date (sonprkfat).
    ''' </summary>
    Public Sub push_vproPCH(ByVal pch_kod_ As String, ByVal tarih_ As String)
        Dim kazanilan As Double = 0
        Dim kullanilan As Double = 0
        Try
            ps8_ac()
            ps8_toplamlar("select sum(alacak), sum(borc) from tbl_pchhrk where pch_kod = @pch_kod", kazanilan, kullanilan, "@pch_kod", pch_kod_)
            If tarih_ = "*" Then
                ps8_komut("UPDATE tbl_pchmst SET pcpubakiye = @bakiye WHERE pch_kod = @pch_kod", "@bakiye", kazanilan - kullanilan, "@pch_kod", pch_kod_)
            Else
                ps8_komut("UPDATE tbl_pchmst SET sonprkfat = convert(datetime,@tarih,103), pcpubakiye = @bakiye WHERE pch_kod = @pch_kod", "@tarih", tarih_, "@bakiye", kazanilan - kullanilan, "@pch_kod", pch_kod_)
            End If
            cmdPS8.ExecuteNonQuery()
            DBPS8.Close()
        Catch ex As Exception
            xmesaj("UPT tbl_pchmst PUSH", Err.Description, False)
            If dreadPS8 IsNot Nothing Then dreadPS8.Close()
            DBPS8.Close()
        End Try
    End Sub

#End Region

End Module
