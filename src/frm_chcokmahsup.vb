Imports System.Data.SqlClient
''' <summary>
''' Multi-line offset slip ("Çoklu Mahsup Fişi"): any number of lines on customer, income-expense
''' and staff cards, each a debit or a credit, saved only when the debits equal the credits. Every
''' line is posted as "Mahsup-T" with one id in both belgeid and karsikod, which is what the
''' statements' delete (frm_chhardok, frm_ggprhardokum) takes back by: deleting one line from any
''' card's statement removes all lines of the slip.
''' </summary>
Public Class frm_chcokmahsup
    ''' <summary>
    ''' Set once per save from sidolustur, so every line posted in that save's loop carries the same
    ''' id; the next save on the form gets a fresh one.
    ''' </summary>
    Dim ssid As String
    ''' <summary>
    ''' Running totals kept by toplamhesapla from the list view; kayitislemler recomputes them
    ''' before comparing, so they always match the lines on screen at save time.
    ''' </summary>
    Dim borctop As Double
    Dim alacaktop As Double

    ''' <summary>
    ''' Setting SelectedIndex to 0 raises SelectedIndexChanged, which fills the card list once;
    ''' kartlistesi then fills it again from the same source.
    ''' </summary>
    Private Sub frm_chcokmahsup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Index order is used by kartlistesi, kartbilgial and the posting in kayitislemler.
        cmbtur.Items.Clear()
        cmbtur.Items.Add("Müşteri-Satıcı")
        cmbtur.Items.Add("Gelir-Gider")
        cmbtur.Items.Add("Personel")
        cmbtur.SelectedIndex = 0
        kartlistesi()
        xyeniset()
    End Sub
    ''' <summary>
    ''' Clears every line and the header fields; toplamhesapla then shows zero totals for the empty
    ''' list.
    ''' </summary>
    Sub temizletext()
        lv1.Items.Clear()
        satirtemizle()
        txtbelgeno.Text = ""
        txtaciklama.Text = ""
        dttarih.Value = Date.Today
        toplamhesapla()
    End Sub
    ''' <summary>
    ''' Resets only the entry row, so lines already added stay in the list.
    ''' </summary>
    Sub satirtemizle()
        cmbkart.Text = ""
        lblkod.Text = ""
        lblgrpint.Text = "0"
        txtborc.Text = ""
        txtalacak.Text = ""
    End Sub
    Sub xyeniset()
        temizletext()
        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        lv1.Enabled = True
        btnyeni.Enabled = False
        btnkaydet.Enabled = True
        btnvazgec.Enabled = True
        tl_mesaj.Text = "Yeni Çoklu Mahsup Fişi.."
        Try
            cmbtur.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Read-only state after a save or cancel; the lines stay visible but are only cleared when
    ''' Yeni calls xyeniset.
    ''' </summary>
    Sub xacilisset()
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False
        lv1.Enabled = False
        btnyeni.Enabled = True
        btnkaydet.Enabled = False
        btnvazgec.Enabled = False
    End Sub
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        xyeniset()
    End Sub
    Private Sub btnvazgec_Click(sender As Object, e As EventArgs) Handles btnvazgec.Click
        xacilisset()
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı !", False)
        Me.Close()
    End Sub
    Sub kartlistesi()
        cmbkart.Items.Clear()
        If cmbtur.SelectedIndex = 0 Then
            cmb_yuklechkmst(cmbkart)
        ElseIf cmbtur.SelectedIndex = 1 Then
            cmb_ggyukle_gelirgider(cmbkart)
        ElseIf cmbtur.SelectedIndex = 2 Then
            cmb_yukleprsmst(cmbkart)
        End If
        ' Clearing the name and code means a card picked under the previous type cannot be added
        ' under the new type's table.
        cmbkart.Text = ""
        lblkod.Text = ""
    End Sub
    Private Sub cmbtur_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbtur.SelectedIndexChanged
        kartlistesi()
    End Sub
    Private Sub cmbkart_LostFocus(sender As Object, e As EventArgs) Handles cmbkart.LostFocus
        If cmbkart.Text <> "" Then kartbilgial()
    End Sub
    ''' <summary>
    ''' Looks the card up by its exact name; no match leaves the code at "0", which Ekle refuses.
    ''' </summary>
    Sub kartbilgial()
        ' Table and column names come only from these fixed literals; the typed name is bound as a
        ' parameter.
        Dim tablo As String = "tbl_chmst"
        Dim adalan As String = "ch_ad"
        Dim kodalan As String = "ch_kod"
        If cmbtur.SelectedIndex = 1 Then
            tablo = "tbl_ggmst" : adalan = "gg_ad" : kodalan = "gg_kod"
        ElseIf cmbtur.SelectedIndex = 2 Then
            tablo = "tbl_prsmst" : adalan = "prs_ad" : kodalan = "prs_kod"
        End If
        Try
            cmd2S = New SqlCommand("Select * From " & tablo & " where " & adalan & " = @ad", conS)
            cmd2S.Parameters.AddWithValue("@ad", cmbkart.Text)
            dread2S = cmd2S.ExecuteReader
            ' Read is not checked, so when no card has this name, reading the column throws and
            ' the catch branch sets the code. When several cards share a name, the first row
            ' returned is used.
            dread2S.Read()
            lblkod.Text = dread2S(kodalan).ToString
            ' A grpint value that does not parse also lands in the catch, which resets the code as
            ' well.
            lblgrpint.Text = CDbl(dread2S("grpint").ToString) * 1
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblkod.Text = "0" : lblgrpint.Text = "0"
            Try
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' A line carries either a debit or a credit, never both.
    ''' </summary>
    Private Sub btnekle_Click(sender As Object, e As EventArgs) Handles btnekle.Click
        ' Re-reads the card so lblkod belongs to the name now in the box, not to an earlier
        ' lookup.
        If cmbkart.Text <> "" Then kartbilgial()
        ' A length under 2 rejects both an empty code and the "0" set by a failed lookup.
        If cmbkart.Text = "" Or Len(lblkod.Text) < 2 Then
            MsgBox("Hesap Seçiniz..", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        ' When rakamkontrol yields 0 the box is set to "0", so an empty or non-numeric amount
        ' counts as no amount.
        mm = rakamkontrol(txtborc.Text, False)
        If mm = 0 Then txtborc.Text = "0"
        mm = rakamkontrol(txtalacak.Text, False)
        If mm = 0 Then txtalacak.Text = "0"
        ' Comparing the two "is zero" flags rejects equal cases: 100 and 0 gives False = True and
        ' passes, 0 and 0 gives True = True and fails, 50 and 20 gives False = False and fails.
        If CDbl(txtborc.Text) * 1 < 0 Or CDbl(txtalacak.Text) * 1 < 0 Or (CDbl(txtborc.Text) * 1 = 0) = (CDbl(txtalacak.Text) * 1 = 0) Then
            MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        ' Column layout used by toplamhesapla and kayitislemler: Text is the type name, then code,
        ' name, debit, credit and group value.
        lv1.Items.Add(cmbtur.Text)
        With lv1.Items(lv1.Items.Count - 1)
            .SubItems.Add(lblkod.Text)
            .SubItems.Add(cmbkart.Text)
            ' Both amounts are parsed back with CDbl later, so the formatted text has to stay
            ' readable as a number.
            .SubItems.Add(paraformat(txtborc.Text, "2", True))
            .SubItems.Add(paraformat(txtalacak.Text, "2", True))
            .SubItems.Add(lblgrpint.Text)
        End With
        satirtemizle()
        toplamhesapla()
        Try
            cmbkart.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Removes only the first selected line.
    ''' </summary>
    Private Sub btnsatirsil_Click(sender As Object, e As EventArgs) Handles btnsatirsil.Click
        If lv1.SelectedItems.Count = 0 Then
            xmesaj(Me.Text, "Satır Seçiniz !", False) : Exit Sub
        End If
        lv1.SelectedItems(0).Remove()
        toplamhesapla()
    End Sub
    Sub toplamhesapla()
        borctop = 0
        alacaktop = 0
        For i As Integer = 0 To lv1.Items.Count - 1
            borctop = borctop + CDbl(lv1.Items(i).SubItems(3).Text)
            alacaktop = alacaktop + CDbl(lv1.Items(i).SubItems(4).Text)
        Next
        lblborctop.Text = paraformat(borctop, "2", True)
        lblalacaktop.Text = paraformat(alacaktop, "2", True)
    End Sub
    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    Sub kayitislemler()
        toplamhesapla()
        ' At least two lines are required.
        If lv1.Items.Count < 2 Then
            MsgBox("En Az İki Satır Giriniz..", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        ' Rounding to two decimals absorbs floating-point error in the sums, for example 0.1 + 0.2
        ' against 0.3.
        If Math.Round(borctop - alacaktop, 2) <> 0 Then
            MsgBox("Borç ve Alacak Toplamları Eşit Değil !", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        txtaciklama.Text = Trim(txtaciklama.Text)
        If txtaciklama.Text = "" Then txtaciklama.Text = "Çoklu Mahsup İşlemi"
        txtbelgeno.Text = Trim(txtbelgeno.Text)
        If txtbelgeno.Text = "" Then txtbelgeno.Text = "MT" & belgenoolustur()

        ' Input is disabled before posting starts, so the same lines cannot be saved twice while
        ' the loop runs.
        btnkaydet.Enabled = False
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False

        ' The first ten characters of the chosen date's text, followed by the hours and minutes of
        ' the current time.
        islemtarih = dttarih.Value.Date.ToString.Substring(0, 10) & " " & Now.TimeOfDay.ToString.Substring(0, 5)
        ssid = "MT" & sidolustur()
        For i As Integer = 0 To lv1.Items.Count - 1
            With lv1.Items(i)
                ' The display text is converted through CDbl, so the posting functions get a plain
                ' number rather than the formatted amount.
                Dim borc As String = CDbl(.SubItems(3).Text)
                Dim alacak As String = CDbl(.SubItems(4).Text)
                ' Dispatch goes by the type text saved on the line when it was added, not by the
                ' current combo. A line whose text matches no branch is not posted.
                If .Text = "Müşteri-Satıcı" Then
                    ' The net effect passed is debit minus credit, so a credit line gives a
                    ' negative value.
                    xcarihrk(.SubItems(1).Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, borc, alacak, "Mahsup-T", "Plakasız", "Mahsup", ssid, ssid, "0", "0", Date.Today.ToShortDateString, "0", "0", "Mahsup", "0", "0", "0", 1, 1, CInt(.SubItems(5).Text), 0, "Nakit", CDbl(borc) - CDbl(alacak), "1", "-", "0", "0", "-", "0", "0", "Çoklu Mahsup")
                ElseIf .Text = "Gelir-Gider" Then
                    ' The branch number and the remaining value are read from the main MDI form at
                    ' save time.
                    xgelgithrk(.SubItems(1).Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, borc, alacak, "Mahsup-T", "0", "Mahsup", ssid, ssid, "Çoklu Mahsup", CInt(.SubItems(5).Text), CDbl(MDI1.lb_sube.Text) * 1, MDI1.lblstrCN.Text, True)
                ElseIf .Text = "Personel" Then
                    xprshrk(.SubItems(1).Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, borc, alacak, "Mahsup-T", "0", "Mahsup", ssid, ssid, "Çoklu Mahsup", CDbl(MDI1.lb_sube.Text) * 1, True, MDI1.lblstrCN.Text)
                End If
            End With
        Next

        xacilisset()
        ' Refreshes the account list only if that form is open, so its balances reflect the new
        ' postings.
        If frm_chliste.Visible Then frm_chliste.listeyukle()
        tl_mesaj.Text = "İşlem Bekleniyor.."
        MsgBox("Kayıt Başarılı !")
    End Sub
End Class
