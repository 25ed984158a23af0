Imports System.Data.SqlClient

''' <summary>
''' Look-ups (get_) and counts and balances (ver_) that the forms read from the company database.
''' Every call opens its own connection DBVR1 from MDI1.lblstrCN and closes it again, so a look-up
''' made while the caller still reads from conS, conR or conV does not meet that open reader.
''' A code that is not found comes back as "0", a name as "", a count or an amount as "0".
''' </summary>
Module Mod_Ver
    Private DBVR1 As New SqlConnection
    Private cmdVR1 As New SqlCommand
    Private dreadVR1 As SqlDataReader

    ''' <summary>
    ''' Opens DBVR1 and prepares cmdVR1 with the SQL and its parameters, given as name, value
    ''' pairs. Nothing is sent as "".
    ''' </summary>
    Private Sub vr_hazirla(ByVal sql_ As String, ByVal prm_() As String)
        DBVR1.ConnectionString = MDI1.lblstrCN.Text
        cmdVR1.Connection = DBVR1
        DBVR1.Open()
        cmdVR1.CommandText = sql_
        cmdVR1.Parameters.Clear()
        For i As Integer = 0 To prm_.Length - 2 Step 2
            cmdVR1.Parameters.AddWithValue(prm_(i), If(prm_(i + 1), ""))
        Next
    End Sub

    ''' <summary>
    ''' The first column of the first row. yoksa_ comes back when there is no row, the value is
    ''' NULL or empty, or the query fails.
    ''' </summary>
    Private Function vr_deger(ByVal sql_ As String, ByVal yoksa_ As String, ByVal ParamArray prm_() As String) As String
        Dim sonuc As String = yoksa_
        Try
            vr_hazirla(sql_, prm_)
            Dim gelen As Object = cmdVR1.ExecuteScalar()
            If gelen IsNot Nothing AndAlso Not IsDBNull(gelen) Then
                If Trim(gelen.ToString) <> "" Then sonuc = gelen.ToString
            End If
            DBVR1.Close()
        Catch ex As Exception
            xmesaj("Mod_Ver", Err.Description, False)
            DBVR1.Close()
        End Try
        Return sonuc
    End Function

    ''' <summary>
    ''' The query returns two sums (for example borc and alacak); the result is the first minus
    ''' the second, a NULL sum counting as 0. For example 500 and 200 give "300".
    ''' </summary>
    Private Function vr_fark(ByVal sql_ As String, ByVal ParamArray prm_() As String) As String
        Dim ilk As Double = 0
        Dim iki As Double = 0
        Try
            vr_hazirla(sql_, prm_)
            dreadVR1 = cmdVR1.ExecuteReader()
            If dreadVR1.Read() Then
                If Not IsDBNull(dreadVR1(0)) Then ilk = CDbl(dreadVR1(0))
                If Not IsDBNull(dreadVR1(1)) Then iki = CDbl(dreadVR1(1))
            End If
            dreadVR1.Close()
            DBVR1.Close()
        Catch ex As Exception
            xmesaj("Mod_Ver", Err.Description, False)
            If dreadVR1 IsNot Nothing Then dreadVR1.Close()
            DBVR1.Close()
        End Try
        Return (ilk - iki).ToString
    End Function

    ''' <summary>
    ''' A date as dd.mm.yyyy with the last minute of that day, so that a "tarih &lt;=" condition
    ''' parsed with style 103 takes in every row of the day. Any date text that CDate reads is
    ''' accepted, with or without a time.
    ''' </summary>
    Private Function vr_gunsonu(ByVal tarih_ As String) As String
        Return CDate(tarih_).ToShortDateString & " 23:59"
    End Function

#Region "Codes from names"

    ''' <summary>The customer code of the customer with this name (tbl_chmst), or "0".</summary>
    Public Function get_chkod_addan(ByVal ad_ As String) As String
        Return vr_deger("Select top 1 ch_kod From tbl_chmst where ch_ad = @ch_ad", "0", "@ch_ad", ad_)
    End Function

    ''' <summary>The income/expense card code of the card with this name (tbl_ggmst), or "0".</summary>
    Public Function get_GGKkod_addan(ByVal ad_ As String) As String
        Return vr_deger("Select top 1 gg_kod From tbl_ggmst where gg_ad = @gg_ad", "0", "@gg_ad", ad_)
    End Function

    ''' <summary>The staff code of the staff card with this name (tbl_prsmst), or "0".</summary>
    Public Function get_PRSkod_addan(ByVal ad_ As String) As String
        Return vr_deger("Select top 1 prs_kod From tbl_prsmst where prs_ad = @prs_ad", "0", "@prs_ad", ad_)
    End Function

    ''' <summary>The bank account code of the account with this name (tbl_bnkhsp), or "0".</summary>
    Public Function get_BNKkod_addan(ByVal ad_ As String) As String
        Return vr_deger("Select top 1 hsp_kod From tbl_bnkhsp where hsp_ad = @hsp_ad", "0", "@hsp_ad", ad_)
    End Function

    ''' <summary>The loyalty card code of the card holder with this name (tbl_pchmst), or "0".</summary>
    Public Function get_PCHkod_addan(ByVal ad_ As String) As String
        Return vr_deger("Select top 1 pch_kod From tbl_pchmst where pch_ad = @pch_ad", "0", "@pch_ad", ad_)
    End Function

    ''' <summary>The fuel stock code of the fuel card with this name (tbl_akrstk), or "0".</summary>
    Public Function get_AKRstokkod_addan(ByVal ad_ As String) As String
        Return vr_deger("Select top 1 stk_kod From tbl_akrstk where stk_ad = @stk_ad", "0", "@stk_ad", ad_)
    End Function

    ''' <summary>The goods stock code of the goods card with this name (tbl_emtstk), or "0".</summary>
    Public Function get_EMTstokkod_addan(ByVal ad_ As String) As String
        Return vr_deger("Select top 1 stk_kod From tbl_emtstk where stk_ad = @stk_ad", "0", "@stk_ad", ad_)
    End Function

    ''' <summary>
    ''' The name of the goods card that already carries this barcode (tbl_emtstk), or "" when the
    ''' barcode is free.
    ''' </summary>
    Public Function get_EMTstokad_barkoddan(ByVal barkod_ As String) As String
        Return vr_deger("Select top 1 stk_ad From tbl_emtstk where barkod = @barkod", "", "@barkod", barkod_)
    End Function

    ''' <summary>The fuel group's number (grpint) from its name (tbl_akrgrp), or "0".</summary>
    Public Function get_akrgrp_int_addan(ByVal grp_ As String) As String
        Return vr_deger("Select top 1 grpint From tbl_akrgrp where akr_grp = @akr_grp", "0", "@akr_grp", grp_)
    End Function

    ''' <summary>The customer group's number (grpint) from its name (tbl_chgrp), or "0".</summary>
    Public Function get_chgrupint(ByVal grp_ As String) As String
        Return vr_deger("Select top 1 grpint From tbl_chgrp where ch_grp = @ch_grp", "0", "@ch_grp", grp_)
    End Function

    ''' <summary>The goods group's number (grpint) from its name (tbl_emtgrp), or "0".</summary>
    Public Function get_emtgrupint(ByVal grp_ As String) As String
        Return vr_deger("Select top 1 grpint From tbl_emtgrp where emt_grp = @emt_grp", "0", "@emt_grp", grp_)
    End Function

    ''' <summary>The loyalty card group's number (grpint) from its name (tbl_pchgrp), or "0".</summary>
    Public Function get_pchgrupint(ByVal grp_ As String) As String
        Return vr_deger("Select top 1 grpint From tbl_pchgrp where pch_grp = @pch_grp", "0", "@pch_grp", grp_)
    End Function

    ''' <summary>The staff group's number (grpint) from its name (tbl_prsgrp), or "0".</summary>
    Public Function get_prsgrupint(ByVal grp_ As String) As String
        Return vr_deger("Select top 1 grpint From tbl_prsgrp where prs_grp = @prs_grp", "0", "@prs_grp", grp_)
    End Function

    ''' <summary>The depot (dprint) of a document's goods movements (tbl_emthrk, karsikod), or depo_.</summary>
    Public Function get_emtdepo(ByVal karsikod_ As String, ByVal depo_ As String) As String
        Return vr_deger("Select top 1 dprint From tbl_emthrk where karsikod = @karsikod", depo_, "@karsikod", karsikod_)
    End Function

    ''' <summary>The number (snfint) of the class under this customer group (tbl_chsnf), or "0".</summary>
    Public Function get_chsnfint(ByVal grp_ As String, ByVal snf_ As String) As String
        Return vr_deger("Select top 1 snfint From tbl_chsnf where ch_grp = @ch_grp and ch_snf = @ch_snf", "0", "@ch_grp", grp_, "@ch_snf", snf_)
    End Function

#End Region

#Region "Names and values from codes"

    ''' <summary>The customer name of this customer code (tbl_chmst), or "".</summary>
    Public Function get_chad_koddan(ByVal kod_ As String) As String
        Return vr_deger("Select top 1 ch_ad From tbl_chmst where ch_kod = @ch_kod", "", "@ch_kod", kod_)
    End Function

    ''' <summary>The fuel card name of this stock code (tbl_akrstk), or "".</summary>
    Public Function get_AKRstokad_koddan(ByVal kod_ As String) As String
        Return vr_deger("Select top 1 stk_ad From tbl_akrstk where stk_kod = @stk_kod", "", "@stk_kod", kod_)
    End Function

    ''' <summary>
    ''' The stock name of a stock code carried on customer movements (stkod1..3). Those are fuel
    ''' codes, read from tbl_akrstk; "" when unknown.
    ''' </summary>
    Public Function get_stkadKoddan(ByVal kod_ As String) As String
        Return vr_deger("Select top 1 stk_ad From tbl_akrstk where stk_kod = @stk_kod", "", "@stk_kod", kod_)
    End Function

    ''' <summary>The goods card name of this stock code (tbl_emtstk), or "".</summary>
    Public Function get_EmtadKoddan(ByVal kod_ As String) As String
        Return vr_deger("Select top 1 stk_ad From tbl_emtstk where stk_kod = @stk_kod", "", "@stk_kod", kod_)
    End Function

    ''' <summary>The bank account name of this account code (tbl_bnkhsp), or "".</summary>
    Public Function get_bnkHSPad_koddan(ByVal kod_ As String) As String
        Return vr_deger("Select top 1 hsp_ad From tbl_bnkhsp where hsp_kod = @hsp_kod", "", "@hsp_kod", kod_)
    End Function

    ''' <summary>The goods group name of this group number (tbl_emtgrp), or "".</summary>
    Public Function get_emtgrpadfrongrpint(ByVal grpint_ As String) As String
        Return vr_deger("Select top 1 emt_grp From tbl_emtgrp where grpint = @grpint", "", "@grpint", grpint_)
    End Function

    ''' <summary>The fuel group name of this group number (tbl_akrgrp), or "".</summary>
    Public Function get_akrgrpadfrongrpint(ByVal grpint_ As String) As String
        Return vr_deger("Select top 1 akr_grp From tbl_akrgrp where grpint = @grpint", "", "@grpint", grpint_)
    End Function

    ''' <summary>The sale price 1 of a fuel card (tbl_akrstk.satisfiyat1), or "0".</summary>
    Public Function get_akrstok_fiyat1(ByVal kod_ As String) As String
        Return vr_deger("Select top 1 satisfiyat1 From tbl_akrstk where stk_kod = @stk_kod", "0", "@stk_kod", kod_)
    End Function

    ''' <summary>The current purchase price of a fuel card (tbl_akrstk.alisfiyat), or "0".</summary>
    Public Function get_akstok_alfiyat(ByVal kod_ As String) As String
        Return vr_deger("Select top 1 alisfiyat From tbl_akrstk where stk_kod = @stk_kod", "0", "@stk_kod", kod_)
    End Function

    ''' <summary>The current purchase price of a goods card (tbl_emtstk.alisfiyat), or "0".</summary>
    Public Function get_emstok_alfiyat(ByVal kod_ As String) As String
        Return vr_deger("Select top 1 alisfiyat From tbl_emtstk where stk_kod = @stk_kod", "0", "@stk_kod", kod_)
    End Function

    ''' <summary>The project code (prjkod) of a fuel card, or "0".</summary>
    Public Function get_akrprojkod(ByVal kod_ As String) As String
        Return vr_deger("Select top 1 prjkod From tbl_akrstk where stk_kod = @stk_kod", "0", "@stk_kod", kod_)
    End Function

    ''' <summary>
    ''' The accounting code of a fuel card: the field frm_akryeni edits as txtmuhkod, stored in
    ''' ozelkod2. "0" when the card is unknown.
    ''' </summary>
    Public Function get_akrmuhskod(ByVal kod_ As String) As String
        Return vr_deger("Select top 1 ozelkod2 From tbl_akrstk where stk_kod = @stk_kod", "0", "@stk_kod", kod_)
    End Function

    ''' <summary>The project code (prjkod) of a customer, or "0".</summary>
    Public Function get_chprjkod(ByVal kod_ As String) As String
        Return vr_deger("Select top 1 prjkod From tbl_chmst where ch_kod = @ch_kod", "0", "@ch_kod", kod_)
    End Function

    ''' <summary>
    ''' The accounting code of a customer: the field frm_chyeni edits as txtmuhkod, stored in
    ''' ozelkod2. "0" when the customer is unknown.
    ''' </summary>
    Public Function get_chmuhkod(ByVal kod_ As String) As String
        Return vr_deger("Select top 1 ozelkod2 From tbl_chmst where ch_kod = @ch_kod", "0", "@ch_kod", kod_)
    End Function

    ''' <summary>
    ''' The stock a customer's balance is tracked in (tbl_chmst.uet_stk). "-" means none, which is
    ''' also what an unknown customer gives.
    ''' </summary>
    Public Function get_chuet(ByVal kod_ As String) As String
        Return vr_deger("Select top 1 uet_stk From tbl_chmst where ch_kod = @ch_kod", "-", "@ch_kod", kod_)
    End Function

    ''' <summary>The currency of a cash register (tbl_ksatan.doviz), or "".</summary>
    Public Function get_kasadoviz(ByVal ksa_kod_ As String) As String
        Return vr_deger("Select top 1 doviz From tbl_ksatan where ksa_kod = @ksa_kod", "", "@ksa_kod", ksa_kod_)
    End Function

    ''' <summary>
    ''' The cash in a register now: everything in minus everything out over its movements
    ''' (tbl_ksadet). 1500 in and 400 out give "1100".
    ''' </summary>
    Public Function get_kasarakam(ByVal ksa_kod_ As String) As String
        Return vr_fark("SELECT sum(giren) as girenler, sum(cikan) as cikanlar FROM tbl_ksadet where ksa_kod = @ksa_kod", "@ksa_kod", ksa_kod_)
    End Function

    ''' <summary>The extra percentage of a loyalty card group (tbl_pchgrp.extra), or "0".</summary>
    Public Function get_pchgrp_yuzdesi(ByVal grp_ As String) As String
        Return vr_deger("Select top 1 extra From tbl_pchgrp where pch_grp = @pch_grp", "0", "@pch_grp", grp_)
    End Function

