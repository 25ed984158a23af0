' Runs a card-based credit sale screen: a card number is looked up in tbl_voskart, the card's
' account limit and balance in tbl_chmst, and the chosen product's price in tbl_akrstk, and each
' result fills labels that later steps read back as numbers. Entry fields pass focus along when
' Enter is pressed, and each field's caption turns red while it has focus; leaving the amount
' field recomputes the quantity. Saving checks card status, per-sale and available limits,
' odometer, product, staff and plate, then writes either one central record or a terminal account
' movement plus a record, offers printing and resets for the next card. Labels and form fields
' such as kartDURUM, KMvarmi and mm are shared state, so a card must be read before the
' manual-entry and save handlers give meaningful results.
Partial Public Class frm_vosislem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the account row for the card's account code into labels: limit, balance, last
    ''' transaction, SMS flag and phones. When no row matches, Read returns False and the first
    ''' column access throws, so the catch sets balance and limit to "0".
    ''' </summary>
    Sub musterilimityukle()
        Try
            cmd2R = New SqlClient.SqlCommand("Select telefon1,yetkiligsm,son_islemtar,vfisvade,vfislimit,bakiyech,chvossms From tbl_chmst where ch_kod =@chkod", conVOS)
            cmd2R.Parameters.AddWithValue("@chkod", Labelchkod.Text)
            dread2R = cmd2R.ExecuteReader
            dread2R.Read()
            Labelchvfisvade.Text = dread2R("vfisvade").ToString
            Labelvfislimit.Text = dread2R("vfislimit").ToString
            Labelchbakiye.Text = dread2R("bakiyech").ToString
            Labelsonislem.Text = dread2R("son_islemtar").ToString
            Labsms.Text = dread2R("chvossms").ToString
            Labeltelefon.Text = dread2R("telefon1").ToString
            Labelgsm.Text = dread2R("yetkiligsm").ToString
            dread2R.Close()
            cmd2R.Dispose()
        Catch ex As Exception
            Labelchbakiye.Text = "0"
            Labelvfislimit.Text = "0"
            Labelgsm.Text = ""
            Labeltelefon.Text = ""
            dread2R.Close()
            cmd2R.Dispose()
        End Try
        ' Available amount is limit minus balance. For example, limit 5000 and balance 3200 give
        ' 1800. The * 1 forces the label text to be converted to a number. This line runs after
        ' both the success and the catch path, so an unknown account yields 0.
        labelkullanilabilir.Text = paraformat(Labelvfislimit.Text * 1 - Labelchbakiye.Text * 1, "2", True)
    End Sub

    ''' <summary>
    ''' Loads the card row into labels and fields, then the account picture and limits, then the
    ''' plate list. Name and account code are cleared first, so a failed lookup leaves them empty
    ''' rather than showing the previous card's values.
    ''' </summary>
    Sub kartbilgisioku()
        Labelfirmaad.Text = ""
        Labelchkod.Text = ""
        ' When the marker file exists, the card number is echoed in a message box before the
        ' lookup.
        If IO.File.Exists("C:\Vendor\IXVOZA\VENDOR\test.txt") Then MsgBox(txtkartno.Text)
        Try
            cmd1S = New SqlClient.SqlCommand("Select * From tbl_voskart where kartno =@kartno", conVOS)
            cmd1S.Parameters.AddWithValue("@kartno", txtkartno.Text)
            dread1S = cmd1S.ExecuteReader
            dread1S.Read()
            Labelfirmaad.Text = dread1S("ch_ad").ToString
            Labelchkod.Text = dread1S("ch_kod").ToString
            Labelplaka.Text = dread1S("aktplaka").ToString
            Labelkullanici.Text = dread1S("kullanici").ToString
            kullanicisifresi = dread1S("kulsifre").ToString
            Labelresimyol.Text = dread1S("resimyol").ToString
            KMvarmi = dread1S("kmtakip").ToString
            kartDURUM = dread1S("krtdurum").ToString
            Labelkrtteksefer.Text = dread1S("kartlimit").ToString
            geplak = dread1S("aktplaka").ToString

            dread1S.Close()
            cmd1S.Dispose()

            ' Reached only when the card row was read, so an unknown card does not refresh the
            ' picture or limit labels.
            musteriresimgoster()
            musterilimityukle()
        Catch ex As Exception
            Labelfirmaad.Text = ""
            Labelchkod.Text = ""
            dread1S.Close()
            cmd1S.Dispose()
        End Try

        ' The plate list is rebuilt on every read. cmb_yuklechplaka fills it for the account, then
        ' the card's active plate is appended and selected. If that fails, the first entry is
        ' selected, and a failure there is ignored.
        Comboplaka.Items.Clear()

        cmb_yuklechplaka(Comboplaka, Labelchkod.Text)
        Try
            Comboplaka.Items.Add(Labelplaka.Text)
            Comboplaka.Text = Labelplaka.Text
        Catch ex As Exception
            Try
                Comboplaka.SelectedIndex = 0
            Catch ex2 As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Reads the terminal row whose trmsub matches the argument and copies its type, server,
    ''' catalog, login and fallback account and card values. mm becomes 1 on success and 0 on any
    ''' failure, including no match. A Nothing argument is sent as an empty string.
    ''' </summary>
    Sub terminaloku(kartssub_ As String)
        If IO.File.Exists("C:\Vendor\IXVOZA\VENDOR\test.txt") Then MsgBox(kartssub_)
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_vosterm where trmsub =@trmsub", conS)
            cmd2S.Parameters.AddWithValue("@trmsub", If(kartssub_, ""))
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            Labeltermadi.Text = dread2S("trmad").ToString
            Labeltermtip.Text = dread2S("trmtip").ToString
            Labelserverad.Text = dread2S("Server").ToString
            Labelkatalog.Text = dread2S("katalog").ToString
            FFkullanici = dread2S("srvkulad").ToString
            FFsifre = dread2S("srvkulsifre").ToString
            Labelonchkod.Text = dread2S("onchkod").ToString
            Labelonkartno.Text = dread2S("onkrtno").ToString
            Labelsecur.Text = dread2S("sectype").ToString
            Labeltrmno.Text = dread2S("trmno").ToString
            dread2S.Close()
            cmd2S.Dispose()
            mm = 1
        Catch ex As Exception
            mm = 0
            FFkullanici = ""
            FFsifre = ""
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Clears the account code and card number and puts focus back in the card box, ready for the
    ''' next read.
    ''' </summary>
    Sub yeniokuma()
        Labelchkod.Text = ""
        txtkartno.Text = ""
        Try
            txtkartno.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnyeniokuma_Click(sender As Object, e As EventArgs) Handles btnyeniokuma.Click
        yeniokuma()
    End Sub
    Private Sub btn_k1_geri_Click(sender As Object, e As EventArgs) Handles btn_k1_geri.Click
        TabC1.SelectedIndex = 0
        Try
            btnyeniokuma.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btn_k1_manuel_Click(sender As Object, e As EventArgs) Handles btn_k1_manuel.Click
        ' A card marked lost or stolen is refused before any limit check. Both spellings of the
        ' status are accepted, and the same check repeats at save.
        If kartDURUM = "Kayıp/Çalıntı" Or kartDURUM = "Kayıp Çalıntı" Then
            MsgBox("Kart Kayıp/Çalıntı Olarak İşaretlenmiş" & vbCrLf & "Karta El Koy !", vbCritical)
            Exit Sub
        End If
        ' A zero or negative available amount blocks entry; the notice goes to the status label,
        ' not a message box.
        If labelkullanilabilir.Text * 1 < 0 Then
            tlmesaj.Text = "Kullanılabilir Limit Yok !"
            Exit Sub
        End If
        If labelkullanilabilir.Text * 1 = 0 Then
            tlmesaj.Text = "Kullanılabilir Limit Yok !"
            Exit Sub
        End If

        ' The timestamp is the current date-time string cut to 16 characters, which drops the
        ' seconds under a day.month.year hour:minute:second format.
        lbltarih.Text = Now().ToString.Substring(0, 16)
        ' The new document number is also the key the print filter uses later.
        Labelbelgeno.Text = sidolustur()
        txtteslimalan.Text = Labelkullanici.Text
        txtarackm.Text = ""
        txttutar.Text = ""
        Labelmiktar.Text = ""
        Labelbfiyat.Text = ""

        ' Re-enables the save button and the entry group, both of which save disables.
        btnkaydet1.Enabled = True
        GroupBox7.Enabled = True

        ' Opens the entry tab with focus on the staff combo, where the Enter chain starts.
        TabC1.SelectedIndex = 2
        Try
            Combopersonel.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TabC1.SelectedIndex = 1
        btn_k1_geri.Focus()
    End Sub

#Region "GotFocus"
    Private Sub Combopersonel_GotFocus(sender As Object, e As EventArgs) Handles Combopersonel.GotFocus
        Label10.ForeColor = Color.Red
    End Sub
    Private Sub Comboplaka_GotFocus(sender As Object, e As EventArgs) Handles Comboplaka.GotFocus
        Label11.ForeColor = Color.Red
    End Sub
    Private Sub Combostok_GotFocus(sender As Object, e As EventArgs) Handles Combostok.GotFocus
        Label13.ForeColor = Color.Red
    End Sub
    Private Sub txtteslimalan_GotFocus(sender As Object, e As EventArgs) Handles txtteslimalan.GotFocus
        Label5.ForeColor = Color.Red
    End Sub
    Private Sub txttutar_GotFocus(sender As Object, e As EventArgs) Handles txttutar.GotFocus
        Label16.ForeColor = Color.Red
    End Sub
#End Region

#Region "KeyPress"
    ''' <summary>
    ''' The Enter chain runs staff, receiver, odometer (or plate when the odometer is disabled),
    ''' product, amount, save button. Setting Handled stops the Enter key from reaching the control
    ''' itself.
    ''' </summary>
    Private Sub Combopersonel_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Combopersonel.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtteslimalan.Focus()
            Exit Sub
        End If
    End Sub
    Private Sub Comboplaka_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Comboplaka.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Combostok.Focus()
            Exit Sub
        End If
    End Sub
    Private Sub Combostok_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Combostok.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txttutar.Focus()
            Exit Sub
        End If
    End Sub
    Private Sub txtteslimalan_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtteslimalan.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' The odometer field is skipped when it is disabled.
            If txtarackm.Enabled = True Then
                txtarackm.Focus()
            Else
                Comboplaka.Focus()
            End If
            Exit Sub
        End If
    End Sub
    Private Sub txttutar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet1.Focus()
        End If
        ' Only digits, Backspace and comma get through; comma is the decimal mark. Every other key
        ' is swallowed, including the Enter handled above.
        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> Chr(Keys.Back) Then
                If Not e.KeyChar = ","c Then e.Handled = True
            End If
        End If
    End Sub

