' Loads one shift's sales, collection and personnel rows for the current branch into three list
' views, and runs the shift acceptance that posts the shift onward. Each fill method clears its
' list, queries one table filtered by the branch number in MDI1.lb_sube and by lblada.Text joined
' to lblvrdid.Text, then adds rows through the shared cmd2, dread2 and ingCount on connection
' conS. kabulislemler checks the cash box and card choices, asks for confirmation, saves the
' closing style, then runs the ki_ steps in a fixed order while moving the progress bar. The last
' step, ki_acikfazla, posts the shortage or surplus in lblacikfazla according to the checked radio
' button, using people and amounts that prsislemdoldur put in lvprs.
Partial Public Class frm_povardislem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills lvfis with one row per tbl_pvrdvrsmst record. The order of the SubItems.Add calls is
    ''' the column order of the list, so inserting one moves every later column. The branch number
    ''' is built into sqlex before the Try, so a non-numeric lb_sube text raises an exception that
    ''' this method does not catch.
    ''' </summary>
    Public Sub veresiyedoldur()
        lvfis.Items.Clear()
        ' Items(ingCount) must address the row just added, so the counter restarts with the
        ' cleared list and stays equal to the item count after each pass.
        ingCount = 0
        sqlex = "SELECT *  From tbl_pvrdvrsmst " _
                & "where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvradaid = @pvradaid"

        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            ' The key is the two label texts joined as strings, so "3" and "45" give "345".
            cmd2.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            While dread2.Read = True
                lvfis.Items.Add(dread2("prskod").ToString, 0)
                lvfis.Items(ingCount).SubItems.Add(dread2("prsad").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("tur").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("chkod").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("chad").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("plaka").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("belgeno").ToString)
                ' Needs at least 16 characters here and 10 for vadetarih. Any exception, including
                ' a blank value in a numeric column multiplied by 1, stops filling, keeps the
                ' rows already added and is shown in a message.
                lvfis.Items(ingCount).SubItems.Add(dread2("fistarih").ToString.Substring(0, 16))
                lvfis.Items(ingCount).SubItems.Add(dread2("vadetarih").ToString.Substring(0, 10))
                ' Multiplying the text by 1 turns it into a number under the current culture, and
                ' it is turned back into text when added, so "12.50" shows as "12.5".
                lvfis.Items(ingCount).SubItems.Add(dread2("tutar").ToString * 1)
                lvfis.Items(ingCount).SubItems.Add(dread2("iskontotutar").ToString * 1)
                lvfis.Items(ingCount).SubItems.Add(dread2("otomasyonkd").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("fisid").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("kartno").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("stkod1").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("stmik1").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("stbrf1").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("stkod2").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("stmik2").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("stbrf2").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("stkod3").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("stmik3").ToString)
                lvfis.Items(ingCount).SubItems.Add(dread2("stbrf3").ToString)
                ingCount = ingCount + 1
            End While
            ' The reader is closed before the shared command is disposed, because the next fill
            ' method reuses cmd2 and dread2 on the same connection.
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            ' The reader is closed here as well, so a failed fill does not leave it open for the
            ' next query on conS.
            dread2.Close()
            cmd2.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Fills lvtah from tbl_pvrdtah, sorted by islemtur and then chad so that rows of one kind sit
    ''' together. On any error it keeps the rows already added and shows no message.
    ''' </summary>
    Public Sub tahhislemdoldur()
        lvtah.Items.Clear()
        ingCount = 0
        sqlex = "SELECT *  From tbl_pvrdtah " _
                & "where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvradaid = @pvradaid " _
                & "order by islemtur,chad"

        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            While dread2.Read = True
                lvtah.Items.Add(dread2("prskod").ToString, 0)
                lvtah.Items(ingCount).SubItems.Add(dread2("prsad").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2("chkod").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2("chad").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2("islemtur").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2("poshesapno").ToString)
                lvtah.Items(ingCount).SubItems.Add(dread2("tutar").ToString * 1)

                ingCount = ingCount + 1
            End While
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            dread2.Close()
            cmd2.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Fills lvprs with one row per person, ordered by prskod. The item text is SubItems(0), so the
    ''' columns count from prsad at 1 up to xacikfazla at 15, and ki_acikfazla reads that last
    ''' position.
    ''' </summary>
    Public Sub prsislemdoldur()
        lvprs.Items.Clear()
        ingCount = 0
        sqlex = "SELECT *  From tbl_pvrdprs " _
                & "where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvradaid = @pvradaid " _
                & "order by prskod"

        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            While dread2.Read = True
                lvprs.Items.Add(dread2("prskod").ToString, 0)
                lvprs.Items(ingCount).SubItems.Add(dread2("prsad").ToString)
                lvprs.Items(ingCount).SubItems.Add(dread2("prsotokod").ToString)
                ' These nine amounts are formatted by paraformat with the same arguments, while
                ' the last four columns use the numeric round trip instead.
                lvprs.Items(ingCount).SubItems.Add(paraformat(dread2("xsayacli").ToString, "2", True)) : lvprs.Items(ingCount).SubItems.Add(paraformat(dread2("xemtia").ToString, "2", True)) : lvprs.Items(ingCount).SubItems.Add(paraformat(dread2("xnkttahsil").ToString, "2", True)) : lvprs.Items(ingCount).SubItems.Add(paraformat(dread2("xnktchodeme").ToString, "2", True)) : lvprs.Items(ingCount).SubItems.Add(paraformat(dread2("xnktprsodeme").ToString, "2", True)) : lvprs.Items(ingCount).SubItems.Add(paraformat(dread2("xgelir").ToString, "2", True)) : lvprs.Items(ingCount).SubItems.Add(paraformat(dread2("xgider").ToString, "2", True))
                lvprs.Items(ingCount).SubItems.Add(paraformat(dread2("xveresiyech").ToString, "2", True)) : lvprs.Items(ingCount).SubItems.Add(paraformat(dread2("xveresiyeph").ToString, "2", True))
                lvprs.Items(ingCount).SubItems.Add(dread2("xkktchtahsil").ToString * 1)
                lvprs.Items(ingCount).SubItems.Add(dread2("xkktsatis").ToString * 1)
                lvprs.Items(ingCount).SubItems.Add(dread2("xteslimat").ToString * 1)
                ' This is SubItems(15), the per-person amount that ki_acikfazla posts when rd4 is
                ' checked. Adding a column above it changes that index.
                lvprs.Items(ingCount).SubItems.Add(dread2("xacikfazla").ToString * 1)
                ingCount = ingCount + 1
            End While
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            dread2.Close()
            cmd2.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kabulislemler()
    End Sub
    ''' <summary>
    ''' The menu path runs only when lblvrddurum starts with "A"; an empty label text makes
    ''' Substring throw.
    ''' </summary>
    Private Sub cmm_kaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_kaydet.Click
        If lblvrddurum.Text.Substring(0, 1) = "A" Then kabulmenu()
    End Sub

    ''' <summary>
    ''' Maps the checked radio button to a code in aaftip and writes it, with the cash box and card
    ''' texts, under HKEY_CURRENT_USER. If no button is checked, aaftip keeps its earlier value.
    ''' Registry errors are ignored so that acceptance goes on.
    ''' </summary>
    Public Sub kapanis_tarzikaydet()
        If rd1.Checked = True Then : aaftip = "GPE"
        ElseIf rd2.Checked = True Then : aaftip = "ADS"
        ElseIf rd3.Checked = True Then : aaftip = "GDK"
        ElseIf rd4.Checked = True Then : aaftip = "PRI"
        End If
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Priretia_IXVOZA\PVRD\", "ATAKTIP", aaftip)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Priretia_IXVOZA\PVRD\", "NAKITKS", cmbkasa.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Priretia_IXVOZA\PVRD\", "ATAFKRT", cmbkart.Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the whole acceptance. vrdbilgial and ackfazlahesapla run first, and DoEvents lets the
    ''' form repaint around them. The cash box check comes before the confirmation, while the card
    ''' check for rd3 comes after it.
    ''' </summary>
    Public Sub kabulislemler()
        System.Windows.Forms.Application.DoEvents()
        vrdbilgial()
        ackfazlahesapla()
        System.Windows.Forms.Application.DoEvents()

        prbar.Value = 0
        If cmbkasa.Text = "" Then MsgBox("Kasa Seçimi !", MsgBoxStyle.Exclamation) : Exit Sub

        ans = MsgBox("Vardiya Kabul İşlemi Sırasında Bilgisayarınız Uzun Süre İşleme Cevap Vermezse veya Elektrik Kesintisi Gibi Sistemin Vardiyayı Kabul Etmesine Engel Teşkil Edecek Bir Durum Olursa, Programı Sonlandırın. Bir Sonraki Açılışta Bu Vardiyayı İptal Edip, Tekrar Kabul Edin." & vbCrLf & vbCrLf & _
                     "(Vardiya Kabul İşlemi ; Bilgisayarınızın Konfigrasyonuna ve İşlem Yoğunluğuna Bağlı Olarak 5 Saniye ile 4 Dakika Arasında Sürebilir. Bu Sürede Lütfen Bekleyiniz.)" & vbCrLf & vbCrLf & _
                     "Hesap Kabul İşlemine Şimdi Başlanılsın mı ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Vardiya Kabul İşlemi")
        ' Answering No leaves the button enabled and changes nothing.
        If ans = vbNo Then Exit Sub

        If rd3.Checked = True Then
            If cmbkart.Text = "" Then
                MsgBox("Açık Fazla Kart Seçimi !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' afperkod is a field that ki_acikfazla reads later. A result shorter than two
            ' characters is treated as no card found.
            afperkod = get_GGKkod_addan(cmbkart.Text)
            If Len(afperkod) < 2 Then
                MsgBox("Açık Fazla Kart Seçimi !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        ' Once disabled, the button is not enabled again here, so one form runs the sequence once;
        ' the form closes at the end.
        btnkaydet.Enabled = False

        ' The chosen date is joined to the current clock time cut to hours and minutes. A
        ' TimeOfDay text of "14:05:33.1234567" gives "14:05".
        islemtarih = dtkaptarih.Value.ToShortDateString & " " & Now.TimeOfDay.ToString.Substring(0, 5)

        kapanis_tarzikaydet()


        cemesajekle("Vardiya Hesabı Kapatılıyor..")
        ' The steps run one after another in this order, and each starts only when the previous
        ' one returns. The progress values are fixed milestones and do not measure work done.
        ki_vrdkapat()
        prbar.Value = 10

        cemesajekle("Sayaçlı Satışlar Kaydediliyor..")
        ki_sayaclisatislar()
        prbar.Value = 20

        cemesajekle("Emtia Satışlar Kaydediliyor..")
        ki_emtsatislar()
        prbar.Value = 30

        cemesajekle("Nakit Ödeme ve Tahsilatlar Kaydediliyor..")
        ki_nkttahodeme()
        prbar.Value = 50

        cemesajekle("Gider ve Gelirler Kaydediliyor..")
        ki_gidergelir()
        prbar.Value = 65

        cemesajekle("Veresiye Fişleri Kaydediliyor..")
        ki_veresiye()
        prbar.Value = 80

        cemesajekle("Açık/Fazla Kaydediliyor..")
        ki_acikfazla()

        prbar.Value = prbar.Maximum
        MsgBox("Vardiya Hesabı Kabul Edildi !")
        ' Reloads the shift list form if it is open, so the accepted shift shows with its new
        ' state.
        If frm_povardliste.Visible = True Then frm_povardliste.listeyukle()
        Me.Close()

    End Sub

    ''' <summary>
    ''' A positive lblacikfazla is a surplus and a negative one a shortage; zero posts nothing. A
    ''' surplus amount goes in the argument after "0", and a shortage amount goes before it with its
    ''' sign flipped.
    ''' </summary>
    Public Sub ki_acikfazla()
        If lblacikfazla.Text * 1 = 0 Then Exit Sub
        If rd1.Checked = True Then
            ' rd1 splits the amount evenly over every listed person. For -90 and three people each
            ' gets -30, so each person receives a shortage entry of 30 marked "1/3".
            kisibasiackfzla = lblacikfazla.Text * 1 / lvprs.Items.Count
            If kisibasiackfzla * 1 > 0 Then
                For i As Integer = 0 To lvprs.Items.Count - 1
                    xprshrk(lvprs.Items(i).Text, islemtarih, belgenoolustur, "Vardiya Hesap Fazlası 1/" & lvprs.Items.Count.ToString, "0", kisibasiackfzla * 1, "Vrd.Hesap Fazlası", lblada.Text & lblvrdid.Text, "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, "P.Vardiyası Hesap Fazlası", MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)
                Next
            ElseIf kisibasiackfzla * 1 < 0 Then
                For i As Integer = 0 To lvprs.Items.Count - 1
                    xprshrk(lvprs.Items(i).Text, islemtarih, belgenoolustur, "Vardiya Hesap Açığı 1/" & lvprs.Items.Count.ToString, kisibasiackfzla * -1, "0", "Vrd.Hesap Açığı", lblada.Text & lblvrdid.Text, "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, "P.Vardiyası Hesap Açığı", MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)
                Next
            End If
        ElseIf rd2.Checked = True Then
            If lblacikfazla.Text * 1 > 0 Then
                ' rd2 posts the whole amount to the single person in lblsprskod.
                xprshrk(lblsprskod.Text, islemtarih, belgenoolustur, "Vardiya Hesap Fazlası", "0", lblacikfazla.Text * 1, "Vrd.Hesap Fazlası", lblada.Text & lblvrdid.Text, "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, "P.Vardiyası Hesap Fazlası", MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)
            ElseIf lblacikfazla.Text * 1 < 0 Then
                xprshrk(lblsprskod.Text, islemtarih, belgenoolustur, "Vardiya Hesap Açığı", lblacikfazla.Text * -1, "0", "Vrd.Hesap Açığı", lblada.Text & lblvrdid.Text, "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, "P.Vardiyası Hesap Açığı", MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)
            End If

        ElseIf rd3.Checked = True Then
            ' rd3 posts to the income or expense card whose code kabulislemler stored in afperkod,
            ' so calling this method on its own uses whatever code that field last held.
            If cmbkart.Text = "" Then
                MsgBox("Açık Fazla Kartı Seçiniz !", MsgBoxStyle.Exclamation) : Exit Sub
            End If
            If lblacikfazla.Text * 1 > 0 Then
                xgelgithrk(afperkod, islemtarih, belgenoolustur, "Vardiya Hesap Fazlası", "0", lblacikfazla.Text * 1, "Vrd.Hesap Fazlası", lblada.Text & lblvrdid.Text, "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, "P.Vardiya Hesap Fazlası", 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
            ElseIf lblacikfazla.Text * 1 < 0 Then
                xgelgithrk(afperkod, islemtarih, belgenoolustur, "Vardiya Hesap Açığı", lblacikfazla.Text * -1, "0", "Vrd.Hesap Açığı", lblada.Text & lblvrdid.Text, "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, "P.Vardiya Hesap Açığı", 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
            End If

        ElseIf rd4.Checked = True Then
            ' rd4 posts each person's own amount and skips anyone whose amount is zero.
            If lvprs.Items.Count = 0 Then MsgBox("Personel Listesi Boş !", MsgBoxStyle.Exclamation) : Exit Sub

            For i As Integer = 0 To lvprs.Items.Count - 1
                ' Column 15 of lvprs is xacikfazla as loaded by prsislemdoldur.
                kisibasiackfzla = lvprs.Items(i).SubItems(15).Text
                If kisibasiackfzla * 1 > 0 Then
                    xprshrk(lvprs.Items(i).Text, islemtarih, belgenoolustur, "Vardiya Hesap Fazlası", "0", kisibasiackfzla * 1, "Vrd.Hesap Fazlası", lblada.Text & lblvrdid.Text, "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, "P.Vardiyası Hesap Fazlası", MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)
                ElseIf kisibasiackfzla * 1 < 0 Then
                    xprshrk(lvprs.Items(i).Text, islemtarih, belgenoolustur, "Vardiya Hesap Açığı", kisibasiackfzla * -1, "0", "Vrd.Hesap Açığı", lblada.Text & lblvrdid.Text, "Vardiya", lblada.Text & lblvrdid.Text, sidolustur, "P.Vardiyası Hesap Açığı", MDI1.lb_sube.Text * 1, True, MDI1.lblstrCN.Text)
                End If
            Next
        End If
    End Sub

End Class