#End Region

#Region "Plates, automation codes and slips"

    ''' <summary>The customer code a plate is registered to (tbl_chplaka), or "0".</summary>
    Public Function get_chkod_plakadan(ByVal plaka_ As String) As String
        Return vr_deger("Select top 1 ch_kod From tbl_chplaka where ch_plaka = @ch_plaka", "0", "@ch_plaka", plaka_)
    End Function

    ''' <summary>The customer name a plate is registered to (tbl_chplaka), or "".</summary>
    Public Function get_chad_plakadan(ByVal plaka_ As String) As String
        Return vr_deger("Select top 1 ch_ad From tbl_chplaka where ch_plaka = @ch_plaka", "", "@ch_plaka", plaka_)
    End Function

    ''' <summary>
    ''' The customer whose automation code (ch_ttskod, the code the pump automation file carries)
    ''' is this one, or "0".
    ''' </summary>
    Public Function get_chkod_otokoddan(ByVal otokod_ As String) As String
        Return vr_deger("Select top 1 ch_kod From tbl_chmst where ch_ttskod = @ch_ttskod", "0", "@ch_ttskod", otokod_)
    End Function

    ''' <summary>The fuel stock whose automation code (oto_kod) is this one, or "0".</summary>
    Public Function get_AKRstokkod_otokoddan(ByVal otokod_ As String) As String
        Return vr_deger("Select top 1 stk_kod From tbl_akrstk where oto_kod = @oto_kod", "0", "@oto_kod", otokod_)
    End Function

    ''' <summary>
    ''' The customer of the shift credit slip that already has this slip number
    ''' (tbl_pvrdvrsmst.belgeno), or "0" when the number is unused.
    ''' </summary>
    Public Function get_vrd_fisnodanchkod(ByVal fisno_ As String) As String
        Return vr_deger("Select top 1 chkod From tbl_pvrdvrsmst where belgeno = @belgeno", "0", "@belgeno", fisno_)
    End Function

    ''' <summary>
    ''' The prefix (kodbsl) of the automatic code of this kind for the user's group (tbl_kulauto,
    ''' keyed by MDI1.Labelgrup as save_otokod does), or "".
    ''' </summary>
    Public Function get_otokodbas(ByVal bolum_ As String) As String
        Return vr_deger("Select top 1 kodbsl From tbl_kulauto where kul_ad = @kul_ad and kodtip = @kodtip", "", "@kul_ad", MDI1.Labelgrup.Text, "@kodtip", bolum_)
    End Function

    ''' <summary>
    ''' The next automatic code of this kind: the group's prefix followed by the last number used
    ''' plus one, e.g. prefix "CH" and kodakt 41 give "CH42". save_otokod stores the number back
    ''' once the card is saved. "" when the group has no counter of this kind.
    ''' </summary>
    Public Function get_otokod(ByVal bolum_ As String) As String
        Dim sonuc As String = ""
        Try
            vr_hazirla("Select top 1 kodbsl, kodakt From tbl_kulauto where kul_ad = @kul_ad and kodtip = @kodtip", New String() {"@kul_ad", MDI1.Labelgrup.Text, "@kodtip", bolum_})
            dreadVR1 = cmdVR1.ExecuteReader()
            If dreadVR1.Read() Then
                Dim sayi As Double = 0
                If Not IsDBNull(dreadVR1("kodakt")) Then sayi = CDbl(dreadVR1("kodakt"))
                sonuc = Trim(dreadVR1("kodbsl").ToString) & Trim(Str(sayi + 1))
            End If
            dreadVR1.Close()
            DBVR1.Close()
        Catch ex As Exception
            xmesaj("Mod_Ver get_otokod", Err.Description, False)
            If dreadVR1 IsNot Nothing Then dreadVR1.Close()
            DBVR1.Close()
        End Try
        Return sonuc
    End Function