#End Region
#Region "LostFocus"
    Private Sub Combopersonel_LostFocus(sender As Object, e As EventArgs) Handles Combopersonel.LostFocus
        Label10.ForeColor = Color.Black
    End Sub
    Private Sub Comboplaka_LostFocus(sender As Object, e As EventArgs) Handles Comboplaka.LostFocus
        Label11.ForeColor = Color.Black
    End Sub
    Private Sub Combostok_LostFocus(sender As Object, e As EventArgs) Handles Combostok.LostFocus
        Label13.ForeColor = Color.Black
        ' Product details are loaded only when a product name is present, so an empty combo keeps
        ' the previous code and price.
        If Combostok.Text <> "" Then
            stokbilgioku()
        End If
    End Sub
    ''' <summary>
    ''' Looks up the product by its name, not its code, and fills the code, the formatted sale
    ''' price, the group and the current buy and sell prices. No match lands in the catch, which
    ''' sets code and price to "0"; save then rejects this as no product chosen.
    ''' </summary>
    Sub stokbilgioku()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_akrstk where stk_ad =@stkad", conS)
            cmd2S.Parameters.AddWithValue("@stkad", Combostok.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblstkkod.Text = dread2S("stk_kod").ToString
            Labelbfiyat.Text = paraformat(dread2S("satisfiyat1").ToString, "2", True)
            lblstgrpint.Text = dread2S("grpint").ToString
            lblstguncelal.Text = dread2S("alisfiyat").ToString
            lblstguncelsat.Text = dread2S("satisfiyat1").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblstkkod.Text = "0"
            Labelbfiyat.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    Private Sub txtteslimalan_LostFocus(sender As Object, e As EventArgs) Handles txtteslimalan.LostFocus
        Label5.ForeColor = Color.Black
    End Sub
    Private Sub txtarackm_GotFocus(sender As Object, e As EventArgs) Handles txtarackm.GotFocus
        Label15.ForeColor = Color.Red
    End Sub
    Private Sub txtarackm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtarackm.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Comboplaka.Focus()
            Exit Sub
        End If
    End Sub
    Private Sub txtarackm_LostFocus(sender As Object, e As EventArgs) Handles txtarackm.LostFocus
        Label15.ForeColor = Color.Black
    End Sub
    Private Sub txttutar_LostFocus(sender As Object, e As EventArgs) Handles txttutar.LostFocus
        Label16.ForeColor = Color.Black
        ' Leaving the amount field recomputes the quantity, so the quantity follows the last typed
        ' amount.
        satirbilgihesapla()
    End Sub
#End Region

    ''' <summary>
    ''' Quantity is amount divided by unit price. For example, 150 at 37.5 gives 4, which is then
    ''' passed through paraformat with "3". An amount or price that rakamkontrol rejects (mm = 0) is
    ''' first reset to "0".
    ''' </summary>
    Sub satirbilgihesapla()
        mm = rakamkontrol(txttutar.Text, False)
        If mm = 0 Then txttutar.Text = "0"
        ' A zero amount warns and sets the quantity to 0, which save also rejects.
        If txttutar.Text * 1 = 0 Then
            Labelmiktar.Text = "0"
            MsgBox("Geçersiz Tutar Girişi !", vbExclamation)
            Exit Sub
        End If

        mm = rakamkontrol(Labelbfiyat.Text, False)
        If mm = 0 Then Labelbfiyat.Text = "0"
        ' A zero price sets the quantity to 0 silently, so the division below never divides by
        ' zero.
        If Labelbfiyat.Text * 1 = 0 Then Labelmiktar.Text = "0" : Exit Sub

        ' Evaluated left to right, this is (amount * 1) / price * 1, that is, amount divided by
        ' price.
        Labelmiktar.Text = txttutar.Text * 1 / Labelbfiyat.Text * 1
        Labelmiktar.Text = paraformat(Labelmiktar.Text, "3", False)
    End Sub
    Private Sub btnkaydet1_Click(sender As Object, e As EventArgs) Handles btnkaydet1.Click
        ' Recomputed here so the checks use the current amount and price, whatever path focus
        ' took.
        satirbilgihesapla()

        If txttutar.Text * 1 = 0 Or Labelmiktar.Text * 1 = 0 Then
            MsgBox("Hatalı Tutar/Miktar Girişi !", vbExclamation)
            Exit Sub
        End If

        If kartDURUM = "Kayıp/Çalıntı" Or kartDURUM = "Kayıp Çalıntı" Then
            MsgBox("Kart Kayıp/Çalıntı Olarak İşaretlenmiş" & vbCrLf & "Karta El Koy !", vbCritical)
            Exit Sub
        End If

        ' A per-sale cap of 0 means no cap. Otherwise an amount above it is refused, for example
        ' 600 against 500. A cap that rakamkontrol rejects becomes 1.
        If Labelkrtteksefer.Text * 1 <> 0 Then
            mm = rakamkontrol(Labelkrtteksefer.Text, False)
            If mm = 0 Then Labelkrtteksefer.Text = "1"
            If txttutar.Text * 1 > Labelkrtteksefer.Text * 1 Then
                MsgBox("Tutar, İzin Verilen Tek Seferde Alışveriş Limitinin Üstünde !", vbExclamation)
                Exit Sub
            End If
        End If

        ' The amount must also fit in the available amount worked out in musterilimityukle.
        If txttutar.Text * 1 > labelkullanilabilir.Text * 1 Then
            MsgBox("Tutar, İzin Verilen Limitinin Üstünde !", vbExclamation)
            Exit Sub
        End If

        mm = rakamkontrol(txtarackm.Text, False)
        If mm = 0 Then txtarackm.Text = "0"

        ' An odometer reading is required only when the card's kmtakip is "E". Empty or rejected
        ' input has already become 0, which fails this test.
        If KMvarmi = "E" Then
            If txtarackm.Text * 1 = 0 Then
                MsgBox("Araç KM Belirtiniz !", vbExclamation)
                Exit Sub
            End If
        End If

        If Combostok.Text = "" Or lblstkkod.Text = "" Or lblstkkod.Text = "0" Then
            MsgBox("Ürün (Stok) Seçimi !", vbExclamation)
            Exit Sub
        End If

        txtteslimalan.Text = Trim(txtteslimalan.Text)
        ' A receiver name shorter than two characters after trimming is replaced with "Kendisi".
        If Len(txtteslimalan.Text) < 2 Then txtteslimalan.Text = "Kendisi"

        If Combopersonel.Text = "" Then
            MsgBox("Teslim Eden Personel Seçimi !", vbExclamation)
            Exit Sub
        End If

        Comboplaka.Text = Trim(Comboplaka.Text)
        If Comboplaka.Text = "" Then
            MsgBox("Plaka Seçiniz..", vbExclamation)
            Exit Sub
        End If

        ' Disabled so the same document cannot be saved twice. Only the central path re-enables
        ' these controls, and only on failure.
        btnkaydet1.Enabled = False
        GroupBox7.Enabled = False
        ' Terminal type "Merkez" selects the central record; any other value, including empty,
        ' takes the terminal path.
        If Labeltermtip.Text = "Merkez" Then
            merkezifiskaydet()
        Else
            terminalfisikaydet()
        End If
        tlmesaj.Text = "Kayıt Başarılı !"
        ans = MsgBox("Belge Yazdırılsın mı ?", vbQuestion + vbYesNo)
        ' Prints one copy of the document just saved, then returns to the card tab and clears the
        ' card.
        If ans = vbYes Then yazdirvosfis(Labelbelgeno.Text, 1)
        TabC1.SelectedIndex = 0
        yeniokuma()
    End Sub
    Sub merkezifiskaydet()
        ' Reset to 0 so that only a nonzero value set by save_vosislem counts as success.
        int_vosislem = 0
        ' Written on conS with the card's own account code and card number, status "Bekleyen".
        save_vosislem(Labelchkod.Text, Labelfirmaad.Text, txtkartno.Text, Comboplaka.Text, txtteslimalan.Text, Now().ToString.Substring(0, 16), Labelbelgeno.Text, Combopersonel.Text, "VOS Fişi " & cmbfirma.Text, "Veresiye", lblstkkod.Text, Combostok.Text, Labelmiktar.Text, Labelbfiyat.Text, txttutar.Text, Labeltrmno.Text, "Bekleyen", txtarackm.Text, "0", conS)
        If int_vosislem = 0 Then
            MsgBox("Kayıt Başarısız !" & vbCrLf & "Daha Fazla Bilgi İçin Log Dosyalarını İnceleyebilirsiniz..", vbExclamation)
            btnkaydet1.Enabled = True
            GroupBox7.Enabled = True
        Else
            ' The SMS text is built only after success. msmgonderim shows it in a message box when
            ' the account's SMS flag reads "True".
            SSmesaj = "Sayın " & Labelfirmaad.Text & " " & txtkartno.Text & " No'lu Kartınız " & Comboplaka.Text & " Plakalı Araca Yakıt Almaktadır. (" & Combostok.Text & " Tutar: " & txttutar.Text & ")"
            If Labsms.Text = "True" Then msmgonderim()
        End If
    End Sub
    Sub terminalfisikaydet()
        ' The due date is 30 days from today, passed as a short date string.
        yenivade = Date.Today.AddDays(30)
        ' Posts a debit movement on conVOS for the card's account. It uses a second sidolustur
        ' result and the terminal number prefixed with "TRM-".
        trmnal_xcarihrk(Labelchkod.Text, Now().ToString.Substring(0, 16), Labelbelgeno.Text, "(" & MDI1.Labelfirma.Text & ") T.VOS Fişi", txttutar.Text, "0", "Borç Fişi", Comboplaka.Text, "VOS", sidolustur(), Labelbelgeno.Text, "0", "0", yenivade.ToShortDateString, "0", "0", "TRM-" & Labeltrmno.Text, "0", "0", "0", 1, 1, 0, 0, lblstkkod.Text, Labelmiktar.Text, Labelbfiyat.Text, "-", "0", "1", "-", "0", "1", MDI1.Labelfirma.Text, conVOS)
        ' The line detail is written only when the movement reports success; a failure only warns,
        ' and the method carries on.
        If int_chhrkkayit1 = 0 Then
            MsgBox("Terminale Cari Hareket Kaydı Başarısız !" & vbCrLf & "Lütfen Hatayı Yetkililere Bildiriniz..", vbExclamation, "Hata !")
        Else
            trmnal_xcari_hdetay(Labelbelgeno.Text, lblstkkod.Text, Combostok.Text, Labelmiktar.Text, Labelbfiyat.Text, txttutar.Text, Labelbfiyat.Text, "0", "0", Labelchkod.Text, "A", Labelbfiyat.Text, "0", conVOS)
        End If
        ' This record on conS uses the terminal's fallback account code and card number from
        ' terminaloku, not the card's own. It is written whatever the movement's outcome.
        save_vosislem(Labelonchkod.Text, Labelfirmaad.Text, Labelonkartno.Text, Comboplaka.Text, txtteslimalan.Text, Now().ToString.Substring(0, 16), Labelbelgeno.Text, Combopersonel.Text, "VOS *(" & Labelkullanici.Text & ")", "Veresiye", lblstkkod.Text, Combostok.Text, Labelmiktar.Text, Labelbfiyat.Text, txttutar.Text, Labeltrmno.Text, "Bekleyen", txtarackm.Text, "0", conS)
        SSmesaj = "Sayın " & Labelfirmaad.Text & " " & txtkartno.Text & " No'lu Kartınız " & Comboplaka.Text & " Plakalı Araca Yakıt Almaktadır. (" & Combostok.Text & " Tutar: " & txttutar.Text & ")"
        If Labsms.Text = "True" Then msmgonderim()
    End Sub
    Public Sub New()
        InitializeComponent()
    End Sub
    Sub msmgonderim()
        MsgBox(SSmesaj, vbInformation, "Mesaj Gönderimi !")
    End Sub
    ''' <summary>
    ''' Switches to the preview tab, loads the fis_vposvrs report definition and filters it to the
    ''' document number. Single quotes in the number are doubled so they cannot end the literal. The
    ''' report prints sayfasay_ times, so zero or less prints nothing. Any error is passed to
    ''' xmesaj.
    ''' </summary>
    Sub yazdirvosfis(belgeno_ As String, sayfasay_ As Integer)
        TabC1.SelectedIndex = 3
        Try
            c1r.Load(Application.StartupPath & "\REP\DKNT2.XML", "fis_vposvrs")
            c1r.DataSource.Filter = "fisno ='" & Replace(belgeno_, "'", "''") & "'"
            c1r.DataSource.ConnectionString = MDI1.Labelcon.Text
            C1PrintPreviewControl1.Document = c1r.Document
            For i As Integer = 1 To sayfasay_
                c1r.Document.Print()
            Next
            tlmesaj.Text = "Fiş Yazıcıya Gönderildi.."
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub
    Private Sub cmmbaslan_Click(sender As Object, e As EventArgs) Handles cmmbaslan.Click
        TabC1.SelectedIndex = 0
    End Sub
    Private Sub btnmusteriara_Click(sender As Object, e As EventArgs) Handles btnmusteriara.Click
        ' An empty input or Cancel ends the search silently. Otherwise the text must be at least
        ' three characters after trimming.
        musadine = InputBox("Müşteri Adı", "Müşteri / Kullanıcı Adı Giriniz", "")
        If musadine = "" Then Exit Sub
        musadine = Trim(musadine)
        If Len(musadine) < 3 Then
            MsgBox("Arama Metni Çok Kısa !", vbExclamation)
            Exit Sub
        End If
        kartbakk(musadine)
    End Sub
    ''' <summary>
    ''' Finds a card by partial user name and rebuilds its number for this branch before querying
    ''' it. "0000" marks "not found" for both lookups.
    ''' </summary>
    Sub kartbakk(chad_ As String)
        gelenkartsub = "0000"
        Try
            ' The branch number from the main form is forced to a number, then turned back into
            ' text with Str and Trim before it goes into the query.
            cmdRF = New SqlClient.SqlCommand("Select trmsub  from tbl_vosterm where trmno =" & Trim(Str(MDI1.lb_sube.Text * 1)), conS)
            dreadKS = cmdRF.ExecuteReader
            dreadKS.Read()
            gelenkartsub = dreadKS("trmsub").ToString
            dreadKS.Close()
            cmdRF.Dispose()
        Catch ex As Exception
            gelenkartsub = "0000"
            dreadKS.Close()
            cmdRF.Dispose()
        End Try
        If gelenkartsub = "0000" Then
            MsgBox("Bu Şubede VOS Kart Kullanıcı Adı İle Arama Yapılamaz !" & vbCrLf & "VOS Terminali Tanımları Eksik veya Hatalı !", vbExclamation)
            Exit Sub
        End If

        gelenkartno = "0000"
        Try
            cmdRF = New SqlClient.SqlCommand("Select kartno  from tbl_voskart where kullanici like @kullanici", conS)
            cmdRF.Parameters.AddWithValue("@kullanici", "%" & chad_ & "%")
            dreadKS = cmdRF.ExecuteReader
            ' Several cards can match the LIKE pattern, but only the first row read is used. With
            ' no row, the column access throws and the catch sets "0000".
            dreadKS.Read()
            gelenkartno = dreadKS("kartno").ToString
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

        ' Each branch inserts the terminal's trmsub after the first four characters and keeps the
        ' rest of the number. For example, a 12-character "ABCD12345678" with "0042" becomes
        ' "ABCD004212345678". Because the Right call always takes the remainder, all three
        ' branches give the same result.
        barboy = Len(gelenkartno)
        If barboy = 12 Then
            yenikartno = gelenkartno.Substring(0, 4) & gelenkartsub & Strings.Right(gelenkartno, 8)
        ElseIf barboy = 16 Then
            yenikartno = gelenkartno.Substring(0, 4) & gelenkartsub & Strings.Right(gelenkartno, 12)
        Else
            yenikartno = gelenkartno.Substring(0, 4) & gelenkartsub & Strings.Right(gelenkartno, barboy - 4)
        End If
        txtkartno.Text = yenikartno
        ' kartsorgula then runs on the rebuilt number.
        kartsorgula()
    End Sub
End Class
