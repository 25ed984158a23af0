Imports System.Data.SqlClient
''' <summary>
''' Stock movement slip: fuel or goods taken into or out of stock against a customer or an
''' income-expense card. The counter entry is an "Akr.Hareket Fişi" / "Emt.Hareket Fişi" whose
''' belgeid is the slip id; the stock rows and the account's detail lines carry the same id, which
''' is how frm_chhardok shows and deletes the slip (hareketfisidetaydoldur, sthrkfisssil).
''' </summary>
Public Class frm_stokhrkfis
    Dim toplam As String
    Dim giren As String
    Dim cikan As String
    Dim fistur As String
    ''' <summary>
    ''' Three rows by three columns: each row is one of the first three slip lines, and its columns
    ''' are stock code, quantity and unit price. Rows with no line are filled with "-", "0" and "1".
    ''' </summary>
    Dim dst(2, 2) As String

    Private Sub frm_stokhrkfis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbstoktur.Items.Clear()
        cmbstoktur.Items.Add("Akaryakıt")
        cmbstoktur.Items.Add("Emtia")
        cmbstoktur.SelectedIndex = 0
        cmbislem.Items.Clear()
        cmbislem.Items.Add("Stok Çıkışı")
        cmbislem.Items.Add("Stok Girişi")
        cmbislem.SelectedIndex = 0
        cmbdepo.Items.Clear()
        ' Warehouses 1 to 6 are offered. Only the Emtia save call takes cmbdepo, so the box stays
        ' disabled while Akaryakıt, the default type, is selected.
        For d As Integer = 1 To 6
            cmbdepo.Items.Add(d.ToString)
        Next
        cmbdepo.SelectedIndex = 0
        cmbdepo.Enabled = False
        cmbkarsitur.Items.Clear()
        cmbkarsitur.Items.Add("Müşteri-Satıcı")
        cmbkarsitur.Items.Add("Gelir-Gider")
        cmbkarsitur.SelectedIndex = 0
        kartlistesi()
        stoklistesi()
    End Sub
    ''' <summary>
    ''' Opens an empty slip for entry.
    ''' </summary>
    Sub set_yeni()
        ' A code of "0" means no card is chosen. kayitislemler rejects codes shorter than two
        ' characters, so saving is blocked until a card name is resolved.
        cmbkarsikart.Text = "" : lblkarsikod.Text = "0"
        txtbelgeno.Text = "" : txtaciklama.Text = ""
        dttarih.Value = Date.Today
        satirtemizle()
        lv1.Items.Clear()
        listehesapla()
        ' The id stays "0" until saving replaces it with "SH" followed by sidolustur.
        lblfisid.Text = "0"
        GroupSet1.Enabled = True : GroupSet2.Enabled = True
        btnyeni.Enabled = False : btnkaydet.Enabled = True : btnvazgec.Enabled = True
        tl_mesaj.Text = "Yeni Stok Hareket Fişi.."
        Try
            cmbstoktur.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Locks both groups and leaves only Yeni active. It runs after cancel and after a save, so a
    ''' saved slip cannot be edited or saved again from the same screen.
    ''' </summary>
    Sub xacilisset()
        GroupSet1.Enabled = False : GroupSet2.Enabled = False
        btnyeni.Enabled = True : btnkaydet.Enabled = False : btnvazgec.Enabled = False
    End Sub
    Sub satirtemizle()
        ' The "0" code fails the length check in satirekle, so another line needs a fresh stock
        ' lookup.
        cmbstok.Text = "" : lblstkkod.Text = "0"
        txtmiktar.Text = "" : txtbfiyat.Text = ""
        lblguncelal.Text = "0" : lblguncelsat.Text = "0" : lblgrpint.Text = "0"
    End Sub
    Sub kartlistesi()
        cmbkarsikart.Items.Clear()
        ' Index 0 lists customer-supplier cards and any other index lists income-expense cards.
        ' The stored code is cleared because a code from the other list would belong to the wrong
        ' kind of card.
        If cmbkarsitur.SelectedIndex = 0 Then
            cmb_yuklechkmst(cmbkarsikart)
        Else
            cmb_ggyukle_gelirgider(cmbkarsikart)
        End If
        cmbkarsikart.Text = "" : lblkarsikod.Text = "0"
    End Sub
    Sub stoklistesi()
        cmbstok.Items.Clear()
        If cmbstoktur.SelectedIndex = 0 Then
            cmb_yukleakrstok(cmbstok)
        Else
            cmb_yukleemtstok(cmbstok)
        End If
        satirtemizle()
    End Sub
    ''' <summary>
    ''' A slip holds one stock type only, so changing the type empties the lines.
    ''' </summary>
    Private Sub cmbstoktur_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbstoktur.SelectedIndexChanged
        lv1.Items.Clear()
        listehesapla()
        stoklistesi()
        ' The warehouse can be chosen only for Emtia (index 1).
        cmbdepo.Enabled = (cmbstoktur.SelectedIndex = 1)
    End Sub
    Private Sub cmbkarsitur_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbkarsitur.SelectedIndexChanged
        kartlistesi()
    End Sub
    Private Sub cmbkarsikart_LostFocus(sender As Object, e As EventArgs) Handles cmbkarsikart.LostFocus
        ' The code is resolved only when the box loses focus. Each resolution takes the card list
        ' chosen by cmbkarsitur at that moment.
        If cmbkarsikart.Text = "" Then Exit Sub
        If cmbkarsitur.SelectedIndex = 0 Then
            lblkarsikod.Text = get_chkod_addan(cmbkarsikart.Text)
        Else
            lblkarsikod.Text = get_GGKkod_addan(cmbkarsikart.Text)
        End If
    End Sub
    Private Sub cmbstok_LostFocus(sender As Object, e As EventArgs) Handles cmbstok.LostFocus
        If cmbstok.Text = "" Then Exit Sub
        stbilgial()
    End Sub
    ''' <summary>
    ''' Code, current purchase and sale price and group of the stock named in cmbstok. The unit price
    ''' is proposed from the sale price for an exit and the purchase price for an entry.
    ''' </summary>
    Sub stbilgial()
        ' The table name is picked from two fixed values, and the user's text goes in only as the
        ' @stk_ad parameter.
        Dim tablo As String = "tbl_akrstk"
        If cmbstoktur.SelectedIndex = 1 Then tablo = "tbl_emtstk"
        Try
            cmd2S = New SqlCommand("Select * From " & tablo & " where stk_ad = @stk_ad", conS)
            cmd2S.Parameters.AddWithValue("@stk_ad", cmbstok.Text)
            dread2S = cmd2S.ExecuteReader
            ' With no matching name, Read returns False and reading a column throws. The Catch
            ' then sets all four labels to "0".
            dread2S.Read()
            lblstkkod.Text = dread2S("stk_kod").ToString
            lblguncelal.Text = dread2S("alisfiyat").ToString
            lblguncelsat.Text = dread2S("satisfiyat1").ToString
            lblgrpint.Text = CDbl(dread2S("grpint").ToString) * 1
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblstkkod.Text = "0" : lblguncelal.Text = "0" : lblguncelsat.Text = "0" : lblgrpint.Text = "0"
            Try
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
        ' A price is proposed only into an empty box, so a typed price is kept. Switching cmbislem
        ' afterwards does not change a price already filled in.
        If txtbfiyat.Text = "" Then
            If cmbislem.SelectedIndex = 0 Then
                txtbfiyat.Text = lblguncelsat.Text
            Else
                txtbfiyat.Text = lblguncelal.Text
            End If
        End If
    End Sub
    Private Sub btnekle_Click(sender As Object, e As EventArgs) Handles btnekle.Click
        satirekle()
    End Sub
    Sub satirekle()
        ' Checking for a length under 2 rejects the "0" placeholder left by satirtemizle or by a
        ' failed lookup.
        If cmbstok.Text = "" Or Len(lblstkkod.Text) < 2 Then
            MsgBox("Stok Seçiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        ' When rakamkontrol gives 0, the box is set to "0" before the arithmetic below uses it.
        mm = rakamkontrol(txtmiktar.Text, False) : If mm = 0 Then txtmiktar.Text = "0"
        mm = rakamkontrol(txtbfiyat.Text, False) : If mm = 0 Then txtbfiyat.Text = "0"
        ' A zero or negative quantity is refused, but a zero unit price is accepted.
        If txtmiktar.Text * 1 <= 0 Then
            MsgBox("Geçersiz Miktar !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        ' Column layout: 0 code, 1 name, 2 quantity, 3 unit price, 4 amount, 5 purchase price, 6
        ' sale price, 7 group. listehesapla and kayitislemler read the lines by these indexes.
        lv1.Items.Add(lblstkkod.Text)
        With lv1.Items(lv1.Items.Count - 1)
            .SubItems.Add(cmbstok.Text)
            .SubItems.Add(txtmiktar.Text * 1)
            .SubItems.Add(txtbfiyat.Text * 1)
            ' The amount is quantity times unit price, formatted with 2 decimals. For example,
            ' 12.5 × 40 gives 500.
            .SubItems.Add(paraformat(txtmiktar.Text * txtbfiyat.Text, "2", True))
            .SubItems.Add(lblguncelal.Text)
            .SubItems.Add(lblguncelsat.Text)
            .SubItems.Add(lblgrpint.Text)
        End With
        listehesapla()
        satirtemizle()
        Try
            cmbstok.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sums column 4 of every line into toplam by implicit numeric conversion. For example, lines
    ''' of 500 and 250.25 give 750.25. With no lines the total is "0".
    ''' </summary>
    Sub listehesapla()
        toplam = "0"
        For i As Integer = 0 To lv1.Items.Count - 1
            toplam = toplam * 1 + lv1.Items(i).SubItems(4).Text * 1
        Next
        lbltoplam.Text = paraformat(toplam, "2", True)
    End Sub
    Private Sub lv1_DoubleClick(sender As Object, e As EventArgs) Handles lv1.DoubleClick
        ' Lines can be removed only while the line group is enabled, that is, during entry.
        If Not GroupSet2.Enabled Then Exit Sub
        If lv1.SelectedItems.Count = 0 Then Exit Sub
        lv1.Items.Remove(lv1.SelectedItems(0))
        listehesapla()
    End Sub
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        set_yeni()
    End Sub
    Private Sub btnvazgec_Click(sender As Object, e As EventArgs) Handles btnvazgec.Click
        xacilisset()
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    Sub kayitislemler()
        If cmbkarsikart.Text = "" Or Len(lblkarsikod.Text) < 2 Then
            MsgBox("Karşı Hesap Seçiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        If lv1.Items.Count = 0 Then
            MsgBox("Fiş Satırı Yok !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        txtbelgeno.Text = Trim(txtbelgeno.Text)
        ' An empty document number is replaced by "SH" followed by belgenoolustur.
        If txtbelgeno.Text = "" Then txtbelgeno.Text = "SH" & belgenoolustur()
        txtaciklama.Text = Trim(txtaciklama.Text)
        ' The default description joins the two combo texts, for example "Emtia Stok Girişi".
        If txtaciklama.Text = "" Then txtaciklama.Text = cmbstoktur.Text & " " & cmbislem.Text
        If cmbstoktur.SelectedIndex = 0 Then
            fistur = "Akr.Hareket Fişi"
        Else
            fistur = "Emt.Hareket Fişi"
        End If
        ' Buttons and groups are disabled before any writes, so a second click cannot save the
        ' slip twice.
        btnkaydet.Enabled = False
        GroupSet1.Enabled = False : GroupSet2.Enabled = False
        ' The total is recomputed here so that the amount written to the account matches the lines
        ' as saved.
        listehesapla()
        ' Takes the first 10 characters of the picked date's string and adds the current time as
        ' HH:mm. The date comes from the form, the time from the clock.
        islemtarih = dttarih.Value.Date.ToString.Substring(0, 10) & " " & Now.TimeOfDay.ToString.Substring(0, 5)
        ' The stock rows, the account row and the detail lines all carry this slip id.
        lblfisid.Text = "SH" & sidolustur()

        ' Up to three stock lines travel on the account row, as on a debit slip.
        For s As Integer = 0 To 2
            If s < lv1.Items.Count Then
                ' With two lines, row 2 of dst gets "-", "0", "1". With more than three lines,
                ' only the first three are stored here.
                dst(s, 0) = lv1.Items(s).Text : dst(s, 1) = lv1.Items(s).SubItems(2).Text : dst(s, 2) = lv1.Items(s).SubItems(3).Text
            Else
                dst(s, 0) = "-" : dst(s, 1) = "0" : dst(s, 2) = "1"
            End If
        Next

        For i As Integer = 0 To lv1.Items.Count - 1
            With lv1.Items(i)
                ' For an exit (index 0) the quantity goes to cikan, and for an entry it goes to
                ' giren. For example, an exit of 100 gives giren "0" and cikan "100".
                If cmbislem.SelectedIndex = 0 Then
                    giren = "0" : cikan = .SubItems(2).Text
                Else
                    giren = .SubItems(2).Text : cikan = "0"
                End If
                If cmbstoktur.SelectedIndex = 0 Then
                    ' Besides the shared slip id, each stock row gets its own sidolustur value.
                    ' Column 7, the group, must hold an integer for CInt.
                    xakarhrk(.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, giren, cikan, cmbislem.Text, .SubItems(3).Text, "0", "0", .SubItems(5).Text, .SubItems(6).Text, "0", "SHF", lblfisid.Text, sidolustur(), "0", CInt(.SubItems(7).Text), True, conS)
                Else
                    xemthrk(.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, giren, cikan, cmbislem.Text, .SubItems(3).Text, "0", "0", .SubItems(5).Text, .SubItems(6).Text, "0", "SHF", lblfisid.Text, sidolustur(), "0", "0", CInt(.SubItems(7).Text), CInt(cmbdepo.Text), True)
                End If
            End With
        Next

        ' Goods going out are owed by the counter card (debit); goods coming in are owed to it.
        If cmbkarsitur.SelectedIndex = 0 Then
            If cmbislem.SelectedIndex = 0 Then
                xcarihrk(lblkarsikod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, toplam, "0", fistur, "Plakasız", "SHF", lblfisid.Text, lblfisid.Text, "0", "0", Date.Today.ToShortDateString, "0", "0", cmbislem.Text, "0", "0", "0", 1, 1, 0, 0, dst(0, 0), dst(0, 1), dst(0, 2), dst(1, 0), dst(1, 1), dst(1, 2), dst(2, 0), dst(2, 1), dst(2, 2), cmbislem.Text)
            Else
                xcarihrk(lblkarsikod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, "0", toplam, fistur, "Plakasız", "SHF", lblfisid.Text, lblfisid.Text, "0", "0", Date.Today.ToShortDateString, "0", "0", cmbislem.Text, "0", "0", "0", 1, 1, 0, 0, dst(0, 0), dst(0, 1), dst(0, 2), dst(1, 0), dst(1, 1), dst(1, 2), dst(2, 0), dst(2, 1), dst(2, 2), cmbislem.Text)
            End If
            ' Every line gets a detail row under the slip id, including lines beyond the three
            ' carried in dst. The first letter of the stock type ("A" or "E") is passed with each
            ' row.
            For i As Integer = 0 To lv1.Items.Count - 1
                With lv1.Items(i)
                    xcari_hdetay(lblfisid.Text, .Text, .SubItems(1).Text, .SubItems(2).Text, .SubItems(3).Text, .SubItems(4).Text, .SubItems(5).Text, .SubItems(6).Text, "0", lblkarsikod.Text, cmbstoktur.Text.Substring(0, 1), .SubItems(3).Text, "0")
                End With
            Next
        Else
            If cmbislem.SelectedIndex = 0 Then
                ' For an income-expense card only one movement is written, with no detail lines.
                ' The branch number is converted from MDI1.lb_sube.
                xgelgithrk(lblkarsikod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, toplam, "0", fistur, "0", "SHF", lblfisid.Text, sidolustur(), cmbislem.Text, 0, CDbl(MDI1.lb_sube.Text) * 1, MDI1.lblstrCN.Text, True)
            Else
                xgelgithrk(lblkarsikod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, "0", toplam, fistur, "0", "SHF", lblfisid.Text, sidolustur(), cmbislem.Text, 0, CDbl(MDI1.lb_sube.Text) * 1, MDI1.lblstrCN.Text, True)
            End If
        End If

        ' After the save the form is locked, and lblfisid keeps the saved id.
        xacilisset()
        ' Only the list form that matches the slip's stock type is refreshed, and only while it is
        ' open.
        If cmbstoktur.SelectedIndex = 0 Then
            If frm_akrliste.Visible Then frm_akrliste.listeyukle()
        Else
            If frm_emtliste.Visible Then frm_emtliste.listeyukle()
        End If
        tl_mesaj.Text = "Kayıt Başarılı !"
        MsgBox("Kayıt Başarılı !")
    End Sub
    Private Sub txtmiktar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmiktar.KeyPress
        ' Enter moves from stock to quantity to price, and Enter on the price adds the line.
        ' Setting e.Handled keeps the key from reaching the box.
        If e.KeyChar = Chr(13) Then e.Handled = True : txtbfiyat.Focus()
    End Sub
    Private Sub txtbfiyat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbfiyat.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : satirekle()
    End Sub
    Private Sub cmbstok_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbstok.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtmiktar.Focus()
    End Sub
End Class
