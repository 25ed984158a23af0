Imports System.Data.SqlClient

''' <summary>
''' Silme işlemleri. Every routine removes the rows that its name and arguments point at, in the
''' table the save/x routines write them to. Deletes run on conR and the look-ups before them on
''' conS, like the edit_ and push_ routines. A code argument of "*" means every code. The routines
''' that delete ledger rows (ch, prs, bnk, gg and the "islem" stock deletes) read the codes of the
''' rows first and push those cards afterwards, so the card balances read as before the posting.
''' The plain fuel delete (delete_akrhrk_karsikod with False) leaves the push to its callers,
''' which all push the stock cards they loaded.
''' </summary>
Module Moddelete
    Private cmdDL As SqlCommand
    Private cmdDLs As SqlCommand
    Private dreadDL As SqlDataReader
    Private dlsql As String

    ''' <summary>
    ''' Runs one delete or update on conR. prm_ holds name/value pairs; a name that is not in the
    ''' SQL text is skipped, so the optional code conditions can share one list.
    ''' </summary>
    Private Sub dl_komut(ByVal nerden_ As String, ByVal sql_ As String, ByVal ParamArray prm_() As String)
        Try
            cmdDL = New SqlCommand(sql_, conR)
            For i As Integer = 0 To prm_.Length - 2 Step 2
                If sql_.Contains(prm_(i)) Then cmdDL.Parameters.AddWithValue(prm_(i), If(prm_(i + 1), ""))
            Next
            cmdDL.ExecuteNonQuery()
            cmdDL.Dispose()
        Catch ex As Exception
            xmesaj("DEL " & nerden_, Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the first one or two columns of every row the select returns, each as text. The
    ''' reader is closed before the caller deletes or pushes anything.
    ''' </summary>
    Private Function dl_oku(ByVal sql_ As String, ByVal ParamArray prm_() As String) As List(Of String())
        Dim satirlar As New List(Of String())
        Try
            cmdDLs = New SqlCommand(sql_, conS)
            For i As Integer = 0 To prm_.Length - 2 Step 2
                If sql_.Contains(prm_(i)) Then cmdDLs.Parameters.AddWithValue(prm_(i), If(prm_(i + 1), ""))
            Next
            dreadDL = cmdDLs.ExecuteReader
            Do While dreadDL.Read
                If dreadDL.FieldCount > 1 Then
                    satirlar.Add(New String() {dreadDL(0).ToString, dreadDL(1).ToString})
                Else
                    satirlar.Add(New String() {dreadDL(0).ToString, ""})
                End If
            Loop
            dreadDL.Close()
            cmdDLs.Dispose()
        Catch ex As Exception
            If dreadDL IsNot Nothing Then dreadDL.Close()
            xmesaj("SEL DEL", Err.Description, False)
        End Try
        Return satirlar
    End Function

    ''' <summary>
    ''' Deletes the movement rows of tablo_ whose anahtarkolon_ equals anahtar_, limited to the card
    ''' kod_ in kodkolon_ unless kod_ is "*", and to karsitur_ unless it is "". With kart_ set, the
    ''' cards of the deleted rows are pushed afterwards: "CH", "PRS", "BNK", "GG", "AKR" or "EMT"
    ''' (stock cards by their depot, dprint).
    ''' </summary>
    Private Sub hareketsil(ByVal tablo_ As String, ByVal kodkolon_ As String, ByVal anahtarkolon_ As String, ByVal anahtar_ As String, ByVal kod_ As String, ByVal karsitur_ As String, ByVal kart_ As String)
        dlsql = " from " & tablo_ & " where " & anahtarkolon_ & " =@anahtar"
        If kod_ <> "*" Then dlsql = dlsql & " and " & kodkolon_ & " =@kod"
        If karsitur_ <> "" Then dlsql = dlsql & " and karsitur =@karsitur"
        Dim kartlar As New List(Of String())
        If kart_ <> "" Then
            If kart_ = "EMT" Then
                kartlar = dl_oku("select distinct " & kodkolon_ & ", dprint" & dlsql, "@anahtar", anahtar_, "@kod", kod_, "@karsitur", karsitur_)
            Else
                kartlar = dl_oku("select distinct " & kodkolon_ & dlsql, "@anahtar", anahtar_, "@kod", kod_, "@karsitur", karsitur_)
            End If
        End If
        dl_komut(tablo_, "delete" & dlsql, "@anahtar", anahtar_, "@kod", kod_, "@karsitur", karsitur_)
        Application.DoEvents()
        For Each k As String() In kartlar
            If Len(k(0)) = 0 Then Continue For
            Select Case kart_
                Case "CH" : push_CHKkart(k(0), "*")
                Case "PRS" : push_prskart(k(0), "*")
                Case "BNK" : push_bnkkart(k(0), "*")
                Case "GG" : push_ggkart(k(0), "*")
                Case "AKR" : push_akrkart(k(0), "*")
                Case "EMT" : push_emtkart(k(0), "*", CInt(Val(k(1))))
            End Select
        Next
    End Sub

#Region "Cari hareketleri (tbl_chhrk, tbl_chhdt)"
    Public Sub delete_chhrk_karsikod(ByVal karsikod_ As String, ByVal ch_kod_ As String)
        hareketsil("tbl_chhrk", "ch_kod", "karsikod", karsikod_, ch_kod_, "", "CH")
    End Sub
    Public Sub delete_chhrk_blgID(ByVal belgeid_ As String, ByVal ch_kod_ As String)
        hareketsil("tbl_chhrk", "ch_kod", "belgeid", belgeid_, ch_kod_, "", "CH")
    End Sub
    ''' <summary>
    ''' The shift postings carry the shift key (ada or till and shift id) as karsikod with karsitur
    ''' "Vardiya".
    ''' </summary>
    Public Sub delete_chhrkKarsiKod_VRD(ByVal vrdkey_ As String)
        hareketsil("tbl_chhrk", "ch_kod", "karsikod", vrdkey_, "*", "Vardiya", "CH")
    End Sub
    ''' <summary>
    ''' A cheque endorsed to an account is posted with the cheque id in crocekid.
    ''' </summary>
    Public Sub delete_chhrk_cirocek(ByVal cekid_ As String, ByVal cirochkod_ As String)
        hareketsil("tbl_chhrk", "ch_kod", "crocekid", cekid_, cirochkod_, "", "CH")
    End Sub
    ''' <summary>
    ''' Removes the invoice postings that a slips-to-invoice run booked under its id in yazarkasano.
    ''' </summary>
    Public Sub delete_chhareketyazarkasano(ByVal kimlik_ As String)
        hareketsil("tbl_chhrk", "ch_kod", "yazarkasano", kimlik_, "*", "", "CH")
    End Sub
    Public Sub delete_chhdt_blgID(ByVal belgeid_ As String, ByVal chkod_ As String)
        hareketsil("tbl_chhdt", "chkod", "belgeid", belgeid_, chkod_, "", "")
    End Sub
    Public Sub delete_chhdt_VRDID(ByVal vrdkey_ As String)
        hareketsil("tbl_chhdt", "chkod", "vrdno", vrdkey_, "*", "", "")
    End Sub
#End Region

#Region "Personel, banka, gelir-gider ve kasa hareketleri"
    Public Sub delete_prshrkkarsikod(ByVal karsikod_ As String, ByVal prs_kod_ As String)
        hareketsil("tbl_prshrk", "prs_kod", "karsikod", karsikod_, prs_kod_, "", "PRS")
    End Sub
    Public Sub delete_prshrkBelgeId(ByVal belgeid_ As String, ByVal prs_kod_ As String)
        hareketsil("tbl_prshrk", "prs_kod", "belgeid", belgeid_, prs_kod_, "", "PRS")
    End Sub
    Public Sub delete_prshrkkarsikod_VRD(ByVal vrdkey_ As String)
        hareketsil("tbl_prshrk", "prs_kod", "karsikod", vrdkey_, "*", "Vardiya", "PRS")
    End Sub

    Public Sub delete_bnkhrkBelgeID(ByVal belgeid_ As String, ByVal hsp_kod_ As String)
        hareketsil("tbl_bnkdet", "hsp_kod", "belgeid", belgeid_, hsp_kod_, "", "BNK")
    End Sub
    Public Sub delete_bnkhrkKarsiKOD(ByVal karsikod_ As String, ByVal hsp_kod_ As String)
        hareketsil("tbl_bnkdet", "hsp_kod", "karsikod", karsikod_, hsp_kod_, "", "BNK")
    End Sub
    Public Sub delete_bnkhrkKarsiKOD_VRD(ByVal vrdkey_ As String)
        hareketsil("tbl_bnkdet", "hsp_kod", "karsikod", vrdkey_, "*", "Vardiya", "BNK")
    End Sub

    Public Sub delete_ggislemkarsikod(ByVal karsikod_ As String, ByVal gg_kod_ As String)
        hareketsil("tbl_gghrk", "gg_kod", "karsikod", karsikod_, gg_kod_, "", "GG")
    End Sub
    Public Sub delete_ggislembelgeid(ByVal belgeid_ As String, ByVal gg_kod_ As String)
        hareketsil("tbl_gghrk", "gg_kod", "belgeid", belgeid_, gg_kod_, "", "GG")
    End Sub

    ''' <summary>
    ''' Till rows (tbl_ksadet) by their own id, limited to the till ksa_kod_.
    ''' </summary>
    Public Sub delete_kasaislemBelgeID(ByVal belgeid_ As String, ByVal ksa_kod_ As String)
        hareketsil("tbl_ksadet", "ksa_kod", "belgeid", belgeid_, ksa_kod_, "", "")
    End Sub
    ''' <summary>
    ''' Till rows booked for another record: karsikod_ is that record's id (cheque or shift) and
    ''' karsitur_ the type the posting gave ("CEK", "Vardiya"), which tbl_ksadet keeps in karsitip.
    ''' </summary>
    Public Sub delete_kasaislemKarsiKod(ByVal karsikod_ As String, ByVal karsitur_ As String)
        dl_komut("tbl_ksadet", "delete from tbl_ksadet where karsikod =@karsikod and karsitip =@karsitip", "@karsikod", karsikod_, "@karsitip", karsitur_)
    End Sub
