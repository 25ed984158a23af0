' Finds a card from part of its number, lists this branch's waiting transactions and prints the
' receipt of a chosen one, and fills the sale tab with a transaction passed in from the online
' form. Card lookup first reads the branch code of this branch's VOS terminal, then searches the
' cards and puts the branch code into the found number before handing it to kartsorgula. Both the
' card search and the waiting list build the branch id from MDI1.lb_sube and share the connection
' conS. The form-level variables mm, yenikartno, gelenkartno and gelenkartsub carry results
' between methods.
Imports System.Data.SqlClient

Partial Public Class frm_vosislem
    Inherits System.Windows.Forms.Form

    Private Sub btnkartnogir_Click(sender As Object, e As EventArgs) Handles btnkartnogir.Click
        aranankartno = InputBox("Kart Numarası", "Kart Numarasını Adı Giriniz", "")
        ' Cancelling the input box also returns an empty string, so it ends here too.
        If aranankartno = "" Then
            Exit Sub
        End If
        aranankartno = Trim(aranankartno)
        'kontrol uzunluk
        If Len(aranankartno) < 8 Then
            MsgBox("Arama Metni Çok Kısa !", vbExclamation)
            Exit Sub
        End If

        kartbakk2(aranankartno)
    End Sub
    Sub kartbakk2(ByVal ggkartno_ As String)
        ' "0000" means no branch code; it stays when the terminal query fails or finds no row, and
        ' a terminal whose stored code is "0000" is also refused.
        gelenkartsub = "0000"
        'şube no sorgulama
        Try
            cmdRF = New SqlCommand("Select trmsub from tbl_vosterm where trmno =" & Trim(Str(MDI1.lb_sube.Text * 1)), conS)
            dreadKS = cmdRF.ExecuteReader
            ' With no terminal row, Read returns False and reading the item throws, so control
            ' goes to the Catch.
            dreadKS.Read()
            gelenkartsub = dreadKS.Item("trmsub").ToString
            dreadKS.Close()
            cmdRF.Dispose()

        Catch ex As Exception
            MsgBox(MDI1.lb_sube.Text & " İçin VOS Terminal Tanımı Yapılmamış !", MsgBoxStyle.OkOnly)
            gelenkartsub = "0000"
            dreadKS.Close()
            cmdRF.Dispose()
        End Try
        If gelenkartsub = "0000" Then
            MsgBox("Bu Şubede KartNo Adı İle Arama Yapılamaz !" & vbNewLine & "VOS Terminali Tanımları Eksik veya Hatalı !", vbExclamation)
            Exit Sub
        End If

        gelenkartno = "0000"
        Try
            cmdRF = New SqlCommand("Select kartno  from tbl_voskart where kartno like @kartno", conS)
            ' Matches the text anywhere in the card number. A card is taken only when exactly
            ' one row matches; with several matches the user is asked for a longer number.
            cmdRF.Parameters.AddWithValue("@kartno", "%" & ggkartno_ & "%")
            dreadKS = cmdRF.ExecuteReader
            ' With no match, reading the item throws and the Catch sets "0000", which then shows
            ' "Kayıt Bulunamadı".
            dreadKS.Read()
            gelenkartno = dreadKS.Item("kartno").ToString
            If dreadKS.Read() Then
                dreadKS.Close()
                cmdRF.Dispose()
                MsgBox("Birden Fazla Kart Bulundu !" & vbNewLine & "Daha Uzun Kart Numarası Giriniz.", vbExclamation)
                Exit Sub
            End If
            dreadKS.Close()
            cmdRF.Dispose()

        Catch ex As Exception
            gelenkartno = "0000"
            dreadKS.Close()
            cmdRF.Dispose()
        End Try

        If gelenkartno = "0000" Then
            MsgBox("Kayıt Bulunamadı !", vbExclamation)
            Exit Sub
        End If


        txtkartno.Text = yenikartno
        'barkod bakalım
        barboy = Len(gelenkartno)

        If barboy = 12 Then
            yenikartno = gelenkartno.Substring(0, 4) & gelenkartsub & Microsoft.VisualBasic.Right(gelenkartno, 8)
        ElseIf barboy = 16 Then
            yenikartno = gelenkartno.Substring(0, 4) & gelenkartsub & Microsoft.VisualBasic.Right(gelenkartno, 12)
        Else
            yenikartno = gelenkartno.Substring(0, 4) & gelenkartsub & Microsoft.VisualBasic.Right(gelenkartno, barboy - 4)
        End If
        'kart bulundu

        txtkartno.Text = yenikartno
        kartsorgula()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Any exception from setting focus is ignored.
        TabC1.SelectedIndex = 0
        Try
            btnyeniokuma.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnislemliste_Click(sender As Object, e As EventArgs) Handles btnislemliste.Click
        bekleyenfisleriyukle()
        ' Lets the list finish drawing before the tab changes.
        Application.DoEvents()
        TabC1.SelectedIndex = 4
    End Sub
    Sub bekleyenfisleriyukle()
        lv1.Items.Clear()
        ' ingCount is the index of the row just added, so its sub-items go on the right row.
        ingCount = 0
        Try
            ' Only rows with durum 'Bekleyen' for this branch id are listed, oldest tarih first.
            cmd2S = New SqlCommand("Select * From tbl_vosislem where sbid =" & Trim(Str(MDI1.lb_sube.Text * 1)) & " and durum ='Bekleyen' order by tarih", conS)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                ' The columns are kartno, plaka, kullanici, fisno, stokad, tutar, so fisno is
                ' sub-item 3, which btnyazdir3 reads.
                lv1.Items.Add(dread2S.Item("kartno").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2S.Item("plaka").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S.Item("kullanici").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S.Item("fisno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S.Item("stokad").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("tutar").ToString, "2", True))
                ingCount += 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
            tlmesaj.Text = lv1.Items.Count & " İşlem Listelendi."
        Catch ex As Exception
            MsgBox("Bekleyen İşlemler Listelenemedi !" & vbNewLine & ex.Message, vbExclamation)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' mm is set to 1 when a row is selected. With no selection, SelectedItems(0) throws and mm is
    ''' 0. kk receives the card number of the selected row.
    ''' </summary>
    Sub ffsecildimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub btnyazdir3_Click(sender As Object, e As EventArgs) Handles btnyazdir3.Click
        mm = 0
        ffsecildimi()
        If mm = 0 Then
            MsgBox("Seçim Yapınız !", vbExclamation)
            Exit Sub
        End If

        ' Prints the receipt by the fisno of the selected row, then returns to the first tab and
        ' calls yeniokuma.
        yazdirvosfis(lv1.SelectedItems(0).SubItems(3).Text, 1)

        TabC1.SelectedIndex = 0
        yeniokuma()
    End Sub
    'onlidengelenn
    Private Sub btn_k1_online_Click(sender As Object, e As EventArgs) Handles btn_k1_online.Click
        frm_vosonline.Show()
        frm_vosonline.belirle("VOS")
    End Sub
    Public Sub onlidengelen(ByVal idd_ As String, ByVal tarih_ As String, ByVal plaka_ As String, _
                            ByVal urun_ As String, ByVal miktar_ As String, ByVal tutar_ As String, ByVal bfiyat_ As String, ByVal stkkod_ As String)

        ' Both spellings of the lost/stolen status are rejected.
        If kartDURUM = "Kayıp/Çalıntı" Or kartDURUM = "Kayıp Çalıntı" Then
            MsgBox("Kart Kayıp/Çalıntı Olarak İşaretlenmiş" & vbNewLine & "Karta El Koy !", vbCritical)
            Exit Sub
        End If

        'limite bakalım
        If labelkullanilabilir.Text * 1 < 0 Then
            tlmesaj.Text = "Kullanılabilir Limit Yok !"
            Exit Sub
        End If
        If labelkullanilabilir.Text * 1 = 0 Then
            tlmesaj.Text = "Kullanılabilir Limit Yok !"
            Exit Sub
        End If


        txtteslimalan.Text = Labelkullanici.Text
        txtarackm.Text = "0001"
        btnkaydet1.Enabled = True
        GroupBox7.Enabled = True

        TabC1.SelectedIndex = 2
        lbltarih.Text = tarih_
        ' For example, if belgenoolustur returns "V123xyz" and idd_ is "57", the document number
        ' is "V123057".
        Labelbelgeno.Text = belgenoolustur.Substring(0, 4) & "0" & idd_
        Comboplaka.Text = plaka_
        ' The product is added to the list each time this is called, so repeated calls can leave
        ' duplicate entries.
        Combostok.Items.Add(urun_)
        Combostok.Text = urun_
        lblstkkod.Text = stkkod_
        Labelmiktar.Text = miktar_
        txttutar.Text = tutar_
        Labelbfiyat.Text = bfiyat_
        Try
            Comboplaka.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtkartno_TextChanged(sender As Object, e As EventArgs) Handles txtkartno.TextChanged
    End Sub
    Private Sub Combopersonel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combopersonel.SelectedIndexChanged
    End Sub

    Private Sub txttutar_TextChanged(sender As Object, e As EventArgs) Handles txttutar.TextChanged
    End Sub
    Private Sub Combostok_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combostok.SelectedIndexChanged
    End Sub


End Class
