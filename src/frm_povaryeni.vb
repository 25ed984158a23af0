Imports System.Data.SqlClient
Public Class frm_povaryeni
    ''' <summary>
    ''' Row index shared by every list-filling routine: each resets it to 0 and uses it to reach the
    ''' item it just added, so it stays in step with the list only when that list started empty
    ''' (Load clears lvstok and lvsyc, and the other fillers clear their own list).
    ''' </summary>
    Dim ingCount As Decimal
    ''' <summary>
    ''' Set by adavrdsi_acikmi. It stays empty when the selected ada has no open shift; otherwise it
    ''' holds the open row's id or an error message.
    ''' </summary>
    Dim ada_acikdeger As String
    ''' <summary>
    ''' Set True only while kayitislemler runs Application.DoEvents, so a save click handled during
    ''' that pump exits at once instead of starting a second save.
    ''' </summary>
    Dim kayit_suruyor As Boolean
    ''' <summary>
    ''' Fills the form once on open. The ada list is filled before personnel because vrdadalistele
    ''' sets the status text and vrdperslistele appends to it. With 3 adas and 5 people the text
    ''' reads "3 Ada ve 5 Personel Listelendi..".
    ''' </summary>
    Private Sub frm_povaryeni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 538
        Me.Height = 388
        lblvrdid.Text = VRDsidolustur()
        lvsyc.Items.Clear()
        lvstok.Items.Clear()
        vrdadalistele()
        vrdperslistele()
        stokdoldur()
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub
    Sub stokdoldur()
        ingCount = 0
        Try
            ' The branch number comes from the MDI label through CDbl, Str and Trim$, so "2"
            ' becomes " 2" and then "2". The column layout is code, name, sale price and
            ' miktar_lt; sayac_stok_karsilastir reads indexes 2 and 3. A non-numeric value raises
            ' an exception and ends up in the Catch.
            cmd2S = New SqlClient.SqlCommand("Select * from tbl_akrstk where sbid =" & Trim$(Str((CDbl(MDI1.lb_sube.Text) * 1))) & " and sycbgl = 1 order by stk_ad", conS)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read()
                lvstok.Items.Add(dread2S("stk_kod").ToString)
                lvstok.Items(CInt(ingCount)).SubItems.Add(dread2S("stk_ad").ToString)
                lvstok.Items(CInt(ingCount)).SubItems.Add((CDbl(dread2S("satisfiyat1").ToString) * 1))
                lvstok.Items(CInt(ingCount)).SubItems.Add((CDbl(dread2S("miktar_lt").ToString) * 1))
                ingCount = ingCount + 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    Sub vrdperslistele()
        lvpers.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlClient.SqlCommand("Select * from tbl_prsmst where durum ='Aktif' and pvdizn = 1 order by prs_ad", conS)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read()
                ' Layout is name (image 2), code at 1, two "-" placeholders, then prs_otokod at 4.
                ' personeller_kaydet reads indexes 1 and 4.
                lvpers.Items.Add(dread2S("prs_ad").ToString, 2)
                lvpers.Items(CInt(ingCount)).SubItems.Add(dread2S("prs_kod").ToString)
                lvpers.Items(CInt(ingCount)).SubItems.Add("-")
                lvpers.Items(CInt(ingCount)).SubItems.Add("-")
                lvpers.Items(CInt(ingCount)).SubItems.Add(dread2S("prs_otokod").ToString)
                ingCount = ingCount + 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
            tl_mesaj.Text += lvpers.Items.Count & " Personel Listelendi.."
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    Sub vrdadalistele()
        lvada.Items.Clear()
        ingCount = 0
        Try
            ' Each ada becomes one row with image 1 and a single "-" subitem. Its text is the
            ' value matched against counters and open shifts.
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_vrdada order by ada_t", conS)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read()
                lvada.Items.Add(dread2S("ada_t").ToString, 1)
                lvada.Items(CInt(ingCount)).SubItems.Add("-")
                ingCount = ingCount + 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
            tl_mesaj.Text = lvada.Items.Count & " Ada ve "
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try

    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    ''' <summary>
    ''' Joins each counter's stock code (subitem 6) to a stock row's code. It copies the sale price
    ''' into subitem 10 and miktar_lt into 11, replacing the "0" placeholders from ada_sayacdoldur.
    ''' A counter with no match keeps "0"; if several stock rows match, the last one wins.
    ''' </summary>
    Sub sayac_stok_karsilastir()
        Dim ls, lstok As Integer
        For ls = 0 To lvsyc.Items.Count - 1
            For lstok = 0 To lvstok.Items.Count - 1
                If lvsyc.Items(ls).SubItems(6).Text = lvstok.Items(lstok).Text Then
                    lvsyc.Items(ls).SubItems(10).Text = lvstok.Items(lstok).SubItems(2).Text
                    lvsyc.Items(ls).SubItems(11).Text = lvstok.Items(lstok).SubItems(3).Text
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Validates selections in order (lists not empty, exactly one ada, no open shift for it, at
    ''' least one person, counters and stock present). It then writes the master, ada, personnel and
    ''' counter records in that order. The labels are reset first so only this call's checked items
    ''' fill them.
    ''' </summary>
    Sub kayitislemler()
        If kayit_suruyor Then Exit Sub
        lblsecada.Text = "-"
        lblsecprsad.Text = "-"


        If lvada.Items.Count = 0 Then
            MsgBox("Ada Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lvpers.Items.Count = 0 Then
            MsgBox("Personel Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' After counting checked adas, only a count of exactly 1 passes. Two checked adas give 2
        ' and show the message.
        mm = 0
        adasecildimi()
        If (mm * 1) > 1 Or (mm * 1) = 0 Then
            MsgBox("Bir Ada Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        '--Seçilen Ada Ait Açık Vardiya Var Mı
        ada_acikdeger = ""
        ' No open row leaves the value empty. A failed query fills it, so no shift is opened
        ' then.
        adavrdsi_acikmi()
        If ada_acikdeger <> "" Then
            MsgBox("Seçilen Adaya Ait Açık Vardiya Mevcut !", MsgBoxStyle.Exclamation, "Vardiya Açılamadı")
            Exit Sub
        End If
        ' The count is reset so personnel are counted separately. The last checked person's name
        ' and code stay in the labels for save_vrd_adamaster.
        mm = 0
        prs_ada_secildimi()
        If (mm * 1) = 0 Then
            MsgBox("En Az Bir Personel Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        txtad.Text = Trim$(txtad.Text)
        ' A name shorter than three characters after trimming is replaced by the ada name plus "
        ' Vardiyası", e.g. "A1" gives "A1 Vardiyası".
        If Len(txtad.Text) < 3 Then txtad.Text = lblsecada.Text & " Vardiyası"
        ' Counters are loaded here for the chosen ada, which is why the lvsyc emptiness check
        ' comes after this call.
        ada_sayacdoldur()

        kayit_suruyor = True
        Application.DoEvents()
        kayit_suruyor = False
        If lvstok.Items.Count = 0 Then
            MsgBox("Sayaç Karşılaştırması İçin Stok Kartı Bulunamadı !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lvsyc.Items.Count = 0 Then
            MsgBox("Adaya Bağlı Sayaç Tanımı Bulunamadı !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        sayac_stok_karsilastir()

        ' Disabling the save controls before writing keeps a second click from creating a
        ' duplicate shift. The master-save and ada-save failure paths below re-enable btnkaydet
        ' and cmm_kaydet.
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        cmkaismenu.Enabled = False
        ' The date part is the first ten characters of the culture-formatted date string. The time
        ' is cut to hours and minutes, so a TimeOfDay of "14:05:00" gives "14:05".
        islemtarih = dttarih.Value.Date.ToString.Substring(0, 10) & " " & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)
        save_vrdmaster(lblvrdid.Text, txtad.Text, islemtarih)
        ' A zero result stops before anything else is written.
        If int_save_vrdmaster = 0 Then
            MsgBox("Birincil-Kayıt Başarısız !" & Chr(13) & Chr(10) & "Daha Fazla Bilgi İçin Log Dosyalarını İnceleyebilirsiniz.." & Chr(13) & Chr(10) & islemtarih, MsgBoxStyle.Exclamation)
            btnkaydet.Enabled = True
            cmm_kaydet.Enabled = True
            Exit Sub
        End If
        'ADA
        save_vrd_adamaster(lblvrdid.Text, lblsecada.Text, lblsecprskod.Text, lblsecprsad.Text, islemtarih, txtad.Text)
        ' The ada save is judged by the same int_save_vrdmaster value; zero stops before personnel
        ' and counters are saved.
        If int_save_vrdmaster = 0 Then
            MsgBox("Ada-Kayıt Başarısız !" & Chr(13) & Chr(10) & "Daha Fazla Bilgi İçin Log Dosyalarını İnceleyebilirsiniz..", MsgBoxStyle.Exclamation)
            btnkaydet.Enabled = True
            cmm_kaydet.Enabled = True
            Exit Sub
        End If

        '-- ADA-1 KEZ KAYIT YAPILDI-Ada ve alt bilgiler kaydı tamam
        GroupSet1.Enabled = False
        ' Once the header is saved, the lists are locked so the selection cannot change while the
        ' detail rows are written.
        lvada.Enabled = False
        lvpers.Enabled = False
        tl_mesaj.Text = "Vardiya Üst bilgisi Oluşturuldu."
        Application.DoEvents()
        ' DoEvents after each status update lets the label repaint between the personnel and
        ' counter writes.
        personeller_kaydet()
        tl_mesaj.Text = "Vardiya Personelleri Oluşturuldu."
        Application.DoEvents()
        sayaclar_kaydet()
        MsgBox("Vardiya Oluşturuldu !", MsgBoxStyle.Information)
        ' Reloads the shift list form only when it is already showing.
        If frm_povardliste.Visible Then
            frm_povardliste.listeyukle()
        End If
    End Sub
    Sub sayaclar_kaydet()
        Dim L As Integer

        For L = 0 To lvsyc.Items.Count - 1
            With lvsyc.Items(L)
                ' Every counter row of the ada is saved, checked or not. Note the argument order:
                ' the price from subitem 10 is passed before subitem 8, and miktar_lt from subitem
                ' 11 comes last.
                save_vrd_sayac(lblvrdid.Text, lblsecada.Text, .Text,
                               .SubItems(1).Text,
                               .SubItems(2).Text,
                               .SubItems(3).Text,
                               .SubItems(4).Text,
                               .SubItems(5).Text,
                               .SubItems(6).Text,
                               .SubItems(7).Text,
                               .SubItems(10).Text,
                               .SubItems(8).Text,
                               .SubItems(11).Text)
            End With
        Next


    End Sub
    Sub personeller_kaydet()
        Dim L As Integer
        For L = 0 To lvpers.Items.Count - 1
            If lvpers.Items(L).Checked = True Then
                ' Only checked people are saved, each with code (subitem 1), name and prs_otokod
                ' (subitem 4).
                save_vrd_personel(lblvrdid.Text, lblsecada.Text, lvpers.Items(L).SubItems(1).Text, lvpers.Items(L).Text, lvpers.Items(L).SubItems(4).Text)
            End If
        Next

    End Sub
    Sub ada_sayacdoldur()
        lvsyc.Items.Clear()
        ingCount = 0
        Try
            ' Parameterized by the selected ada. Subitems 1–9 mirror the table columns (stokkod at
            ' 6), and 10 and 11 start at "0" until sayac_stok_karsilastir fills them.
            cmd2S = New SqlClient.SqlCommand("Select * from tbl_vrdsyctan where ada_t = @ada order by sayackod", conS)
            cmd2S.Parameters.AddWithValue("@ada", lblsecada.Text)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read()
                lvsyc.Items.Add(dread2S("sayackod").ToString)
                lvsyc.Items(CInt(ingCount)).SubItems.Add(dread2S("sayacadi").ToString)
                lvsyc.Items(CInt(ingCount)).SubItems.Add(dread2S("pompa").ToString)
                lvsyc.Items(CInt(ingCount)).SubItems.Add(dread2S("tabanca").ToString)
                lvsyc.Items(CInt(ingCount)).SubItems.Add(dread2S("syctakip").ToString)
                lvsyc.Items(CInt(ingCount)).SubItems.Add(dread2S("iskontoyzde").ToString)
                lvsyc.Items(CInt(ingCount)).SubItems.Add(dread2S("stokkod").ToString)
                lvsyc.Items(CInt(ingCount)).SubItems.Add(dread2S("stokad").ToString)
                lvsyc.Items(CInt(ingCount)).SubItems.Add(dread2S("elkendeks").ToString)
                lvsyc.Items(CInt(ingCount)).SubItems.Add(dread2S("ozelkod2").ToString)
                lvsyc.Items(CInt(ingCount)).SubItems.Add("0")
                lvsyc.Items(CInt(ingCount)).SubItems.Add("0")
                ingCount = ingCount + 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Adds one to the counter per checked person, so the caller must zero it first.
    ''' </summary>
    Sub prs_ada_secildimi()
        Dim L As Integer
        For L = 0 To lvpers.Items.Count - 1
            If lvpers.Items(L).Checked = True Then
                mm = mm + 1
                lblsecprsad.Text = lvpers.Items(L).Text
                lblsecprskod.Text = lvpers.Items(L).SubItems(1).Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Counts checked adas the same way; with several checked, lblsecada keeps the last one.
    ''' </summary>
    Sub adasecildimi()
        Dim L As Integer
        For L = 0 To lvada.Items.Count - 1
            If lvada.Items(L).Checked = True Then
                mm = mm + 1
                lblsecada.Text = lvada.Items(L).Text
            End If
        Next
    End Sub
    Sub adavrdsi_acikmi()
        Try
            ' Looks for a row for this ada whose pvdurum starts with 'A', and reads only the first
            ' match.
            Modgenel.cmd2S = New SqlClient.SqlCommand("Select pvradaid From tbl_pvrdada where left(pvdurum,1)='A' and pvrada=@ada", Modgenel.conS)
            Modgenel.cmd2S.Parameters.AddWithValue("@ada", lblsecada.Text)
            Modgenel.dread2S = Modgenel.cmd2S.ExecuteReader
            If Modgenel.dread2S.Read() Then
                ada_acikdeger = Modgenel.dread2S("pvradaid").ToString
            End If
            Modgenel.dread2S.Close()
            Modgenel.cmd2S.Dispose()
        Catch ex As Exception
            ' Storing the message makes the caller refuse to open a shift. The inner Try ignores
            ' cleanup errors, since the reader or command may not have been created.
            ada_acikdeger = ex.Message
            Try
                Modgenel.dread2S.Close()
                Modgenel.cmd2S.Dispose()
            Catch ex1 As Exception
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus from the date to the name box and is marked handled so the control does
    ''' not also process it.
    ''' </summary>
    Private Sub dttarih_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dttarih.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            Me.txtad.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves on from the name box to the ada list.
    ''' </summary>
    Private Sub txtad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtad.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            Me.lvada.Focus()
        End If
    End Sub

End Class