#End Region

#Region "Stok hareketleri (tbl_akrhrk, tbl_emthrk) ve sayaç hareketleri"
    ''' <summary>
    ''' With kaduzenle_ True the stock cards of the deleted rows are pushed; the callers that pass
    ''' False push the cards they loaded themselves.
    ''' </summary>
    Public Sub delete_akrhrk_karsikod(ByVal karsikod_ As String, ByVal kaduzenle_ As Boolean)
        hareketsil("tbl_akrhrk", "stk_kod", "karsikod", karsikod_, "*", "", If(kaduzenle_, "AKR", ""))
    End Sub
    Public Sub delete_akrhrk_blgid(ByVal belgeid_ As String, ByVal stk_kod_ As String)
        hareketsil("tbl_akrhrk", "stk_kod", "belgeid", belgeid_, stk_kod_, "", "AKR")
    End Sub
    Public Sub delete_arkislemkarsikod(ByVal karsikod_ As String, ByVal stk_kod_ As String)
        hareketsil("tbl_akrhrk", "stk_kod", "karsikod", karsikod_, stk_kod_, "", "AKR")
    End Sub
    Public Sub delete_emthrk_karsikod(ByVal karsikod_ As String)
        hareketsil("tbl_emthrk", "stk_kod", "karsikod", karsikod_, "*", "", "EMT")
    End Sub
    Public Sub delete_emthrk_BelgeID(ByVal belgeid_ As String, ByVal stk_kod_ As String)
        hareketsil("tbl_emthrk", "stk_kod", "belgeid", belgeid_, stk_kod_, "", "EMT")
    End Sub
    Public Sub delete_emtislemkarsikod(ByVal karsikod_ As String, ByVal stk_kod_ As String)
        hareketsil("tbl_emthrk", "stk_kod", "karsikod", karsikod_, stk_kod_, "", "EMT")
    End Sub
    ''' <summary>
    ''' Meter movements of a pump shift (savehrk_sayac writes them with the shift key in vrdno).
    ''' The caller then runs push_sayac for each meter of the shift.
    ''' </summary>
    Public Sub delete_sayachrk(ByVal vrdkey_ As String)
        dl_komut("tbl_vrdsychrk", "delete from tbl_vrdsychrk where vrdno =@vrdno", "@vrdno", vrdkey_)
    End Sub