#End Region

#Region "Shifts"

    ''' <summary>
    ''' The change float a market till starts with: what the last shift of that till handed on
    ''' (tbl_mrkkasa.devredenbpra), or "0" for a till with no shift yet.
    ''' </summary>
    Public Function get_Mvrd_bozukpara(ByVal kasa_ As String) As String
        Return vr_deger("Select top 1 devredenbpra From tbl_mrkkasa where mvrkasa = @mvrkasa order by actrh DESC", "0", "@mvrkasa", kasa_)
    End Function

    ''' <summary>
    ''' The cashier of the shift still open on this market till (durum starting with "A"), or ""
    ''' when the till has no open shift.
    ''' </summary>
    Public Function get_Mvrd_prsad(ByVal kasa_ As String) As String
        Return vr_deger("Select top 1 prsad From tbl_mrkkasa where mvrkasa = @mvrkasa and left(durum,1) = 'A' order by actrh DESC", "", "@mvrkasa", kasa_)
    End Function

    ''' <summary>The goods a pump attendant sold in this shift (sum of tbl_pvrdemt.tutar).</summary>
    Public Function get_vrdPRS_emtsatis(ByVal pvradaid_ As String, ByVal prskod_ As String) As String
        Return vr_deger("Select sum(tutar) From tbl_pvrdemt where pvradaid = @pvradaid and prskod = @prskod", "0", "@pvradaid", pvradaid_, "@prskod", prskod_)
    End Function

    ''' <summary>
    ''' An attendant's cash entries of one kind in this shift (sum of tbl_pvrdtah.tutar), e.g.
    ''' "C/H Nakit Tahsilat" or "Pompacı Teslimatı".
    ''' </summary>
    Public Function get_vrdPRS_tahtan(ByVal pvradaid_ As String, ByVal prskod_ As String, ByVal islemtur_ As String) As String
        Return vr_deger("Select sum(tutar) From tbl_pvrdtah where pvradaid = @pvradaid and prskod = @prskod and islemtur = @islemtur", "0", "@pvradaid", pvradaid_, "@prskod", prskod_, "@islemtur", islemtur_)
    End Function

    ''' <summary>
    ''' An attendant's income or expense entries in this shift (sum of tbl_pvrdggk.tutar for
    ''' "Gelir Girişi" or "Gider Girişi").
    ''' </summary>
    Public Function get_vrdPRS_ggkdan(ByVal pvradaid_ As String, ByVal prskod_ As String, ByVal islemtur_ As String) As String
        Return vr_deger("Select sum(tutar) From tbl_pvrdggk where pvradaid = @pvradaid and prskod = @prskod and islemtur = @islemtur", "0", "@pvradaid", pvradaid_, "@prskod", prskod_, "@islemtur", islemtur_)
    End Function

    ''' <summary>
    ''' An attendant's credit slips of one kind ("C/H" customer, "PRS" staff) in this shift (sum of
    ''' tbl_pvrdvrsmst.tutar).
    ''' </summary>
    Public Function get_vrdPRS_veresiyeden(ByVal pvradaid_ As String, ByVal prskod_ As String, ByVal tur_ As String) As String
        Return vr_deger("Select sum(tutar) From tbl_pvrdvrsmst where pvradaid = @pvradaid and prskod = @prskod and tur = @tur", "0", "@pvradaid", pvradaid_, "@prskod", prskod_, "@tur", tur_)
    End Function

#End Region

#Region "Customers"

    ''' <summary>
    ''' The date of the customer's last payment (the latest tbl_chhrk row with alacak), as a short
    ''' date, or "" when the customer never paid.
    ''' </summary>
    Public Function get_chsonodemetarih(ByVal kod_ As String) As String
        Dim gelen As String = vr_deger("Select max(tarih) From tbl_chhrk where ch_kod = @ch_kod and alacak > 0", "", "@ch_kod", kod_)
        If gelen = "" Then Return ""
        Return CDate(gelen).ToShortDateString
    End Function

    ''' <summary>
    ''' What the customers of a group owe: the sum of the positive balances (bakiyech) in
    ''' tbl_chmst, which push_CHKkart keeps.
    ''' </summary>
    Public Function get_chgrup_alacagi(ByVal grp_ As String) As String
        Return vr_deger("Select sum(bakiyech) From tbl_chmst where ch_grp = @ch_grp and bakiyech > 0", "0", "@ch_grp", grp_)
    End Function

    ''' <summary>
    ''' What is owed to the customers of a group: the sum of the negative balances, returned with
    ''' its minus sign.
    ''' </summary>
    Public Function get_chgrup_borcu(ByVal grp_ As String) As String
        Return vr_deger("Select sum(bakiyech) From tbl_chmst where ch_grp = @ch_grp and bakiyech < 0", "0", "@ch_grp", grp_)
    End Function

#End Region

#Region "Loyalty cards"

    ''' <summary>
    ''' How many times a card earned points on this day (tbl_pchhrk rows "Puan Kazanma" of the card
    ''' dated that day).
    ''' </summary>
    Public Function get_pchkartkullanimsayi(ByVal kartno_ As String, ByVal tarih_ As String) As String
        Return vr_deger("Select count(*) From tbl_pchhrk where kartno = @kartno and islemtur = 'Puan Kazanma' and tarih >= convert(datetime,@tarih1,103) and tarih <= convert(datetime,@tarih2,103)", "0", "@kartno", kartno_, "@tarih1", CDate(tarih_).ToShortDateString, "@tarih2", vr_gunsonu(tarih_))
    End Function

#End Region

#Region "Counts"

    ''' <summary>
    ''' The number of movements on a card of this kind: CH customer, BN bank account, GG
    ''' income/expense, PCH loyalty card, PRS staff, VOS vehicle card. Any other kind gives "0".
    ''' </summary>
    Public Function ver_KartHRKsayi(ByVal kod_ As String, ByVal tur_ As String) As String
        Select Case tur_
            Case "CH"
                Return vr_deger("Select count(*) From tbl_chhrk where ch_kod = @kod", "0", "@kod", kod_)
            Case "BN"
                Return vr_deger("Select count(*) From tbl_bnkdet where hsp_kod = @kod", "0", "@kod", kod_)
            Case "GG"
                Return vr_deger("Select count(*) From tbl_gghrk where gg_kod = @kod", "0", "@kod", kod_)
            Case "PCH"
                Return vr_deger("Select count(*) From tbl_pchhrk where pch_kod = @kod", "0", "@kod", kod_)
            Case "PRS"
                Return vr_deger("Select count(*) From tbl_prshrk where prs_kod = @kod", "0", "@kod", kod_)
            Case "VOS"
                Return vr_deger("Select count(*) From tbl_vosislem where kartno = @kod", "0", "@kod", kod_)
        End Select
        Return "0"
    End Function

    ''' <summary>The number of pump shifts a staff member took part in (tbl_pvrdprs).</summary>
    Public Function ver_prsDahilVRdsayi(ByVal prskod_ As String) As String
        Return vr_deger("Select count(*) From tbl_pvrdprs where prskod = @prskod", "0", "@prskod", prskod_)
    End Function

    ''' <summary>The number of stock movements of a fuel (akaryakit_ True) or goods card.</summary>
    Public Function ver_Stokhrksayi(ByVal kod_ As String, ByVal akaryakit_ As Boolean) As String
        If akaryakit_ = True Then
            Return vr_deger("Select count(*) From tbl_akrhrk where stk_kod = @stk_kod", "0", "@stk_kod", kod_)
        Else
            Return vr_deger("Select count(*) From tbl_emthrk where stk_kod = @stk_kod", "0", "@stk_kod", kod_)
        End If
    End Function

    ''' <summary>The number of meters defined on a fuel card (tbl_vrdsyctan.stokkod).</summary>
    Public Function ver_akrSayacSayi(ByVal kod_ As String) As String
        Return vr_deger("Select count(*) From tbl_vrdsyctan where stokkod = @stokkod", "0", "@stokkod", kod_)
    End Function

    ''' <summary>The number of meters on an island (tbl_vrdsyctan.ada_t).</summary>
    Public Function ver_adakayitsayi_syc(ByVal ada_ As String) As String
        Return vr_deger("Select count(*) From tbl_vrdsyctan where ada_t = @ada_t", "0", "@ada_t", ada_)
    End Function

    ''' <summary>The number of movements of a meter (tbl_vrdsychrk).</summary>
    Public Function ver_syckayitsayi_hrk(ByVal sayackod_ As String) As String
        Return vr_deger("Select count(*) From tbl_vrdsychrk where sayackod = @sayackod", "0", "@sayackod", sayackod_)
    End Function

    ''' <summary>
    ''' The code for a new meter: one above the highest numeric meter code, two digits at least,
    ''' e.g. codes 01..07 give "08". "01" when there is none.
    ''' </summary>
    Public Function ver_yenisayackod() As String
        Dim enbuyuk As Double = 0
        Try
            vr_hazirla("Select sayackod From tbl_vrdsyctan", New String() {})
            dreadVR1 = cmdVR1.ExecuteReader()
            Do While dreadVR1.Read()
                If IsNumeric(dreadVR1("sayackod").ToString) Then
                    If CDbl(dreadVR1("sayackod").ToString) > enbuyuk Then enbuyuk = CDbl(dreadVR1("sayackod").ToString)
                End If
            Loop
            dreadVR1.Close()
            DBVR1.Close()
        Catch ex As Exception
            xmesaj("Mod_Ver ver_yenisayackod", Err.Description, False)
            If dreadVR1 IsNot Nothing Then dreadVR1.Close()
            DBVR1.Close()
        End Try
        Return Format(Int(enbuyuk) + 1, "00")
    End Function

    ''' <summary>The number of fuel cards in a fuel group.</summary>
    Public Function ver_akrkayitsayi_grup(ByVal grp_ As String) As String
        Return vr_deger("Select count(*) From tbl_akrstk where akr_grp = @grp", "0", "@grp", grp_)
    End Function

    ''' <summary>The number of goods cards in a goods group.</summary>
    Public Function ver_emtkayitsayi_grup(ByVal grp_ As String) As String
        Return vr_deger("Select count(*) From tbl_emtstk where emt_grp = @grp", "0", "@grp", grp_)
    End Function

    ''' <summary>The number of bank accounts in a bank group.</summary>
    Public Function ver_bnkkayitsayi_grup(ByVal grp_ As String) As String
        Return vr_deger("Select count(*) From tbl_bnkhsp where bnk_grp = @grp", "0", "@grp", grp_)
    End Function

    ''' <summary>The number of customers in a customer group.</summary>
    Public Function ver_chkkayitsayi_grup(ByVal grp_ As String) As String
        Return vr_deger("Select count(*) From tbl_chmst where ch_grp = @grp", "0", "@grp", grp_)
    End Function

    ''' <summary>The number of customers in this class of this customer group.</summary>
    Public Function ver_chsnfkayitsayi_grup(ByVal snf_ As String, ByVal grp_ As String) As String
        Return vr_deger("Select count(*) From tbl_chmst where ch_grp = @grp and ch_snf = @snf", "0", "@grp", grp_, "@snf", snf_)
    End Function

    ''' <summary>The number of class definitions with this name under this customer group.</summary>
    Public Function ver_chsnfkayitsayi_tablo(ByVal snf_ As String, ByVal grp_ As String) As String
        Return vr_deger("Select count(*) From tbl_chsnf where ch_grp = @grp and ch_snf = @snf", "0", "@grp", grp_, "@snf", snf_)
    End Function

    ''' <summary>The number of loyalty cards in a loyalty card group.</summary>
    Public Function ver_pchkayitsayi_grup(ByVal grp_ As String) As String
        Return vr_deger("Select count(*) From tbl_pchmst where pch_grp = @grp", "0", "@grp", grp_)
    End Function

    ''' <summary>The number of staff cards in a staff group.</summary>
    Public Function ver_prskayitsayi_grup(ByVal grp_ As String) As String
        Return vr_deger("Select count(*) From tbl_prsmst where prs_grp = @grp", "0", "@grp", grp_)
    End Function

    ''' <summary>The number of cash registers kept in this currency.</summary>
    Public Function ver_dvzkayitsayi_kasa(ByVal doviz_ As String) As String
        Return vr_deger("Select count(*) From tbl_ksatan where doviz = @doviz", "0", "@doviz", doviz_)
    End Function

    ''' <summary>The number of bank accounts kept in this currency.</summary>
    Public Function ver_dvzkayitsayi_banka(ByVal doviz_ As String) As String
        Return vr_deger("Select count(*) From tbl_bnkhsp where dovizad = @doviz", "0", "@doviz", doviz_)
    End Function

    ''' <summary>The number of movements of a cash register (tbl_ksadet).</summary>
    Public Function ver_kasakayitsayi_islem(ByVal ksa_kod_ As String) As String
        Return vr_deger("Select count(*) From tbl_ksadet where ksa_kod = @ksa_kod", "0", "@ksa_kod", ksa_kod_)
    End Function

    ''' <summary>The number of users in a user group.</summary>
    Public Function ver_kulkayitsayi_grup(ByVal grp_ As String) As String
        Return vr_deger("Select count(*) From tbl_kullanici where kul_grp = @grp", "0", "@grp", grp_)
    End Function

    ''' <summary>
    ''' The number of customer movements a user recorded (tbl_chhrk.sahip). The form says "at
    ''' least", as other ledgers carry the user too.
    ''' </summary>
    Public Function ver_kulkayitsayi_islem(ByVal kul_ad_ As String) As String
        Return vr_deger("Select count(*) From tbl_chhrk where sahip = @sahip", "0", "@sahip", kul_ad_)
    End Function

