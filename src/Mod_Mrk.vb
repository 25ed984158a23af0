Imports System.Data.SqlClient

''' <summary>
''' Market (till) shifts. A market shift is keyed by the till text joined to the shift id
''' (lblkasa.Text &amp; lblvrdid.Text of frm_mavardislem, the mvrksaid of tbl_mrkkasa, tbl_mrkdet and
''' tbl_mrkdetdet). The ki_ routines take back what accepting the shift booked to the cards: every
''' posting of the acceptance carries that key as karsikod with karsitur "Vardiya" (vrdno in
''' tbl_chhdt), as the pump shift postings do. They work on the open frm_mavardislem, whose
''' iptalislemler calls them in turn; mi_stoklarduzenle then pushes the stock cards.
''' </summary>
Module Mod_Mrk
    Private cmdMRK As SqlCommand
    Private dreadMRK As SqlDataReader
    ''' <summary>
    ''' Stock code and depot of the stock rows ki_stoklargeri removed, for mi_stoklarduzenle.
    ''' </summary>
    Private mrkstoklar As New List(Of String())

    Private Function mrkvrdkey() As String
        Return frm_mavardislem.lblkasa.Text & frm_mavardislem.lblvrdid.Text
    End Function

    ''' <summary>
    ''' Deletes a market shift with its sales lines and its transactions.
    ''' </summary>
    Public Sub delete_MRKvrd_tablolar(ByVal mvrksaid_ As String)
        For Each tablo As String In New String() {"tbl_mrkdetdet", "tbl_mrkdet", "tbl_mrkkasa"}
            Try
                cmdMRK = New SqlCommand("delete from " & tablo & " where mvrksaid =@mvrksaid", conR)
                cmdMRK.Parameters.AddWithValue("@mvrksaid", If(mvrksaid_, ""))
                cmdMRK.ExecuteNonQuery()
                cmdMRK.Dispose()
            Catch ex As Exception
                xmesaj("DEL " & tablo, Err.Description, False)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Opens the shift again and clears its shortage/surplus.
    ''' </summary>
    Public Sub ki_vrdac()
        Try
            cmdMRK = New SqlCommand("UPDATE tbl_mrkkasa SET durum =@durum, acikfazla =0 where mvrksaid =@mvrksaid", conR)
            cmdMRK.Parameters.AddWithValue("@durum", "Açık")
            cmdMRK.Parameters.AddWithValue("@mvrksaid", mrkvrdkey())
            cmdMRK.ExecuteNonQuery()
            cmdMRK.Dispose()
        Catch ex As Exception
            xmesaj("UPT tbl_mrkkasa IPTL", Err.Description, False)
        End Try
        frm_mavardislem.cemesajekle("Vardiya Açıldı..")
    End Sub

    ''' <summary>
    ''' Takes the cash hand-over back out of the till, and the income/expense postings of the shift
    ''' (cash income and expenses, POS commission, a shortage/surplus booked to an expense card).
    ''' </summary>
    Public Sub ki_nakitgerikasadan()
        delete_kasaislemKarsiKod(mrkvrdkey(), "Vardiya")
        delete_ggislemkarsikod(mrkvrdkey(), "*")
        frm_mavardislem.cemesajekle("Kasa ve Gelir-Gider İşlemleri Geri Alındı..")
    End Sub

    ''' <summary>
    ''' Takes back a shortage/surplus booked to the cashier's staff card.
    ''' </summary>
    Public Sub ki_acikfazlageri()
        delete_prshrkkarsikod_VRD(mrkvrdkey())
        frm_mavardislem.cemesajekle("Açık/Fazla Geri Alındı..")
    End Sub

    ''' <summary>
    ''' Takes back the card sales and card collections booked to the POS bank accounts.
    ''' </summary>
    Public Sub ki_kktislemlergeri()
        delete_bnkhrkKarsiKOD_VRD(mrkvrdkey())
        frm_mavardislem.cemesajekle("Kredi Kartlı İşlemler Geri Alındı..")
    End Sub

    ''' <summary>
    ''' Takes back the customer postings of the shift (credit sales, cash payments and card
    ''' collections) and their line details.
    ''' </summary>
    Public Sub ki_chveresiyegeri()
        delete_chhrkKarsiKod_VRD(mrkvrdkey())
        delete_chhdt_VRDID(mrkvrdkey())
        frm_mavardislem.cemesajekle("C/H İşlemleri Geri Alındı..")
    End Sub

    ''' <summary>
    ''' Takes back the stock movements of the shift's sales and returns. The stock codes and depots
    ''' of the removed rows are kept for mi_stoklarduzenle.
    ''' </summary>
    Public Sub ki_stoklargeri()
        mrkstoklar.Clear()
        Try
            cmdMRK = New SqlCommand("select distinct stk_kod, dprint from tbl_emthrk where karsikod =@karsikod and karsitur =@karsitur", conS)
            cmdMRK.Parameters.AddWithValue("@karsikod", mrkvrdkey())
            cmdMRK.Parameters.AddWithValue("@karsitur", "Vardiya")
            dreadMRK = cmdMRK.ExecuteReader
            Do While dreadMRK.Read
                mrkstoklar.Add(New String() {dreadMRK("stk_kod").ToString, dreadMRK("dprint").ToString})
            Loop
            dreadMRK.Close()
            cmdMRK.Dispose()
        Catch ex As Exception
            If dreadMRK IsNot Nothing Then dreadMRK.Close()
            xmesaj("SEL tbl_emthrk MRK", Err.Description, False)
        End Try
        Try
            cmdMRK = New SqlCommand("delete from tbl_emthrk where karsikod =@karsikod and karsitur =@karsitur", conR)
            cmdMRK.Parameters.AddWithValue("@karsikod", mrkvrdkey())
            cmdMRK.Parameters.AddWithValue("@karsitur", "Vardiya")
            cmdMRK.ExecuteNonQuery()
            cmdMRK.Dispose()
        Catch ex As Exception
            xmesaj("DEL tbl_emthrk MRK", Err.Description, False)
        End Try
        frm_mavardislem.cemesajekle("Stok Hareketleri Geri Alındı..")
    End Sub

    ''' <summary>
    ''' Pushes the stock cards the shift moved: the ones ki_stoklargeri removed rows for, in their
    ''' depot, and every other stock sold in the shift (lvvs, loaded by stoksatislaryukle before the
    ''' cancel) in the main depot.
    ''' </summary>
    Public Sub mi_stoklarduzenle()
        Dim yapilan As New List(Of String)
        For Each st As String() In mrkstoklar
            push_emtkart(st(0), "*", CInt(Val(st(1))))
            If Not yapilan.Contains(st(0)) Then yapilan.Add(st(0))
            Application.DoEvents()
        Next
        For i As Integer = 0 To frm_mavardislem.lvvs.Items.Count - 1
            If Not yapilan.Contains(frm_mavardislem.lvvs.Items(i).Text) Then
                push_emtkart(frm_mavardislem.lvvs.Items(i).Text, "*", 0)
            End If
        Next
        mrkstoklar.Clear()
        frm_mavardislem.cemesajekle("Stok Kartları Düzenlendi..")
    End Sub
End Module