#End Region

#Region "Çek-senet (tbl_ycekmst, tbl_ycekdet)"
    ''' <summary>
    ''' Removes the cheque's movement rows of one kind (islem: "Ciro", "Takas", "Tahsilat",
    ''' "T.Tahsilat", "Ödeme"), which frm_cksn_islem wrote through xceksnt_detay.
    ''' </summary>
    Public Sub delete_cekhareketi(ByVal cek_id_ As String, ByVal islem_ As String, ByVal chkod_ As String)
        dl_komut("tbl_ycekdet", "delete from tbl_ycekdet where cek_id =@cek_id and islem =@islem", "@cek_id", cek_id_, "@islem", islem_)
    End Sub
    ''' <summary>
    ''' Removes the cheque's master row. With silme_ True (the cheque is deleted) every movement row
    ''' goes too; with False (the cheque is saved again) only its "Çek Girişi" row, which the save
    ''' writes again, and the later movements stay. The account's cheque balance is pushed after.
    ''' </summary>
    Public Sub delete_cekdetayli(ByVal cek_id_ As String, ByVal chkod_ As String, ByVal tutar_ As String, ByVal silme_ As Boolean)
        If silme_ = True Then
            dl_komut("tbl_ycekdet", "delete from tbl_ycekdet where cek_id =@cek_id", "@cek_id", cek_id_)
        Else
            dl_komut("tbl_ycekdet", "delete from tbl_ycekdet where cek_id =@cek_id and islem =@islem", "@cek_id", cek_id_, "@islem", "Çek Girişi")
        End If
        dl_komut("tbl_ycekmst", "delete from tbl_ycekmst where cek_id =@cek_id", "@cek_id", cek_id_)
        If Len(chkod_) > 1 Then push_CHKkart(chkod_, "*")
    End Sub
#End Region

#Region "Fatura ve irsaliye"
    Public Sub delete_ftrakralm(ByVal ftr_ids_ As String, ByVal chkod_ As String, ByVal ftr_no_ As String)
        dl_komut("tbl_ftrakralm", "delete from tbl_ftrakralm where ftr_ids =@ftr_ids and chkod =@chkod and ftr_no =@ftr_no", "@ftr_ids", ftr_ids_, "@chkod", chkod_, "@ftr_no", ftr_no_)
    End Sub
    Public Sub delete_ftremtalm(ByVal ftr_ids_ As String, ByVal chkod_ As String, ByVal ftr_no_ As String)
        dl_komut("tbl_ftremalm", "delete from tbl_ftremalm where ftr_ids =@ftr_ids and chkod =@chkod and ftr_no =@ftr_no", "@ftr_ids", ftr_ids_, "@chkod", chkod_, "@ftr_no", ftr_no_)
    End Sub
    ''' <summary>
    ''' Invoice lines and invoice expenses of a fuel purchase invoice.
    ''' </summary>
    Public Sub delete_akrfatdetay_msrf(ByVal ftr_ids_ As String)
        dl_komut("tbl_ftrakrald", "delete from tbl_ftrakrald where ftr_ids =@ftr_ids", "@ftr_ids", ftr_ids_)
        dl_komut("tbl_ftramasraf", "delete from tbl_ftramasraf where ftr_ids =@ftr_ids", "@ftr_ids", ftr_ids_)
    End Sub
    Public Sub delete_emtfatdetay_msrf(ByVal ftr_ids_ As String)
        dl_komut("tbl_ftremald", "delete from tbl_ftremald where ftr_ids =@ftr_ids", "@ftr_ids", ftr_ids_)
        dl_komut("tbl_ftremasraf", "delete from tbl_ftremasraf where ftr_ids =@ftr_ids", "@ftr_ids", ftr_ids_)
    End Sub
    ''' <summary>
    ''' Supplier rows that the purchase invoice wrote for its items (xakar_tedarikci /
    ''' xemt_tedarikci, keyed by the invoice id).
    ''' </summary>
    Public Sub delete_akrted(ByVal ftr_ids_ As String)
        dl_komut("tbl_akrted", "delete from tbl_akrted where belgeid =@ftr_ids", "@ftr_ids", ftr_ids_)
    End Sub
    Public Sub delete_emtted(ByVal ftr_ids_ As String)
        dl_komut("tbl_emtted", "delete from tbl_emtted where belgeid =@ftr_ids", "@ftr_ids", ftr_ids_)
    End Sub
    ''' <summary>
    ''' Standard sales invoice: lines first, then the master.
    ''' </summary>
    Public Sub delete_stdsatfat(ByVal ftr_ids_ As String)
        dl_komut("tbl_ftsstddty", "delete from tbl_ftsstddty where ftr_ids =@ftr_ids", "@ftr_ids", ftr_ids_)
        dl_komut("tbl_ftsstdmst", "delete from tbl_ftsstdmst where ftr_ids =@ftr_ids", "@ftr_ids", ftr_ids_)
    End Sub
    ''' <summary>
    ''' Delivery note lines and master; an edit writes both again.
    ''' </summary>
    Public Sub delete_akrirsdetay(ByVal irs_ids_ As String)
        dl_komut("tbl_irsakrald", "delete from tbl_irsakrald where irs_ids =@irs_ids", "@irs_ids", irs_ids_)
        dl_komut("tbl_irsakralm", "delete from tbl_irsakralm where irs_ids =@irs_ids", "@irs_ids", irs_ids_)
    End Sub
    Public Sub delete_emtirsdetay(ByVal irs_ids_ As String)
        dl_komut("tbl_irsemtald", "delete from tbl_irsemtald where irs_ids =@irs_ids", "@irs_ids", irs_ids_)
        dl_komut("tbl_irsemtalm", "delete from tbl_irsemtalm where irs_ids =@irs_ids", "@irs_ids", irs_ids_)
    End Sub
    ''' <summary>
    ''' Depot transfer header; its stock movements go through delete_emthrk_karsikod.
    ''' </summary>
    Public Sub delete_emdepotrans(ByVal belgeid_ As String)
        dl_komut("tbl_emtdptrn", "delete from tbl_emtdptrn where belgeid =@belgeid", "@belgeid", belgeid_)
    End Sub
    ''' <summary>
    ''' Stock count: master, groups and lines of one count number.
    ''' </summary>
    Public Sub delete_emt_sayim(ByVal sayimno_ As String)
        dl_komut("tbl_emtsymdet", "delete from tbl_emtsymdet where sayimno =@sayimno", "@sayimno", sayimno_)
        dl_komut("tbl_emtsymgrp", "delete from tbl_emtsymgrp where sayimno =@sayimno", "@sayimno", sayimno_)
        dl_komut("tbl_emtsymmst", "delete from tbl_emtsymmst where sayimno =@sayimno", "@sayimno", sayimno_)
    End Sub
#End Region

#Region "Pompa vardiyası"
    ''' <summary>
    ''' Detail tables of one island shift (pvradaid); the master row goes through
    ''' delete_vrd_master_ada.
    ''' </summary>
    Public Sub delete_vrd_tablolar(ByVal pvradaid_ As String)
        For Each tablo As String In New String() {"tbl_pvrdemt", "tbl_pvrdggk", "tbl_pvrdprs", "tbl_pvrdsyc", "tbl_pvrdtah", "tbl_pvrdvrsdty", "tbl_pvrdvrsmst"}
            dl_komut(tablo, "delete from " & tablo & " where pvradaid =@pvradaid", "@pvradaid", pvradaid_)
        Next
    End Sub
    Public Sub delete_vrd_master_ada(ByVal pvradaid_ As String, ByVal vrdid_ As String, ByVal sayacli_ As String, ByVal chveresiye_ As String)
        dl_komut("tbl_pvrdada", "delete from tbl_pvrdada where pvradaid =@pvradaid", "@pvradaid", pvradaid_)
        xmesaj("Vardiya Silme", vrdid_ & "/" & pvradaid_ & " Sayaçlı : " & sayacli_ & " C/H Veresiye : " & chveresiye_, False)
    End Sub
    ''' <summary>
    ''' One entry of an open shift, picked by the columns the entry forms list.
    ''' </summary>
    Public Sub delete_pv_GGK_giris(ByVal pvradaid_ As String, ByVal prskod_ As String, ByVal ggkod_ As String, ByVal islemtur_ As String, ByVal belgeno_ As String)
        dl_komut("tbl_pvrdggk", "delete from tbl_pvrdggk where pvradaid =@pvradaid and prskod =@prskod and ggkod =@ggkod and islemtur =@islemtur and belgeno =@belgeno", "@pvradaid", pvradaid_, "@prskod", prskod_, "@ggkod", ggkod_, "@islemtur", islemtur_, "@belgeno", belgeno_)
    End Sub
    Public Sub delete_pv_emtia_giris(ByVal pvradaid_ As String, ByVal stkkod_ As String, ByVal belge_ As String)
        dl_komut("tbl_pvrdemt", "delete from tbl_pvrdemt where pvradaid =@pvradaid and stkkod =@stkkod and belge =@belge", "@pvradaid", pvradaid_, "@stkkod", stkkod_, "@belge", belge_)
    End Sub
    Public Sub delete_pv_kktsil_giris(ByVal pvradaid_ As String, ByVal prskod_ As String, ByVal chkod_ As String, ByVal poskod_ As String, ByVal belgeno_ As String)
        dl_komut("tbl_pvrdtah", "delete from tbl_pvrdtah where pvradaid =@pvradaid and prskod =@prskod and chkod =@chkod and poskod =@poskod and belgeno =@belgeno", "@pvradaid", pvradaid_, "@prskod", prskod_, "@chkod", chkod_, "@poskod", poskod_, "@belgeno", belgeno_)
    End Sub
    Public Sub delete_pv_naktahsil_giris(ByVal pvradaid_ As String, ByVal prskod_ As String, ByVal chkod_ As String, ByVal islemtur_ As String, ByVal belgeno_ As String)
        dl_komut("tbl_pvrdtah", "delete from tbl_pvrdtah where pvradaid =@pvradaid and prskod =@prskod and chkod =@chkod and islemtur =@islemtur and belgeno =@belgeno", "@pvradaid", pvradaid_, "@prskod", prskod_, "@chkod", chkod_, "@islemtur", islemtur_, "@belgeno", belgeno_)
    End Sub
#End Region

#Region "Kartlar ve tanımlar"
    Public Sub delete_chmst(ByVal ch_kod_ As String, ByVal ch_ad_ As String)
        dl_komut("tbl_chmst", "delete from tbl_chmst where ch_kod =@ch_kod", "@ch_kod", ch_kod_)
        xmesaj("C/H Kartı Silindi", ch_kod_ & "/" & ch_ad_, False)
    End Sub
    Public Sub delete_chplakaGEN(ByVal ch_kod_ As String)
        dl_komut("tbl_chplaka", "delete from tbl_chplaka where ch_kod =@ch_kod", "@ch_kod", ch_kod_)
    End Sub
    Public Sub delete_chplaka(ByVal plk_id_ As String, ByVal ch_plaka_ As String, ByVal mesaj_ As Boolean)
        dl_komut("tbl_chplaka", "delete from tbl_chplaka where plk_id =@plk_id and ch_plaka =@ch_plaka", "@plk_id", plk_id_, "@ch_plaka", ch_plaka_)
    End Sub
    Public Sub delete_chvoskartGEN(ByVal ch_kod_ As String)
        dl_komut("tbl_voskart", "delete from tbl_voskart where ch_kod =@ch_kod", "@ch_kod", ch_kod_)
    End Sub
    Public Sub delete_voskart(ByVal kartno_ As String, ByVal ch_ad_ As String)
        dl_komut("tbl_voskart", "delete from tbl_voskart where kartno =@kartno", "@kartno", kartno_)
        xmesaj("VOS Kartı Silindi", kartno_ & "/" & ch_ad_, False)
    End Sub
    ''' <summary>
    ''' A VOS slip of the pool, picked by slip number and account code.
    ''' </summary>
    Public Sub delete_vosfis(ByVal fisno_ As String, ByVal ch_kod_ As String, ByVal mesaj_ As Boolean)
        dl_komut("tbl_vosislem", "delete from tbl_vosislem where fisno =@fisno and ch_kod =@ch_kod", "@fisno", fisno_, "@ch_kod", ch_kod_)
    End Sub
    Public Sub delete_chnot(ByVal ch_kod_ As String)
        dl_komut("tbl_chnotx", "delete from tbl_chnotx where ch_kod =@ch_kod", "@ch_kod", ch_kod_)
    End Sub
    Public Sub delete_chfiszimmet(ByVal chkod_ As String, ByVal zimsid_ As String)
        dl_komut("tbl_chfiszim", "delete from tbl_chfiszim where chkod =@chkod and zimsid =@zimsid", "@chkod", chkod_, "@zimsid", zimsid_)
    End Sub
    Public Sub delete_chkgrp(ByVal ch_grp_ As String)
        dl_komut("tbl_chgrp", "delete from tbl_chgrp where ch_grp =@ch_grp", "@ch_grp", ch_grp_)
    End Sub
    Public Sub delete_chsnfgrp(ByVal ch_snf_ As String, ByVal ch_grp_ As String)
        dl_komut("tbl_chsnf", "delete from tbl_chsnf where ch_snf =@ch_snf and ch_grp =@ch_grp", "@ch_snf", ch_snf_, "@ch_grp", ch_grp_)
    End Sub

    Public Sub delete_pchkart(ByVal pch_kod_ As String, ByVal pch_ad_ As String)
        dl_komut("tbl_pchmst", "delete from tbl_pchmst where pch_kod =@pch_kod", "@pch_kod", pch_kod_)
        xmesaj("Prk.Cari Kartı Silindi", pch_kod_ & "/" & pch_ad_, False)
    End Sub
    Public Sub delete_pchgrp(ByVal pch_grp_ As String)
        dl_komut("tbl_pchgrp", "delete from tbl_pchgrp where pch_grp =@pch_grp", "@pch_grp", pch_grp_)
    End Sub
    Public Sub delete_prskart(ByVal prs_kod_ As String, ByVal prs_ad_ As String)
        dl_komut("tbl_prsmst", "delete from tbl_prsmst where prs_kod =@prs_kod", "@prs_kod", prs_kod_)
        xmesaj("Personel Kartı Silindi", prs_kod_ & "/" & prs_ad_, False)
    End Sub
    Public Sub delete_prsgrp(ByVal prs_grp_ As String)
        dl_komut("tbl_prsgrp", "delete from tbl_prsgrp where prs_grp =@prs_grp", "@prs_grp", prs_grp_)
    End Sub
    Public Sub delete_ggkart(ByVal gg_kod_ As String, ByVal gg_ad_ As String)
        dl_komut("tbl_ggmst", "delete from tbl_ggmst where gg_kod =@gg_kod", "@gg_kod", gg_kod_)
        xmesaj("GG Kartı Silindi", gg_kod_ & "/" & gg_ad_, False)
    End Sub

    Public Sub delete_bnkkart(ByVal hsp_kod_ As String, ByVal hsp_ad_ As String)
        dl_komut("tbl_bnkhsp", "delete from tbl_bnkhsp where hsp_kod =@hsp_kod", "@hsp_kod", hsp_kod_)
        xmesaj("Banka Kartı Silindi", hsp_kod_ & "/" & hsp_ad_, False)
    End Sub
    Public Sub delete_bnkgrp(ByVal bnk_grp_ As String)
        dl_komut("tbl_bnkgrp", "delete from tbl_bnkgrp where bnk_grp =@bnk_grp", "@bnk_grp", bnk_grp_)
    End Sub
    ''' <summary>
    ''' POS criteria of a bank account; the edit writes the listed criteria again.
    ''' </summary>
    Public Sub delete_bnkposkriter(ByVal poskod_ As String)
        dl_komut("tbl_bnkposdkrt", "delete from tbl_bnkposdkrt where poskod =@poskod", "@poskod", poskod_)
    End Sub

    Public Sub delete_akrstok(ByVal stk_kod_ As String)
        dl_komut("tbl_akrstk", "delete from tbl_akrstk where stk_kod =@stk_kod", "@stk_kod", stk_kod_)
    End Sub
    Public Sub delete_akrgrp(ByVal akr_grp_ As String)
        dl_komut("tbl_akrgrp", "delete from tbl_akrgrp where akr_grp =@akr_grp", "@akr_grp", akr_grp_)
    End Sub
    Public Sub delete_emtstok(ByVal stk_kod_ As String)
        dl_komut("tbl_emtstk", "delete from tbl_emtstk where stk_kod =@stk_kod", "@stk_kod", stk_kod_)
    End Sub
    Public Sub delete_emtgrp(ByVal emt_grp_ As String)
        dl_komut("tbl_emtgrp", "delete from tbl_emtgrp where emt_grp =@emt_grp", "@emt_grp", emt_grp_)
    End Sub

    Public Sub delete_adatanim(ByVal ada_t_ As String)
        dl_komut("tbl_vrdada", "delete from tbl_vrdada where ada_t =@ada_t", "@ada_t", ada_t_)
    End Sub
    Public Sub delete_syctan(ByVal sayackod_ As String, ByVal sayacadi_ As String)
        dl_komut("tbl_vrdsyctan", "delete from tbl_vrdsyctan where sayackod =@sayackod", "@sayackod", sayackod_)
        xmesaj("Sayaç Kartı Silindi", sayackod_ & "/" & sayacadi_, False)
    End Sub
    Public Sub delete_ksatan(ByVal ksa_kod_ As String)
        dl_komut("tbl_ksatan", "delete from tbl_ksatan where ksa_kod =@ksa_kod", "@ksa_kod", ksa_kod_)
    End Sub
    Public Sub delete_dvztan(ByVal dovizad_ As String)
        dl_komut("tbl_doviztan", "delete from tbl_doviztan where dovizad =@dovizad", "@dovizad", dovizad_)
    End Sub
    Public Sub delete_vosterm(ByVal trmad_ As String)
        dl_komut("tbl_vosterm", "delete from tbl_vosterm where trmad =@trmad", "@trmad", trmad_)
    End Sub
    ''' <summary>
    ''' A campaign's master row and its item rows; an edit writes both again.
    ''' </summary>
    Public Sub delete_kampanMST(ByVal prm_no_ As String, ByVal duzenleme_ As Boolean)
        dl_komut("tbl_prmdet", "delete from tbl_prmdet where prm_no =@prm_no", "@prm_no", prm_no_)
        dl_komut("tbl_prmmst", "delete from tbl_prmmst where prm_no =@prm_no", "@prm_no", prm_no_)
    End Sub
    ''' <summary>
    ''' The SMS settings are one row per branch, keyed by the branch text in operator.
    ''' </summary>
    Public Sub delete_smstanim()
        dl_komut("tbl_smsset", "delete from tbl_smsset where operator =@operator", "@operator", MDI1.lb_sube.Text)
    End Sub

    ''' <summary>
    ''' A user group together with its bans and its auto-numbering rows.
    ''' </summary>
    Public Sub delete_kulgrp(ByVal kul_grp_ As String)
        delete_kulgrpyasak(kul_grp_)
        delete_kulgrpkodlama(kul_grp_)
        dl_komut("tbl_kulgrp", "delete from tbl_kulgrp where kul_grp =@kul_grp", "@kul_grp", kul_grp_)
    End Sub
    Public Sub delete_kulgrpyasak(ByVal kul_grp_ As String)
        dl_komut("tbl_kulgry", "delete from tbl_kulgry where kul_grp =@kul_grp", "@kul_grp", kul_grp_)
    End Sub
    ''' <summary>
    ''' The group's auto-numbering rows carry the group name as kul_ad.
    ''' </summary>
    Public Sub delete_kulgrpkodlama(ByVal kul_grp_ As String)
        dl_komut("tbl_kulauto", "delete from tbl_kulauto where kul_ad =@kul_ad", "@kul_ad", kul_grp_)
    End Sub
    Public Sub delete_kulhizmenu(ByVal kul_ad_ As String)
        dl_komut("tbl_kulhmen", "delete from tbl_kulhmen where kulid =@kulid", "@kulid", kul_ad_)
    End Sub
    Public Sub delete_kultanim(ByVal kul_ad_ As String)
        dl_komut("tbl_kullanici", "delete from tbl_kullanici where kul_ad =@kul_ad", "@kul_ad", kul_ad_)
    End Sub

    ''' <summary>
    ''' Removes the branch licence row of a company and user (tbl_ozlrapor, read by the login's
    ''' licence check by aciklama and rprprm1). Both values arrive already encrypted.
    ''' </summary>
    Public Sub delete_subelisansli(ByVal firma_ As String, ByVal kullanici_ As String)
        dl_komut("tbl_ozlrapor", "delete from tbl_ozlrapor where aciklama =@aciklama and rprprm1 =@rprprm1", "@aciklama", firma_, "@rprprm1", kullanici_)
    End Sub

    ''' <summary>
    ''' Empties one table of the target database of a carry-over (frm_zzdevir), through a
    ''' connection of its own built from that database's connection string. The table names come
    ''' from the code.
    ''' </summary>
    Public Sub delete_tabloKomp(ByVal tablo_ As String, ByVal connSTR_ As String)
        Dim conKMP As New SqlConnection(connSTR_)
        Try
            conKMP.Open()
            cmdDL = New SqlCommand("delete from " & tablo_, conKMP)
            cmdDL.ExecuteNonQuery()
            cmdDL.Dispose()
            conKMP.Close()
        Catch ex As Exception
            xmesaj("DEL " & tablo_, Err.Description, False)
            conKMP.Close()
        End Try
    End Sub
#End Region

End Module