#End Region

#Region "Balances"

    ''' <summary>A customer's balance (debit minus credit) up to the end of the given day.</summary>
    Public Function ver_chk_tarihbakiye(ByVal kod_ As String, ByVal tarih_ As String) As String
        Return vr_fark("select sum(borc), sum(alacak) from tbl_chhrk where ch_kod = @kod and tarih <= convert(datetime,@tarih,103)", "@kod", kod_, "@tarih", vr_gunsonu(tarih_))
    End Function

    ''' <summary>A staff card's balance up to the end of the given day (tbl_prshrk).</summary>
    Public Function ver_prsmst_tarihbakiye(ByVal kod_ As String, ByVal tarih_ As String) As String
        Return vr_fark("select sum(borc), sum(alacak) from tbl_prshrk where prs_kod = @kod and tarih <= convert(datetime,@tarih,103)", "@kod", kod_, "@tarih", vr_gunsonu(tarih_))
    End Function

    ''' <summary>An income/expense card's balance up to the end of the given day (tbl_gghrk).</summary>
    Public Function ver_ggkart_tarihbakiye(ByVal kod_ As String, ByVal tarih_ As String) As String
        Return vr_fark("select sum(borc), sum(alacak) from tbl_gghrk where gg_kod = @kod and tarih <= convert(datetime,@tarih,103)", "@kod", kod_, "@tarih", vr_gunsonu(tarih_))
    End Function

    ''' <summary>
    ''' A bank account's balance up to the end of the given day: the account rows only (poshrk =
    ''' 0), as push_bnkkart keeps hsp_bakiye.
    ''' </summary>
    Public Function ver_bnkhsp_tarihbakiye(ByVal kod_ As String, ByVal tarih_ As String) As String
        Return vr_fark("select sum(borc), sum(alacak) from tbl_bnkdet where hsp_kod = @kod and poshrk = 0 and tarih <= convert(datetime,@tarih,103)", "@kod", kod_, "@tarih", vr_gunsonu(tarih_))
    End Function

    ''' <summary>
    ''' A loyalty card's point balance up to the end of the given day: points earned (alacak)
    ''' minus points used (borc), as push_vproPCH keeps pcpubakiye.
    ''' </summary>
    Public Function ver_pchkart_tarihbakiye(ByVal kod_ As String, ByVal tarih_ As String) As String
        Return vr_fark("select sum(alacak), sum(borc) from tbl_pchhrk where pch_kod = @kod and tarih <= convert(datetime,@tarih,103)", "@kod", kod_, "@tarih", vr_gunsonu(tarih_))
    End Function

    ''' <summary>
    ''' The quantity of a goods card up to the end of the given day, over all its movements (the
    ''' figure push_emtkart keeps as vitrinmiktar).
    ''' </summary>
    Public Function ver_emtstok_V_tarihbakiye(ByVal kod_ As String, ByVal tarih_ As String) As String
        Return vr_fark("select sum(giren), sum(cikan) from tbl_emthrk where stk_kod = @kod and tarih <= convert(datetime,@tarih,103)", "@kod", kod_, "@tarih", vr_gunsonu(tarih_))
    End Function

    ''' <summary>
    ''' The cash a register carries into the given day: in minus out over its movements recorded
    ''' before that day (ksi_crt, the day frm_kasa lists them under).
    ''' </summary>
    Public Function ver_kasadevirrakam(ByVal ksa_kod_ As String, ByVal tarih_ As String) As String
        Return vr_fark("select sum(giren), sum(cikan) from tbl_ksadet where ksa_kod = @ksa_kod and ksi_crt < convert(datetime,@tarih,103)", "@ksa_kod", ksa_kod_, "@tarih", CDate(tarih_).ToShortDateString)
    End Function

    ''' <summary>
    ''' An income/expense card's balance within one month (donem "01".."12"), shown with two
    ''' decimals.
    ''' </summary>
    Public Function ver_ggkbakiye_donem(ByVal kod_ As String, ByVal donem_ As String) As String
        Return paraformat(vr_fark("select sum(borc), sum(alacak) from tbl_gghrk where gg_kod = @kod and donem = @donem", "@kod", kod_, "@donem", donem_), "2", True)
    End Function

    ''' <summary>
    ''' The fuel sold from a card within one month (donem "01".."12"): outgoing quantity, leaving
    ''' out transfers and carry-over rows as the sales reports do.
    ''' </summary>
    Public Function ver_akrsatis_donem(ByVal kod_ As String, ByVal donem_ As String) As String
        Return paraformat(vr_deger("select sum(cikan) from tbl_akrhrk where stk_kod = @kod and donem = @donem and islemtur <> 'Stok Transferi' and islemtur <> 'Devir'", "0", "@kod", kod_, "@donem", donem_), "2", True)
    End Function

    ''' <summary>The goods sold from a card within one month, counted like ver_akrsatis_donem.</summary>
    Public Function ver_emtsatis_donem(ByVal kod_ As String, ByVal donem_ As String) As String
        Return paraformat(vr_deger("select sum(cikan) from tbl_emthrk where stk_kod = @kod and donem = @donem and islemtur <> 'Stok Transferi' and islemtur <> 'Devir'", "0", "@kod", kod_, "@donem", donem_), "2", True)
    End Function

#End Region

#Region "Users"

    ''' <summary>
    ''' The agenda note a user left for this day and month (TBL_USEMSG), or "" when there is none.
    ''' </summary>
    Public Function ver_ogunkumesaj(ByVal userid_ As String, ByVal gun_ As Integer, ByVal ayy_ As Integer) As String
        Return vr_deger("Select top 1 mmsg From TBL_USEMSG where userid = @userid and mday = @mday and mmonth = @mmonth", "", "@userid", userid_, "@mday", gun_.ToString, "@mmonth", ayy_.ToString)
    End Function

#End Region

End Module
