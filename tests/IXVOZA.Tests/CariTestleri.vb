''' <summary>
''' Drives the program's account (cari), income/expense, staff and retail-customer forms end to end
''' as xUnit tests: each test clicks menu items and buttons, types into controls, runs focus and
''' click handlers through Olay, then checks the rows that land in the database and the list views
''' the forms show. The shared helpers make their preconditions (groups, classes, cards, fuel stock,
''' a till, slips) through the same forms a user would use. The card and definition helpers first
''' look the record up and return when it exists, so tests can share codes such as CRAKR1 in any
''' order; BorcFisiYap instead adds a new slip on every call. Refusals are checked as text in
''' Mesajlar, which a test clears just before the click whose messages it inspects.
''' </summary>
Public Class CariTestleri
    Public Sub New()
        ' xUnit builds a new instance of the class for every test, so this preparation runs once
        ' before each test, not once for the class.
        Hazirla("cari")
    End Sub

    ' --- helpers: preconditions made through the program's own forms ---

    Private Shared Sub ChGrupYap(grp As String)
        ' An existing group is left untouched, so the limits typed below only take effect the
        ' first time; a test wanting other limits needs a new group name.
        If CInt(Deger("SELECT count(*) FROM tbl_chgrp WHERE ch_grp=@p0", grp)) > 0 Then Exit Sub
        F.MDI1.cmch_tanmsgrp.PerformClick()
        Dim fr = F.frm_tanchgrp
        fr.btnyeni.PerformClick()
        ' GrupSinifVeKartFormlardanKaydedilir expects 1000 back as the group's vfislimit and 5000
        ' as the new card's chlimit, the values typed into txtlmtvfis and txtlmtch here.
        fr.txtad.Text = grp : fr.txtlmtvfis.Text = "1000" : fr.txtlmtch.Text = "5000"
        fr.txtislmvfis.Text = "500" : fr.txtislmch.Text = "2000"
        fr.btnkaydet.PerformClick()
        fr.Close()
    End Sub

    Private Shared Sub ChSinifYap(grp As String, snf As String)
        ' The group is ensured first, since cmbchgrp below names it and the class is stored under
        ' it.
        ChGrupYap(grp)
        ' A class is looked up by group and name together, so the same class name under another
        ' group is still created.
        If CInt(Deger("SELECT count(*) FROM tbl_chsnf WHERE ch_grp=@p0 AND ch_snf=@p1", grp, snf)) > 0 Then Exit Sub
        F.MDI1.cmch_tanmssnf.PerformClick()
        Dim fr = F.frm_tanchsnf
        fr.btnyeni.PerformClick()
        ' ANKARA is the value GrupSinifVeKartFormlardanKaydedilir reads back from tbl_chsnf.il.
        fr.cmbchgrp.Text = grp : fr.txtsnf.Text = snf : fr.txtill.Text = "ANKARA" : fr.txtilce.Text = "ÇANKAYA"
        fr.btnkaydet.PerformClick()
        fr.Close()
    End Sub

    ''' <summary>A customer card made in frm_chyeni (menu Yeni Müşteri-Satıcı Kartı).</summary>
    Friend Shared Sub ChKartYap(kod As String, ad As String, Optional grp As String = "CRGRUP", Optional snf As String = "CRSINIF")
        ChSinifYap(grp, snf)
        If CInt(Deger("SELECT count(*) FROM tbl_chmst WHERE ch_kod=@p0", kod)) > 0 Then Exit Sub
        F.MDI1.cmms_yeni.PerformClick()
        Dim fr = F.frm_chyeni
        ' Setting Text moves no focus, so each combo's LostFocus handler is called through Olay
        ' after its value is set, the group before the class.
        fr.cmbgrp.Text = grp : Olay(fr, "cmbgrp_LostFocus")
        fr.cmbsnf.Text = snf : Olay(fr, "cmbsnf_LostFocus")
        ' This GSM number is what KartDetayindanPlakaDuzeltmeVeSilmeKurallari expects to find in
        ' the card detail's txtgsm.
        fr.txtkod.Text = kod : fr.txtad.Text = ad : fr.txtgsm.Text = "05321112233"
        fr.btnkaydet.PerformClick()
        fr.Close()
    End Sub

    ''' <summary>A fuel stock card (group and card through frm_tanaktgrp and frm_akryeni).</summary>
    Friend Shared Sub AkrKartYap(kod As String, ad As String, fiyat As String)
        ' Every fuel card made here goes into the one group CRAKRGRP, created once with txtkdv 20
        ' and txtkesafet 0,83.
        If CInt(Deger("SELECT count(*) FROM tbl_akrgrp WHERE akr_grp=@p0", "CRAKRGRP")) = 0 Then
            F.MDI1.cmstoktan_akgrp.PerformClick()
            Dim g = F.frm_tanaktgrp
            g.btnyeni.PerformClick()
            g.txtad.Text = "CRAKRGRP" : g.txtkdv.Text = "20" : g.txtkesafet.Text = "0,83"
            g.btnkaydet.PerformClick()
            g.Close()
        End If
        ' Because an existing code returns here, the fiyat of a later call for the same code is
        ' ignored; the tests that use CRAKR1 all pass 40, so amounts such as 10 × 40 = 400 hold in
        ' any test order.
        If CInt(Deger("SELECT count(*) FROM tbl_akrstk WHERE stk_kod=@p0", kod)) > 0 Then Exit Sub
        F.MDI1.cmstok_akYeni.PerformClick()
        Dim fr = F.frm_akryeni
        fr.cmbgrp.Text = "CRAKRGRP" : Olay(fr, "cmbgrp_LostFocus")
        fr.txtkod.Text = kod : fr.txtad.Text = ad : fr.txtkapasite.Text = "10000" : fr.txtskesafet.Text = "0,83"
        ' txtsatis1 is the price the slips use: ten units on a slip give 10 × 40 = 400 in the
        ' tests below.
        fr.txtkdv.Text = "20" : fr.txtsatis1.Text = fiyat
        fr.btnkaydet.PerformClick()
        fr.Close()
    End Sub

    ''' <summary>A debit (Borç) or credit (Alacak) slip on an account, entered in frm_chborcfisi.</summary>
    Friend Shared Sub BorcFisiYap(chad As String, plaka As String, stokad As String, miktar As String, Optional alacak As Boolean = False, Optional karsitur As Integer = 0, Optional karsikart As String = "")
        Dim fr = BorcFisiAc(chad, plaka, alacak, karsitur, karsikart)
        BorcFisiSatiri(fr, stokad, miktar)
        ' Cleared after the line is added and before saving, so on return Mesajlar holds only what
        ' the save produced, which is how BorcFisiCariVeStogaIslenirAlacakFisiDuser sees the
        ' refusal of a credit slip.
        Mesajlar.Clear()
        fr.btnkaydet.PerformClick()
        fr.Close()
    End Sub

    ''' <summary>frm_chborcfisi opened on an account and plate, its counter type chosen; no line yet.</summary>
    Private Shared Function BorcFisiAc(chad As String, plaka As String, Optional alacak As Boolean = False, Optional karsitur As Integer = 0, Optional karsikart As String = "") As frm_chborcfisi
        F.MDI1.cmms_i_hrkfis.PerformClick()
        Dim fr = F.frm_chborcfisi
        ' Index 0 is the debit slip and 1 the credit slip in cmbfistur.
        fr.cmbfistur.SelectedIndex = If(alacak, 1, 0)
        fr.cmbch.Text = chad : Olay(fr, "cmbch_LostFocus")
        fr.cmbplaka.Text = plaka
        ' With the default 0 a credit slip with a stock line is refused ("Stok Kartları Olamaz"),
        ' while 2 with an account name in karsikart is accepted and posts the other side to that
        ' account.
        fr.cmbkarsitur.SelectedIndex = karsitur : Olay(fr, "cmbkarsitur_LostFocus")
        ' In a one-line If every statement after Then is conditional, so the LostFocus handler
        ' runs only when a counter card is given.
        If karsikart <> "" Then fr.cmbkarsikart.Text = karsikart : Olay(fr, "cmbkarsikart_LostFocus")
        Return fr
    End Function

    ''' <summary>A fuel line added to the open slip.</summary>
    Private Shared Sub BorcFisiSatiri(fr As frm_chborcfisi, stokad As String, miktar As String)
        ' Index 0 makes a fuel (akr) line, stored with ext6 = 0;
        ' BorcFisiAkrVeEmtSatirlariKendiTuruyleKaydedilir picks 1 for an emt line, stored with
        ' ext6 = 1.
        fr.cmbsttur.SelectedIndex = 0
        fr.cmbstok.Text = stokad : Olay(fr, "cmbstok_LostFocus")
        fr.txtmiktar.Text = miktar : Olay(fr, "txtmiktar_LostFocus")
        ' btnekle only adds the line to the open slip; nothing is saved until btnkaydet, so a
        ' caller can add several lines first, as FisOdemeDuzenlemesiTahsilatiFislereDagitir does.
        fr.btnekle.PerformClick()
    End Sub

    ''' <summary>An income/expense card made in frm_ggkyeni (menu Yeni Gelir-Gider Kartı).</summary>
    Friend Shared Sub GgKartYap(kod As String, ad As String, grp As String, Optional vadefark As String = "")
        ' The group is typed as its name (Gelir, Gider, Vade Farkı), and no LostFocus handler is
        ' run for it here, unlike the other card helpers.
        If CInt(Deger("SELECT count(*) FROM tbl_ggmst WHERE gg_kod=@p0", kod)) > 0 Then Exit Sub
        F.MDI1.cmm_ggkyeni.PerformClick()
        Dim fr = F.frm_ggkyeni
        ' vadefark stays empty unless given; VadeFarkiHesaplanipCariyeVeKartaIslenir passes 2 and
        ' then expects 8 on a 400 slip, which is 2 per cent of it.
        fr.cmbgrp.Text = grp : fr.txtkod.Text = kod : fr.txtad.Text = ad : fr.txtvadefark.Text = vadefark
        fr.btnkaydet.PerformClick()
        fr.Close()
    End Sub

    ''' <summary>A staff card (group through frm_tanprsgrp, card through frm_prsyeni).</summary>
    Friend Shared Sub PrsKartYap(kod As String, ad As String, netmaas As String)
        ' Staff cards share the group CRPRSGRP, made only when tbl_prsgrp lacks it;
        ' PersonelKartiDuzeltilinceGrubununNumarasiKalir reads its grpint back from the card.
        If CInt(Deger("SELECT count(*) FROM tbl_prsgrp WHERE prs_grp=@p0", "CRPRSGRP")) = 0 Then
            F.MDI1.cmch_tanprsgrp.PerformClick()
            Dim g = F.frm_tanprsgrp
            g.btnyeni.PerformClick()
            g.txtad.Text = "CRPRSGRP"
            g.btnkaydet.PerformClick()
            g.Close()
        End If
        If CInt(Deger("SELECT count(*) FROM tbl_prsmst WHERE prs_kod=@p0", kod)) > 0 Then Exit Sub
        F.MDI1.cmc_yenipers.PerformClick()
        Dim fr = F.frm_prsyeni
        fr.cmbgrp.Text = "CRPRSGRP" : Olay(fr, "cmbgrp_LostFocus")
        fr.txtkod.Text = kod : fr.txtad.Text = ad : fr.txtnetmaas.Text = netmaas : fr.txtgsm.Text = "05329998877"
        fr.btnkaydet.PerformClick()
        fr.Close()
    End Sub

    ''' <summary>A retail customer card (group through frm_tanpchgrp, card through frm_pchyeni).</summary>
    Friend Shared Sub PchKartYap(kod As String, ad As String)
        ' Retail customer cards share the group CRPCHGRP, made only when tbl_pchgrp lacks it.
        If CInt(Deger("SELECT count(*) FROM tbl_pchgrp WHERE pch_grp=@p0", "CRPCHGRP")) = 0 Then
            F.MDI1.cmch_tanpchgrp.PerformClick()
            Dim g = F.frm_tanpchgrp
            g.btnyeni.PerformClick()
            g.txtad.Text = "CRPCHGRP"
            g.btnkaydet.PerformClick()
            g.Close()
        End If
        If CInt(Deger("SELECT count(*) FROM tbl_pchmst WHERE pch_kod=@p0", kod)) > 0 Then Exit Sub
        F.MDI1.YeniPrkMüşteriKartıToolStripMenuItem.PerformClick()
        Dim fr = F.frm_pchyeni
        fr.cmbgrp.Text = "CRPCHGRP" : Olay(fr, "cmbgrp_LostFocus")
        fr.txtkod.Text = kod : fr.txtad.Text = ad : fr.txtgsmm.Text = "05321234567"
        fr.btnkaydet.PerformClick()
        fr.Close()
    End Sub

    ''' <summary>
    ''' Starts the SMS gateway stand-in (stubs/Sms) where My.Settings.SmsApiUrl points, unless it
    ''' already listens there, and sets the SMS account labels as MDI1.smsbilgial does after login.
    ''' </summary>
    Friend Shared Sub SmsHazirla()
        ' Host and port of the gateway come from the program's SmsApiUrl setting, so the gateway
        ' is started exactly where the program will send.
        Dim adres As New Uri(IXVOZA.My.MySettings.Default.SmsApiUrl)
        Dim dinliyor As Boolean
        ' A successful connect means something already listens, and no second gateway is started;
        ' any connection error leaves dinliyor False.
        Try
            Using t As New Net.Sockets.TcpClient(adres.Host, adres.Port)
                dinliyor = True
            End Using
        Catch
        End Try
        If Not dinliyor Then
            ' From an output folder such as tests/IXVOZA.Tests/bin/Debug/<target>/, five levels up
            ' reach the folder that holds stubs/.
            Dim kok = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../.."))
            ' Waiting for the build ensures SmsGateway.exe exists before mono is asked to run it.
            Process.Start(New ProcessStartInfo("dotnet", "build " & IO.Path.Combine(kok, "stubs/Sms/SmsGateway.vbproj") & " -nologo -v q") With {.UseShellExecute = False}).WaitForExit()
            Dim klasor = IO.Path.Combine(IO.Path.GetTempPath(), "ixvoza-sms")
            IO.Directory.CreateDirectory(klasor)
            ' Its console goes to a file: the test host's output may close before the gateway ends.
            Dim komut = "nohup mono '" & IO.Path.Combine(kok, "stubs/Sms/bin/Debug/SmsGateway.exe") & "' " & adres.GetLeftPart(UriPartial.Authority) & "/ '" & klasor & "' >'" & klasor & "/gateway.log' 2>&1 &"
            ' nohup and the trailing & let the gateway keep running in the background after bash
            ' exits and after the test host ends; WaitForExit only waits for bash itself. It gets
            ' the URL's scheme, host and port with a '/' added, and the temp folder.
            Dim g As New ProcessStartInfo("bash") With {.UseShellExecute = False}
            g.Arguments = "-c """ & komut & """"
            Process.Start(g).WaitForExit()
            ' Up to 50 tries 200 ms apart, about ten seconds; if the port never answers, the loop
            ' just ends and the test goes on.
            For i = 1 To 50
                Try
                    Using t As New Net.Sockets.TcpClient(adres.Host, adres.Port)
                        Exit For
                    End Using
                Catch
                    Threading.Thread.Sleep(200)
                End Try
            Next
        End If
        ' The label values are fixed; the gateway started above is what has to accept them.
        F.MDI1.lblsms_user.Text = "crkullanici" : F.MDI1.lblsms_pass.Text = "crsifre" : F.MDI1.lblsms_server.Text = "CRBASLIK"
    End Sub

    ''' <summary>A till made in frm_tankasa, made the company's default till as the login does.</summary>
    Friend Shared Sub KasaTanimla()
        ' The till is made only once, but Labelakkasa is set on every call, so the default till is
        ' in place even when CRKASA was made by an earlier test.
        If CInt(Deger("SELECT count(*) FROM tbl_ksatan WHERE ksa_kod=@p0", "CRKASA")) = 0 Then
            F.MDI1.cmks_tkasa.PerformClick()
            Dim k = F.frm_tankasa
            k.btnyeni.PerformClick()
            k.txtad.Text = "CRKASA" : k.cmbdoviz.Text = "TL"
            k.btnkaydet.PerformClick()
            k.Close()
        End If
        ' Labelakkasa is set directly, as the summary says the login would do, so the cash forms
        ' find CRKASA as the default till.
        F.MDI1.Labelakkasa.Text = "CRKASA"
    End Sub

    ''' <summary>Opens the account list and selects the account's row.</summary>
    Friend Shared Function ListedeSec(kod As String) As frm_chliste
        ' Reopened, as its group tree is read only when it opens.
        For Each acik In Application.OpenForms.OfType(Of frm_chliste).ToList()
            ' Closing removes a form from Application.OpenForms, which may not change while it is
            ' enumerated; the ToList copy is what lets forms close inside this loop.
            acik.Close()
        Next
        F.MDI1.cmms_liste.PerformClick()
        Dim fr = F.frm_chliste
        ' Group nodes are found by key, the card's ch_grp; lv1 is read straight after, so the test
        ' relies on this selection filling it with that group's cards.
        fr.tv1.SelectedNode = fr.tv1.Nodes(CStr(Deger("SELECT ch_grp FROM tbl_chmst WHERE ch_kod=@p0", kod)))
        For Each i As ListViewItem In fr.lv1.Items
            ' Every row is set, selected only where column 2 holds the code, so a selection left
            ' from earlier is cleared.
            i.Selected = (i.SubItems(2).Text = kod)
        Next
        Return fr
    End Function

    ''' <summary>Opens the income/expense list, picks the card's group in the tree and selects the card.</summary>
    Friend Shared Function GgListedeSec(kod As String, grp As String) As frm_ggkliste
        F.MDI1.cmc_ggliste.PerformClick()
        Dim fr = F.frm_ggkliste
        ' Here the group nodes sit under one root node, and the previous list is not closed first,
        ' unlike ListedeSec.
        fr.tv1.SelectedNode = fr.tv1.Nodes(0).Nodes(grp)
        For Each i As ListViewItem In fr.lv1.Items
            ' In this list the card code is in column 1, not column 2 as in the account list.
            i.Selected = (i.SubItems(1).Text = kod)
        Next
        Return fr
    End Function

    Private Shared Function Satirlar(lv As ListView) As List(Of String)
        ' Each row becomes one string of all its subitems joined with '|', the first being the
        ' item's own text, so a test can look for a value in any column with Contains, e.g. "…|CR
        ' LİSTE DÖRT|…".
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(x) x.Text))).ToList()
    End Function

    ''' <summary>Raises a control event that PerformClick can't (LostFocus, KeyPress, …) by calling the form's handler.</summary>
    Friend Shared Sub Olay(fr As Object, isim As String, Optional e As EventArgs = Nothing)
        ' Non-public methods are included because the handlers are looked up by name whatever
        ' their access; a misspelt name leaves m Nothing, and Invoke then throws a
        ' NullReferenceException.
        Dim m = fr.GetType().GetMethod(isim, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        ' The form itself is passed as sender, not the control, and e falls back to
        ' EventArgs.Empty; a handler that reads sender as its control or needs KeyPressEventArgs
        ' must be given a matching e.
        m.Invoke(fr, New Object() {fr, If(e, EventArgs.Empty)})
    End Sub


    ' --- definitions and cards ---

    <Fact>
    Public Sub GrupSinifVeKartFormlardanKaydedilir()
        ChKartYap("CR001", "CR MÜŞTERİ BİR")
        Assert.Equal(1000.0, CDbl(Deger("SELECT vfislimit FROM tbl_chgrp WHERE ch_grp=@p0", "CRGRUP")))
        Assert.Equal("ANKARA", Deger("SELECT il FROM tbl_chsnf WHERE ch_snf=@p0", "CRSINIF"))
        Assert.Equal("CR MÜŞTERİ BİR", Deger("SELECT ch_ad FROM tbl_chmst WHERE ch_kod=@p0", "CR001"))
        Assert.Equal("CRGRUP", Deger("SELECT ch_grp FROM tbl_chmst WHERE ch_kod=@p0", "CR001"))
        ' No limit is typed on the card, so chlimit 5000 comes from the group's txtlmtch.
        Assert.Equal(5000.0, CDbl(Deger("SELECT chlimit FROM tbl_chmst WHERE ch_kod=@p0", "CR001")))
    End Sub

    <Fact>
    Public Sub KartZorunluAlanVeAyniAdReddedilir()
        ChKartYap("CR002", "CR MÜŞTERİ İKİ")
        F.MDI1.cmms_yeni.PerformClick()
        Dim fr = F.frm_chyeni
        Mesajlar.Clear()
        ' Group and class are left empty, which draws "Zorunlu Alanları".
        fr.txtkod.Text = "CR003" : fr.txtad.Text = "CR EKSİK"
        fr.btnkaydet.PerformClick()
        ' Mesajlar is not cleared between the three saves; each check still proves its own step
        ' because the three expected texts differ.
        Assert.Contains(Mesajlar, Function(m) m.Contains("Zorunlu Alanları"))
        fr.cmbgrp.Text = "CRGRUP" : Olay(fr, "cmbgrp_LostFocus") : fr.cmbsnf.Text = "CRSINIF" : Olay(fr, "cmbsnf_LostFocus")
        ' A one-character code is refused as "Geçersiz Kod".
        fr.txtkod.Text = "C" : fr.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Geçersiz Kod"))
        ' A fresh code with the name already used by CR002: the refusal is for the name, as CR003
        ' is still absent from tbl_chmst afterwards.
        fr.txtkod.Text = "CR003" : fr.txtad.Text = "CR MÜŞTERİ İKİ"
        fr.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("daha önce kullanılmış"))
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_chmst WHERE ch_kod=@p0", "CR003")))
        fr.Close()
    End Sub

    <Fact>
    Public Sub ListeKartlariGosterir()
        ' The card is made with no transactions, so it stands for a card created today in the tv2
        ' filters below.
        ChKartYap("CR004", "CR LİSTE DÖRT")
        Dim fr = ListedeSec("CR004")
        Dim adlar = Satirlar(fr.lv1)
        Assert.Contains(adlar, Function(a) a.Contains("CR LİSTE DÖRT"))
        ' a card used today is not dormant, whichever balance node was picked before
        fr.tv2.SelectedNode = fr.tv2.Nodes("ek4")
        Assert.Contains(Satirlar(fr.lv1), Function(a) a.Contains("CR LİSTE DÖRT"))
        fr.tv2.SelectedNode = fr.tv2.Nodes("ek5")
        ' ek5 leaves out the card, so the two nodes filter the same group differently.
        Assert.DoesNotContain(Satirlar(fr.lv1), Function(a) a.Contains("CR LİSTE DÖRT"))
    End Sub

    ' --- slips ---

    <Fact>
    Public Sub BorcFisiCariVeStogaIslenirAlacakFisiDuser()
        AkrKartYap("CRAKR3", "CR LPG", "40")
        ChKartYap("CR010", "CR FİŞ MÜŞTERİ")
        ChKartYap("CR011", "CR KARŞI HESAP")
        BorcFisiYap("CR FİŞ MÜŞTERİ", "06CR010", "CR LPG", "10")
        ' 10 units at 40 give a 400 debit; the same 10 leave the stock as cikan, and the balance
        ' becomes 400.
        Assert.Equal(400.0, CDbl(Deger("SELECT sum(borc) FROM tbl_chhrk WHERE ch_kod=@p0", "CR010")))
        Assert.Equal("CR010", Deger("SELECT ch_kod FROM tbl_chplaka WHERE ch_plaka=@p0", "06CR010"))
        Assert.Equal(10.0, CDbl(Deger("SELECT sum(cikan) FROM tbl_akrhrk WHERE stk_kod=@p0", "CRAKR3")))
        Assert.Equal(400.0, CDbl(Deger("SELECT bakiyech FROM tbl_chmst WHERE ch_kod=@p0", "CR010")))
        ' Without a counter side the credit slip with a stock line is refused and posts nothing.
        BorcFisiYap("CR FİŞ MÜŞTERİ", "06CR010", "CR LPG", "5", alacak:=True)
        Assert.Contains(Mesajlar, Function(m) m.Contains("Stok Kartları Olamaz"))
        ' The same credit with karsitur 2 against the account CR KARŞI HESAP is accepted.
        BorcFisiYap("CR FİŞ MÜŞTERİ", "06CR010", "CR LPG", "5", alacak:=True, karsitur:=2, karsikart:="CR KARŞI HESAP")
        ' 5 × 40 = 200 credit on CR010 and the same 200 as debit on the counter account CR011.
        Assert.Equal(200.0, CDbl(Deger("SELECT sum(alacak) FROM tbl_chhrk WHERE ch_kod=@p0", "CR010")))
        Assert.Equal(200.0, CDbl(Deger("SELECT sum(borc) FROM tbl_chhrk WHERE ch_kod=@p0", "CR011")))
        ' 200 = 400 − 200, which also shows the refused credit slip posted nothing.
        Assert.Equal(200.0, CDbl(Deger("SELECT bakiyech FROM tbl_chmst WHERE ch_kod=@p0", "CR010")))
        ' a later debit slip pays off the open credit slip, which keeps what was paid
        BorcFisiYap("CR FİŞ MÜŞTERİ", "06CR010", "CR LPG", "5")
        ' The later 200 debit (5 × 40) offsets the open 200 credit; the credit row must then carry
        ' islemtur 'E.Alacak Fişi' and odenen 200.
        Assert.Equal(200.0, CDbl(Deger("SELECT odenen FROM tbl_chhrk WHERE ch_kod=@p0 AND islemtur='E.Alacak Fişi'", "CR010")))
    End Sub

    <Fact>
    Public Sub BorcFisiAkrVeEmtSatirlariKendiTuruyleKaydedilir()
        AkrKartYap("CRAKR1", "CR MOTORİN", "40")
        ' EmtKartAc comes from StokTestleri and makes the emt card CREMT1 named CR YAĞ.
        StokTestleri.EmtKartAc("CREMTGRP", "CREMT1", "CR YAĞ", "869CR00001", "100")
        ChKartYap("CR015", "CR KARMA FİŞ MÜŞTERİ")
        Dim fr = BorcFisiAc("CR KARMA FİŞ MÜŞTERİ", "06CR015")
        BorcFisiSatiri(fr, "CR MOTORİN", "10")
        ' The line type is switched to emt and its LostFocus handler run before the stock name is
        ' typed.
        fr.cmbsttur.SelectedIndex = 1 : Olay(fr, "cmbsttur_LostFocus")
        fr.cmbstok.Text = "CR YAĞ" : Olay(fr, "cmbstok_LostFocus")
        fr.txtmiktar.Text = "2" : Olay(fr, "txtmiktar_LostFocus")
        fr.btnekle.PerformClick()
        fr.btnkaydet.PerformClick()
        fr.Close()
        ' ext6 stores each line's type: 0 for the fuel line, 1 for the emt line.
        Assert.Equal(0, CInt(Deger("SELECT ext6 FROM tbl_ychfisdet WHERE stkkod=@p0", "CRAKR1")))
        Assert.Equal(1, CInt(Deger("SELECT ext6 FROM tbl_ychfisdet WHERE stkkod=@p0", "CREMT1")))
    End Sub

    <Fact>
    Public Sub HareketDokumuYazdirilirFisAcilipSilinir()
        AkrKartYap("CRAKR1", "CR MOTORİN", "40")
        ChKartYap("CR020", "CR DÖKÜM MÜŞTERİ")
        BorcFisiYap("CR DÖKÜM MÜŞTERİ", "06CR020", "CR MOTORİN", "10")
        ListedeSec("CR020").cmmhardok.PerformClick()
        Dim dk = F.frm_chhardok
        ' Rows with no column 7 are skipped by the Count check before column 7, which holds the
        ' transaction type, is read.
        Dim satir = dk.lv1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems.Count > 7 AndAlso i.SubItems(7).Text = "Borç Fişi")
        ' Column 4 holds the debit: 10 × 40 = 400.
        Assert.Equal(400.0, CDbl(satir.SubItems(4).Text))
        dk.cmmdok_standart.PerformClick()
        ' Printing fills rpr_chhrk, which the report hrk_chstd1 reads, so the count below checks
        ' the filled rows, not just the report name.
        Assert.Equal("hrk_chstd1", F.frm_report2.C1R.ReportName)
        Assert.Contains("rpr_chhrk", F.frm_report2.C1R.DataSource.RecordSource)
        Assert.True(CInt(Deger("SELECT count(*) FROM rpr_chhrk WHERE ch_kod=@p0", "CR020")) > 0)
        F.frm_report2.Close()
        satir.Selected = True
        ' The selected row opens its slip in frm_chborcfisi, which must show its one line.
        dk.cmmislemdetay.PerformClick()
        Dim fis = F.frm_chborcfisi
        Assert.Equal(1, fis.lv1.Items.Count)
        fis.cmmsill.PerformClick()
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_chhrk WHERE ch_kod=@p0", "CR020")))
        ' Deleting the slip removes its rows and brings the balance back from 400 to 0.
        Assert.Equal(0.0, CDbl(Deger("SELECT bakiyech FROM tbl_chmst WHERE ch_kod=@p0", "CR020")))
        dk.Close()
    End Sub

    <Fact>
    Public Sub FisZimmetlemeListedenKaydedilirAraligiDenetler()
        ChKartYap("CR030", "CR ZİMMET MÜŞTERİ")
        ListedeSec("CR030").cmmfiszim.PerformClick()
        Dim fr = F.frm_chfiszimmet
        fr.btnyeni.PerformClick()
        ' A start of 150 above an end of 100 is refused.
        fr.txtbaslangic.Text = "150" : fr.txtbitis.Text = "100"
        Mesajlar.Clear()
        fr.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Başlangıç ve Bitiş"))
        fr.txtbitis.Text = "200" : fr.txttesalan.Text = "ALİ VELİ"
        fr.btnkaydet.PerformClick()
        ' The end value is read back as text, since CStr is applied before comparing with "200".
        Assert.Equal("200", CStr(Deger("SELECT bitis FROM tbl_chfiszim WHERE chkod=@p0", "CR030")))
        Assert.Equal(1, fr.lv1.Items.Count)
        fr.lv1.Items(0).Selected = True
        ' The selected range in lv1 is deleted from the list form, leaving tbl_chfiszim empty for
        ' CR030.
        fr.cmmseczimsil.PerformClick()
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_chfiszim WHERE chkod=@p0", "CR030")))
        fr.Close()
    End Sub

    <Fact>
    Public Sub MutabakatFarkiCariyeVeGidereIslenir()
        GgKartYap("CRVF1", "CR VADE FARKI GİDER", "Vade Farkı")
        ChKartYap("CR031", "CR MUTABAKAT MÜŞTERİ")
        ListedeSec("CR031").cmmhesapmuta.PerformClick()
        Dim fr = F.frm_chmutabakat
        Mesajlar.Clear()
        ' Saving with no expense card and no amount is refused as "Geçersiz Fark".
        fr.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Geçersiz Fark"))
        fr.cmbgider.Text = "CR VADE FARKI GİDER" : fr.txttutar.Text = "250"
        fr.btnkaydet.PerformClick()
        ' One amount, two sides: 250 debit on the account, balance 250, and 250 credit on the
        ' expense card.
        Assert.Equal(250.0, CDbl(Deger("SELECT borc FROM tbl_chhrk WHERE ch_kod=@p0 AND islemtur='Mutabakat'", "CR031")))
        Assert.Equal(250.0, CDbl(Deger("SELECT bakiyech FROM tbl_chmst WHERE ch_kod=@p0", "CR031")))
        Assert.Equal(250.0, CDbl(Deger("SELECT sum(alacak) FROM tbl_gghrk WHERE gg_kod=@p0", "CRVF1")))
    End Sub

    <Fact>
    Public Sub ListedenNakitTahsilatKasayaVeCariyeIslenir()
        ChKartYap("CR040", "CR KASA MÜŞTERİ")
        KasaTanimla()
        ListedeSec("CR040").cmmnaktah.PerformClick()
        Dim fr = F.frm_kasaislem
        ' Opened from the list, the cash form already holds the selected account.
        Assert.Equal("CR KASA MÜŞTERİ", fr.cmbkart.Text)
        fr.txttutar.Text = "150"
        Mesajlar.Clear()
        fr.btnkaydet.PerformClick()
        ' The 150 enters the till as giren and is credited to the account.
        Assert.Equal(150.0, CDbl(Deger("SELECT giren FROM tbl_ksadet WHERE ksa_kod=@p0 AND kkod=@p1", "CRKASA", "CR040")))
        Assert.Equal(150.0, CDbl(Deger("SELECT alacak FROM tbl_chhrk WHERE ch_kod=@p0 AND islemtur='Nakit Tahsilat'", "CR040")))
        ' Balance here is debit minus credit, as in the other tests: 0 − 150 = −150.
        Assert.Equal(-150.0, CDbl(Deger("SELECT bakiyech FROM tbl_chmst WHERE ch_kod=@p0", "CR040")))
        fr.Close()
    End Sub

    <Fact>
    Public Sub ListedenKartVeHavaleFormuCariIleAcilirExcelAktarilir()
        ChKartYap("CR041", "CR BANKA MÜŞTERİ")
        Dim ls = ListedeSec("CR041")
        ls.cmmkredkartrahsil.PerformClick()
        Assert.Equal("CR041", F.frm_bnkkktislem.lblkod.Text)
        Assert.Equal("CR BANKA MÜŞTERİ", F.frm_bnkkktislem.cmbkart.Text)
        F.frm_bnkkktislem.Close()
        ls.cmmhaveft.PerformClick()
        Assert.Equal("CR041", F.frm_bnkislem.lblkod.Text)
        Assert.Equal("CR BANKA MÜŞTERİ", F.frm_bnkislem.cmbkart.Text)
        F.frm_bnkislem.Close()
        ' Cleared first, so a file name left by an earlier export cannot satisfy the check.
        ComStandIn.Workbook.SonDosya = Nothing
        ls.cmmexcell.PerformClick()
        Bekle(800)
        ' The exported file must contain the selected account's name.
        Assert.Contains("CR BANKA MÜŞTERİ", IO.File.ReadAllText(ComStandIn.Workbook.SonDosya))
    End Sub

    <Fact>
    Public Sub FislereYeniFiyatUygulanirFarkGelireYazilir()
        AkrKartYap("CRAKR2", "CR BENZİN", "40")
        ChKartYap("CR050", "CR YENİ FİYAT MÜŞTERİ", "CRFYT", "CRFYTSNF")
        BorcFisiYap("CR YENİ FİYAT MÜŞTERİ", "06CR050", "CR BENZİN", "10")
        GgKartYap("CRFF1", "CR FİYAT FARKI", "Gelir")
        ' push_akrstok_fiyat writes CRAKR2's price fields with 45 where the card was made with 40;
        ' the expected amounts below follow from that 45.
        push_akrstok_fiyat("CRAKR2", False, "0", "45", "45", "20", "0,83", "0", "0")
        ' "0" stands for no income card, which draws the "Fiyat Farkı Gelir Kartı" refusal.
        F.MDI1.Labelffg.Text = "0"
        F.MDI1.cmms_u_fyfiyat.PerformClick()
        Dim fr = F.frm_chyenifiyat
        fr.cmbgrp.Text = "CRFYT" : Olay(fr, "cmbgrp_LostFocus")
        fr.cmbsnf.Text = "Tüm Sınıflar" : Olay(fr, "cmbsnf_LostFocus")
        ' The end date is tomorrow so that the slip made today falls inside the range.
        fr.dttarih2.Value = Date.Today.AddDays(1)
        fr.btnlistele.PerformClick()
        Assert.Equal(1, fr.lv1.Items.Count)
        Mesajlar.Clear()
        fr.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Fiyat Farkı Gelir Kartı"))
        fr.Close()
        ' The form was closed after the refusal, so it is reopened and filled again with a real
        ' income card set.
        F.MDI1.Labelffg.Text = "CRFF1"
        F.MDI1.cmms_u_fyfiyat.PerformClick()
        fr = F.frm_chyenifiyat
        fr.cmbgrp.Text = "CRFYT" : Olay(fr, "cmbgrp_LostFocus")
        fr.cmbsnf.Text = "Tüm Sınıflar" : Olay(fr, "cmbsnf_LostFocus")
        fr.dttarih2.Value = Date.Today.AddDays(1)
        fr.btnlistele.PerformClick()
        fr.btnkaydet.PerformClick()
        ' The slip is repriced: 10 × 45 = 450 replaces 400 as the debit and the balance.
        Assert.Equal(450.0, CDbl(Deger("SELECT borc FROM tbl_chhrk WHERE ch_kod=@p0", "CR050")))
        Assert.Equal(45.0, CDbl(Deger("SELECT birimfiyat FROM tbl_chhdt WHERE chkod=@p0", "CR050")))
        Assert.Equal(450.0, CDbl(Deger("SELECT bakiyech FROM tbl_chmst WHERE ch_kod=@p0", "CR050")))
        ' The difference 450 − 400 = 50 goes to the income card CRFF1 as credit.
        Assert.Equal(50.0, CDbl(Deger("SELECT alacak FROM tbl_gghrk WHERE gg_kod=@p0", "CRFF1")))
        fr.Close()
    End Sub

    <Fact>
    Public Sub FislerdenFaturaOlusturulurVeGeriAlinir()
        AkrKartYap("CRAKR1", "CR MOTORİN", "40")
        ChKartYap("CR060", "CR FATURA MÜŞTERİ", "CRFAT", "CRFATSNF")
        BorcFisiYap("CR FATURA MÜŞTERİ", "06CR060", "CR MOTORİN", "10")
        F.MDI1.cmms_u_ffatura.PerformClick()
        Dim ff = F.frm_chfisfat
        ff.toolyeni.PerformClick()
        Dim fr = F.frm_chfislerdenyeni
        fr.cmbgrup.Text = "CRFAT"
        fr.btnlistele.PerformClick()
        Assert.Equal(1, fr.lv1.Items.Count)
        Mesajlar.Clear()
        fr.btnolustur.PerformClick()
        ' Without a first invoice number nothing is made.
        Assert.Contains(Mesajlar, Function(m) m.Contains("İlk Fatura Numarası"))
        fr.txtbasfatno.Text = "CRF0001"
        fr.btnolustur.PerformClick()
        ' The invoice total equals the 400 slip, the slip row gets ftrno CRF0001, and the balance
        ' stays 400.
        Assert.Equal(400.0, CDbl(Deger("SELECT alt_geneltoplam FROM tbl_ftsstdmst WHERE chkod=@p0", "CR060")))
        Assert.Equal("CRF0001", Deger("SELECT ftrno FROM tbl_chhrk WHERE ch_kod=@p0 AND borc>0", "CR060"))
        Assert.Equal(400.0, CDbl(Deger("SELECT bakiyech FROM tbl_chmst WHERE ch_kod=@p0", "CR060")))
        fr.Close()
        ' The run is found in lv4 by its group in column 1; Single fails if CRFAT has more than
        ' one run.
        Dim run = ff.lv4.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = "CRFAT")
        run.Selected = True
        ' Undoing deletes the invoice and returns the slip to a plain 'Borç Fişi'.
        ff.cmugerivesil.PerformClick()
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_ftsstdmst WHERE chkod=@p0", "CR060")))
        Assert.Equal("Borç Fişi", Deger("SELECT islemtur FROM tbl_chhrk WHERE ch_kod=@p0 AND borc>0", "CR060"))
        ' No row may keep an invoice number; un-invoiced rows hold ftrno '0'.
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_chhrk WHERE ch_kod=@p0 AND ftrno<>'0'", "CR060")))
        ff.Close()
    End Sub

    <Fact>
    Public Sub VadeFarkiHesaplanipCariyeVeKartaIslenir()
        AkrKartYap("CRAKR1", "CR MOTORİN", "40")
        ChKartYap("CR070", "CR VADE MÜŞTERİ", "CRVADE", "CRVADESNF")
        BorcFisiYap("CR VADE MÜŞTERİ", "06CR070", "CR MOTORİN", "10")
        GgKartYap("CRVF2", "CR VADE FARKI İKİ", "Vade Farkı", "2")
        F.MDI1.cmms_u_vadef.PerformClick()
        Dim fr = F.frm_chvadefarki
        fr.cmbgrp.Text = "CRVADE"
        Mesajlar.Clear()
        fr.btnlistele.PerformClick()
        ' Listing without a vade farkı card is refused.
        Assert.Contains(Mesajlar, Function(m) m.Contains("Vade Farkı Kartı Seçimi"))
        ' Choosing the card through its LostFocus handler is what lets the second listing run.
        fr.cmbvf.Text = "CR VADE FARKI İKİ" : Olay(fr, "cmbvf_LostFocus")
        fr.btnlistele.PerformClick()
        Assert.Equal(1, fr.lv1.Items.Count)
        ' Column 9 holds the computed difference: 8, which is 2 per cent of the 400 slip.
        Assert.Equal(8.0, CDbl(fr.lv1.Items(0).SubItems(9).Text))
        fr.btnkaydet.PerformClick()
        Assert.Equal(8.0, CDbl(Deger("SELECT borc FROM tbl_chhrk WHERE ch_kod=@p0 AND islemtur='Vade Farkı'", "CR070")))
        ' 400 + 8 = 408, while the income card gets the 8 as credit.
        Assert.Equal(408.0, CDbl(Deger("SELECT bakiyech FROM tbl_chmst WHERE ch_kod=@p0", "CR070")))
        Assert.Equal(8.0, CDbl(Deger("SELECT alacak FROM tbl_gghrk WHERE gg_kod=@p0", "CRVF2")))
        fr.Close()
    End Sub

    <Fact>
    Public Sub MahsupIkiHesabaIslenirDokumdenIkiTarafiSilinir()
        ChKartYap("CR080", "CR MAHSUP BORÇLU")
        ChKartYap("CR081", "CR MAHSUP ALACAKLI")
        F.MDI1.cmms_i_mahsup.PerformClick()
        Dim fr = F.frm_chmahsup
        fr.cmbkart1.Text = "CR MAHSUP BORÇLU" : Olay(fr, "cmbkart1_LostFocus")
        ' Both sides on the same account draw "Aynı Hesaplar".
        fr.cmbkart2.Text = "CR MAHSUP BORÇLU" : Olay(fr, "cmbkart2_LostFocus")
        fr.txttutar.Text = "100"
        Mesajlar.Clear()
        fr.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Aynı Hesaplar"))
        fr.cmbkart2.Text = "CR MAHSUP ALACAKLI" : Olay(fr, "cmbkart2_LostFocus")
        fr.btnkaydet.PerformClick()
        ' 100 is debited to the first account (+100) and credited to the second (−100).
        Assert.Equal(100.0, CDbl(Deger("SELECT bakiyech FROM tbl_chmst WHERE ch_kod=@p0", "CR080")))
        Assert.Equal(-100.0, CDbl(Deger("SELECT bakiyech FROM tbl_chmst WHERE ch_kod=@p0", "CR081")))
        fr.Close()
        ListedeSec("CR080").cmmhardok.PerformClick()
        Dim dk = F.frm_chhardok
        ' Selecting one side's row in the first account's dökum is enough; deleting it removes
        ' both accounts' rows.
        dk.lv1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems.Count > 7 AndAlso i.SubItems(7).Text = "Mahsup İşlemi").Selected = True
        dk.cmmsecsil.PerformClick()
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_chhrk WHERE ch_kod IN ('CR080','CR081')")))
        Assert.Equal(0.0, CDbl(Deger("SELECT bakiyech FROM tbl_chmst WHERE ch_kod=@p0", "CR081")))
        dk.Close()
    End Sub

    <Fact>
    Public Sub GelirGiderListesiHareketDokumuYazdirilir()
        GgKartYap("CRVF3", "CR VADE FARKI ÜÇ", "Vade Farkı")
        ChKartYap("CR090", "CR GG MÜŞTERİ")
        ListedeSec("CR090").cmmhesapmuta.PerformClick()
        ' The mutabakat is saved on the form just opened from the list, with 75 against CR VADE
        ' FARKI ÜÇ.
        F.frm_chmutabakat.cmbgider.Text = "CR VADE FARKI ÜÇ" : F.frm_chmutabakat.txttutar.Text = "75"
        F.frm_chmutabakat.btnkaydet.PerformClick()
        Dim ls = GgListedeSec("CRVF3", "Vade Farkı")
        ls.cmmhardok.PerformClick()
        Dim dk = F.frm_ggprhardokum
        Dim satir = dk.lv1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems.Count > 7 AndAlso i.SubItems(7).Text = "Mutabakat")
        ' In this dökum the amount is in column 5, not column 4 as in the account dökum.
        Assert.Equal(75.0, CDbl(satir.SubItems(5).Text))
        dk.btnyazdir.PerformClick()
        Assert.Equal("hrk_ggk", F.frm_report2.C1R.ReportName)
        ' The filter text is compared exactly, including the space before '='.
        Assert.Equal("gg_kod ='CRVF3'", F.frm_report2.C1R.DataSource.Filter)
        Assert.True(CInt(Deger("SELECT count(*) FROM rpr_gghrk WHERE gg_kod=@p0", "CRVF3")) > 0)
        F.frm_report2.Close()
        satir.Selected = True
        Mesajlar.Clear()
        dk.cmmsecsil.PerformClick()
        ' A mutabakat row cannot be deleted from the income/expense side with the plain delete.
        Assert.Contains(Mesajlar, Function(m) m.Contains("Bu Bölümden Silinemez"))
        ' one-sided, it is deleted with the user's authority password only
        F.MDI1.lblyetsifre.Text = "9999"
        dk.cmmyonsil.PerformClick()
        ' Restored straight after the click and before any assert can fail, so later tests see the
        ' real password.
        F.MDI1.lblyetsifre.Text = YetkiSifresi
        Assert.Contains(Mesajlar, Function(m) m.Contains("Geçersiz Yönetici Şifresi"))
        Assert.Equal(1, CInt(Deger("SELECT count(*) FROM tbl_gghrk WHERE gg_kod=@p0", "CRVF3")))
        ' With the right password the second attempt deletes the income/expense row.
        dk.cmmyonsil.PerformClick()
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_gghrk WHERE gg_kod=@p0", "CRVF3")))
        ' The account's own row stays: this delete is one-sided.
        Assert.Equal(1, CInt(Deger("SELECT count(*) FROM tbl_chhrk WHERE ch_kod=@p0", "CR090")))
        dk.Close()
        ls.Close()
    End Sub

    <Fact>
    Public Sub GelirGiderKartiDuzeltilinceProjeKoduKaydedilir()
        GgKartYap("CRPRJ1", "CR PROJE GELİR", "Gelir")
        Dim ls = GgListedeSec("CRPRJ1", "Gelir")
        ls.cmmkartdetay.PerformClick()
        Dim fr = F.frm_ggkyeni
        ' cmm_duzelt puts the opened card into edit mode, so btnkaydet updates it instead of
        ' adding a card.
        fr.cmm_duzelt.PerformClick()
        fr.txtprjkodd.Text = "PRJ7"
        fr.btnkaydet.PerformClick()
        Assert.Equal("PRJ7", Deger("SELECT prjkod FROM tbl_ggmst WHERE gg_kod=@p0", "CRPRJ1"))
        fr.Close()
        ls.Close()
    End Sub

    <Fact>
    Public Sub PersonelKartiDuzeltilinceGrubununNumarasiKalir()
        PrsKartYap("CRP05", "CR PERSONEL BEŞ", "1000")
        ' grpint, the group's number, is copied onto the card when it is made.
        Dim grpint = CInt(Deger("SELECT grpint FROM tbl_prsgrp WHERE prs_grp=@p0", "CRPRSGRP"))
        Assert.Equal(grpint, CInt(Deger("SELECT grpint FROM tbl_prsmst WHERE prs_kod=@p0", "CRP05")))
        ' a card with no last-transaction date is listed with all its columns
        Deger("UPDATE tbl_prsmst SET sonislemtar=NULL WHERE prs_kod=@p0", "CRP05")
        F.MDI1.cmc_pliste.PerformClick()
        Dim pl = F.frm_prsliste
        ' Column 9 must still show the GSM when sonislemtar is NULL.
        Assert.Equal("05329998877", pl.lv1.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = "CRP05").SubItems(9).Text)
        For Each i As ListViewItem In pl.lv1.Items
            i.Selected = (i.SubItems(1).Text = "CRP05")
        Next
        pl.cmmkartdetay.PerformClick()
        Dim fr = F.frm_prsyeni
        fr.cmm_duzelt.PerformClick()
        fr.txtaciklama.Text = "CR DÜZELTİLDİ"
        fr.btnkaydet.PerformClick()
        Assert.Equal("CR DÜZELTİLDİ", Deger("SELECT aciklama FROM tbl_prsmst WHERE prs_kod=@p0", "CRP05"))
        ' Editing the card must keep the group number it got at creation.
        Assert.Equal(grpint, CInt(Deger("SELECT grpint FROM tbl_prsmst WHERE prs_kod=@p0", "CRP05")))
        fr.Close()
        pl.Close()
    End Sub

    <Fact>
    Public Sub PersonelMaasiAktarilirGiderDokumundenGeriAlinir()
        PrsKartYap("CRP01", "CR PERSONEL BİR", "1000")
        GgKartYap("CRMAAS", "CR MAAŞ GİDERİ", "Gider")
        Assert.Equal(1000.0, CDbl(Deger("SELECT netmaas FROM tbl_prsmst WHERE prs_kod=@p0", "CRP01")))
        ' The label names the expense card that salaries are posted against.
        F.MDI1.Labelprsmaasgider.Text = "CRMAAS"
        F.MDI1.cmmpermaasak.PerformClick()
        Dim fr = F.frm_prsmaas
        Mesajlar.Clear()
        ' With no staff row checked the transfer is refused.
        fr.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Seçim Yapınız"))
        ' The row is found by its item text, the staff code.
        fr.lv1.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "CRP01").Checked = True
        fr.btnkaydet.PerformClick()
        ' 1000 net salary: credit on the staff card and the same 1000 as debit on CRMAAS.
        Assert.Equal(1000.0, CDbl(Deger("SELECT alacak FROM tbl_prshrk WHERE prs_kod=@p0 AND islemtur='Maaş Aktarımı'", "CRP01")))
        Assert.Equal(1000.0, CDbl(Deger("SELECT borc FROM tbl_gghrk WHERE gg_kod=@p0", "CRMAAS")))
        F.MDI1.cmc_pliste.PerformClick()
        Dim pl = F.frm_prsliste
        For Each i As ListViewItem In pl.lv1.Items
            i.Selected = (i.SubItems(1).Text = "CRP01")
        Next
        pl.cmmhardok.PerformClick()
        ' Staff dökum uses the same form as income/expense; its print chooses hrk_prs with a
        ' staff-code filter.
        F.frm_ggprhardokum.btnyazdir.PerformClick()
        Assert.Equal("hrk_prs", F.frm_report2.C1R.ReportName)
        Assert.Equal("prs_kod ='CRP01'", F.frm_report2.C1R.DataSource.Filter)
        F.frm_report2.Close()
        F.frm_ggprhardokum.Close()
        pl.Close()
        Dim ls = GgListedeSec("CRMAAS", "Gider")
        ls.cmmhardok.PerformClick()
        Dim dk = F.frm_ggprhardokum
        ' Deleting from the expense side removes both the expense and the staff rows.
        dk.lv1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems.Count > 7 AndAlso i.SubItems(7).Text = "Maaş Aktarımı").Selected = True
        dk.cmmsecsil.PerformClick()
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_prshrk WHERE prs_kod=@p0", "CRP01")))
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_gghrk WHERE gg_kod=@p0", "CRMAAS")))
        dk.Close()
        ls.Close()
    End Sub

    <Fact>
    Public Sub PerakendeMusteriKaydedilirDokumuYazdirilir()
        PchKartYap("CRK01", "CR PERAKENDE BİR")
        Assert.Equal("CR PERAKENDE BİR", Deger("SELECT pch_ad FROM tbl_pchmst WHERE pch_kod=@p0", "CRK01"))
        F.MDI1.YeniPrkMüşteriKartıToolStripMenuItem.PerformClick()
        ' The group is typed without its LostFocus handler; the refusals checked here concern the
        ' name only.
        F.frm_pchyeni.cmbgrp.Text = "CRPCHGRP"
        ' "AB" is refused as not a valid name.
        F.frm_pchyeni.txtkod.Text = "CRK09" : F.frm_pchyeni.txtad.Text = "AB"
        Mesajlar.Clear()
        F.frm_pchyeni.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Geçerli Bir C/H Ünvanı"))
        ' The name of CRK01 under a new code is refused, and CRK09 is not stored.
        F.frm_pchyeni.txtad.Text = "CR PERAKENDE BİR"
        F.frm_pchyeni.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("daha önce kaydedilmiş"))
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_pchmst WHERE pch_kod=@p0", "CRK09")))
        F.frm_pchyeni.Close()
        ' A points transaction for CRK01 is written directly with save_vpro_islem; its value CRB1
        ' is what the dökum must show.
        save_vpro_islem("CRK01", "0", "test", Date.Today.ToShortDateString & " 10:00", "CRB1", "Puan", "0", "50", "Puan Kazanma", "-", "-", "0", "0", "0", "0", "-", "Plakasız", "-", "test", "-", "0", "1", F.MDI1.lblstrCN.Text)
        F.MDI1.cmc_prkchls.PerformClick()
        Dim ls = F.frm_pchliste
        ' The first node of the tree is selected so that CRK01's row is listed.
        ls.tv1.SelectedNode = ls.tv1.Nodes(0)
        For Each i As ListViewItem In ls.lv1.Items
            i.Selected = (i.SubItems(1).Text = "CRK01")
        Next
        ls.cmmhardok.PerformClick()
        Dim dk = F.frm_pchdokum
        ' Satirlar joins all columns, so CRB1 is found whichever column holds it.
        Assert.Contains(Satirlar(dk.lv1), Function(r) r.Contains("CRB1"))
        dk.btnyazdir.PerformClick()
        Assert.Equal("hrk_pchstd", F.frm_report2.C1R.ReportName)
        Assert.Equal("pch_kod ='CRK01'", F.frm_report2.C1R.DataSource.Filter)
        Assert.True(CInt(Deger("SELECT count(*) FROM rpr_pchhrk WHERE pch_kod=@p0", "CRK01")) > 0)
        F.frm_report2.Close()
        dk.Close()
        ls.Close()
    End Sub

    <Fact>
    Public Sub SmsListedenTekVeGrubaGonderilir()
        ' The gateway must be listening before any send button is pressed.
        SmsHazirla()
        ChKartYap("CR100", "CR SMS MÜŞTERİ", "CRSMS", "CRSMSSNF")
        ' The list's own "SMS Gönder" is on only where the SMS module's flag file is installed.
        Assert.False(ListedeSec("CR100").cmmseckasms.Enabled)
        ' The SMS form is opened from the main menu instead.
        F.MDI1.cmmsmsgon.PerformClick()
        Dim fr = F.frm_smsyeni
        ' The single-number field starts empty.
        Assert.Equal("", fr.txttekgsm.Text)
        fr.txttekgsm.Text = "05321112233" : fr.txttekmesaj.Text = "CR deneme mesajı"
        Mesajlar.Clear()
        fr.btntekgonder.PerformClick()
        ' A successful send is seen as a message containing ": OK ".
        Assert.Contains(Mesajlar, Function(m) m.Contains(": OK "))
        ' A four-digit number is refused as "Geçersiz GSM".
        fr.txttekgsm.Text = "0532"
        fr.btntekgonder.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Geçersiz GSM"))
        fr.Close()
        F.MDI1.cmmsmsgon.PerformClick()
        fr = F.frm_smsyeni
        Dim sayfa As Control = fr.btngosterch
        ' Climbing parents from the button finds its TabPage, so the right tab is chosen without
        ' knowing its index or name.
        Do Until TypeOf sayfa Is TabPage : sayfa = sayfa.Parent : Loop
        fr.TabControl1.SelectedTab = CType(sayfa, TabPage)
        fr.cmbchgrp.Text = "CRSMS" : Olay(fr, "cmbchgrp_LostFocus")
        fr.btngosterch.PerformClick()
        ' Single fails unless group CRSMS lists exactly the one card.
        Assert.Equal("CR SMS MÜŞTERİ", fr.lvch.Items.Cast(Of ListViewItem).Single().SubItems(1).Text)
        fr.btnsecch.PerformClick()
        fr.txttopmesaj_ch.Text = "CR toplu mesaj"
        Mesajlar.Clear()
        fr.btntopgonderch.PerformClick()
        ' The group send must report OK and end in " 1", matching the one card selected.
        Assert.Contains(Mesajlar, Function(m) m.Contains(": OK ") AndAlso m.EndsWith(" 1"))
        fr.Close()
        F.MDI1.cmmpchsms.PerformClick()
        ' The retail-customer SMS menu opens the same frm_smsyeni.
        Assert.True(F.frm_smsyeni.Visible)
        F.frm_smsyeni.Close()
    End Sub

    ' --- reports ---

    <Fact>
    Public Sub RaporMenuleriDuzeniVeBaglantiyiVerir()
        ' Each menu item is mapped to the report layout its click must load into frm_report3.
        Dim menuler As New Dictionary(Of ToolStripMenuItem, String) From {
            {F.MDI1.cmmchrapgen1, "lst_chkbakiye"}, {F.MDI1.cmmchrpg2, "lst_chkiletisim"},
            {F.MDI1.cmmchrpg3, "chk_etiketiletisim"}, {F.MDI1.cmmchrpg5, "chk_limaschbak"},
            {F.MDI1.cmmrapggliste1, "lst_ggkliste"}, {F.MDI1.cmmrapggliste2, "ggk_donemsel1"},
            {F.MDI1.cmmrapggliste3, "ggk_donemsel2"}, {F.MDI1.cmmrapggliste4, "ggk_donemsel3"},
            {F.MDI1.cmmrapprs1, "lst_prsbakiye"}, {F.MDI1.cmmrapprs2, "prs_islemanaliz"},
            {F.MDI1.cmmrapprs3, "prs_islemanaliz1"}, {F.MDI1.cmmrapprs5, "prs_mvrper"},
            {F.MDI1.cmmrappch_01, "lst_pchiletisim"}, {F.MDI1.cmmrappch_02, "lst_pchpubakiye"}}
        ' Bulk statements, dormant accounts, pump-shift staff performance and group points have no
        ' layout or form; their items stay disabled.
        Assert.False(F.MDI1.cmmchrpg8.Enabled Or F.MDI1.cmmchrpg9.Enabled Or F.MDI1.cmmrapprs4.Enabled Or F.MDI1.cmmgursecpuau.Enabled)
        For Each m In menuler
            ' Each click reopens frm_report3, which is closed at the end of the turn.
            m.Key.PerformClick()
            Assert.Equal(m.Value, F.frm_report3.C1R.ReportName)
            ' Every report must use the program's own connection, shown in Labelcon.
            Assert.Equal(F.MDI1.Labelcon.Text, F.frm_report3.C1R.DataSource.ConnectionString)
            F.frm_report3.Close()
        Next
    End Sub

    <Fact>
    Public Sub SecimliBakiyeVeIslemAnaliziRaporuFiltreyiVerir()
        ChKartYap("CR110", "CR RAPOR MÜŞTERİ", "CRRAPOR", "CRRAPSNF")
        F.MDI1.cmmchrpg4.PerformClick()
        Dim fr = F.frm_zzchrp1
        fr.cmbgrp.Text = "CRRAPOR" : Olay(fr, "cmbgrp_LostFocus")
        ' cmbtur index 1 gives the negative-balance filter and cmbsira index 2 the layout
        ' lst_chkbakiye3.
        fr.cmbtur.SelectedIndex = 1 : fr.cmbsira.SelectedIndex = 2
        fr.btngoster.PerformClick()
        Assert.Equal("lst_chkbakiye3", F.frm_report3.C1R.ReportName)
        ' Compared exactly, including the trailing space.
        Assert.Equal("ch_grp ='CRRAPOR' and bakiyech < 0 ", F.frm_report3.C1R.DataSource.Filter)
        F.frm_report3.Close()
        F.MDI1.cmmchrpg6.PerformClick()
        Dim an = F.frm_zzchislemanal
        an.cmbtur.Text = "Borç Fişi"
        an.btngoster.PerformClick()
        Assert.Equal("hrk_chstd9", F.frm_report3.C1R.ReportName)
        ' Only the start is compared, as the date that follows depends on the day of the run.
        Assert.StartsWith("islemtur ='Borç Fişi' and tarih >='", F.frm_report3.C1R.DataSource.Filter)
        F.frm_report3.Close()
    End Sub

    <Fact>
    Public Sub OdenmemisFislerVeListeRaporlari()
        AkrKartYap("CRAKR1", "CR MOTORİN", "40")
        ChKartYap("CR111", "CR ÖDENMEMİŞ MÜŞTERİ", "CRODEME", "CRODSNF")
        ChKartYap("CR112", "CR BAKİYESİZ MÜŞTERİ", "CRODEME", "CRODSNF")
        BorcFisiYap("CR ÖDENMEMİŞ MÜŞTERİ", "06CR111", "CR MOTORİN", "3")
        F.MDI1.cmmchrpg7.PerformClick()
        Dim bf = F.frm_zzchbekleyenfis
        bf.cmbgrup.Text = "CRODEME"
        bf.btnyenile.PerformClick()
        Assert.Equal("CR111", bf.lv1.Items.Cast(Of ListViewItem).Single().Text)
        ' 3 × 40 = 120 unpaid, in column 9 of the single row.
        Assert.Equal(120.0, CDbl(bf.lv1.Items(0).SubItems(9).Text))
        bf.Close()
        Dim ls = ListedeSec("CR111")
        ' Answered Yes: accounts with a zero balance are included.
        ls.StandartListeToolStripMenuItem.PerformClick()
        ' With that answer the standard list loads chk_tarbak1 over rpr_chhrk.
        Assert.Equal("chk_tarbak1", F.frm_report2.C1R.ReportName)
        Assert.Equal("Select * From rpr_chhrk order by ch_ad", F.frm_report2.C1R.DataSource.RecordSource)
        ' Both accounts are in the filled table, including CR112 with no transactions.
        Assert.Equal(1, CInt(Deger("SELECT count(*) FROM rpr_chhrk WHERE ch_kod=@p0", "CR111")))
        Assert.Equal(1, CInt(Deger("SELECT count(*) FROM rpr_chhrk WHERE ch_kod=@p0", "CR112")))
        F.frm_report2.Close()
        ls.cmmsonodmee.PerformClick()
        Assert.Equal("chk_tarbak4", F.frm_report2.C1R.ReportName)
        Assert.Equal(1, CInt(Deger("SELECT count(*) FROM rpr_chhrk WHERE ch_kod=@p0", "CR111")))
        ' The unpaid list (chk_tarbak4) leaves out the account with nothing unpaid.
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM rpr_chhrk WHERE ch_kod=@p0", "CR112")))
        F.frm_report2.Close()
    End Sub

    <Fact>
    Public Sub CariAramaPenceresiSecerVeYeniCariEkler()
        ChKartYap("CR120", "CR ARA BİR")
        F.MDI1.cmms_i_mahsup.PerformClick()
        Dim fr = F.frm_chmahsup
        fr.btnxc1.PerformClick()
        Dim ara = F.frm_aracari
        ' The search text must leave CR120 in lv1, where Single finds it.
        ara.txtne.Text = "CR ARA B"
        ara.lv1.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "CR120").Selected = True
        ' The double-click handler copies the chosen card to the calling form's first side.
        Olay(ara, "lv1_DoubleClick")
        Assert.Equal("CR120", fr.lblkod1.Text)
        Assert.Equal("CR ARA BİR", fr.cmbkart1.Text)
        fr.btnxc2.PerformClick()
        ara = F.frm_aracari
        ' btnekle opens the new-card part of the search window.
        ara.btnekle.PerformClick()
        ara.cmbgrp.Text = "CRGRUP" : Olay(ara, "cmbgrp_LostFocus")
        ara.cmbsnf.Text = "CRSINIF" : Olay(ara, "cmbsnf_LostFocus")
        ara.txtkod.Text = "CR121" : ara.txtad.Text = "CR ARA BİR"
        Mesajlar.Clear()
        ara.btnkaydet.PerformClick()
        ' A name already used is refused there too.
        Assert.Contains(Mesajlar, Function(m) m.Contains("daha önce kullanılmış"))
        ara.Close()
        ' The search window was closed after the refusal, so it is opened again for the second
        ' side.
        fr.btnxc2.PerformClick()
        ara = F.frm_aracari
        ara.btnekle.PerformClick()
        ara.cmbgrp.Text = "CRGRUP" : Olay(ara, "cmbgrp_LostFocus")
        ara.cmbsnf.Text = "CRSINIF" : Olay(ara, "cmbsnf_LostFocus")
        ara.txtkod.Text = "CR121" : ara.txtad.Text = "CR ARA YENİ"
        ara.btnkaydet.PerformClick()
        Assert.Equal("CRGRUP", Deger("SELECT ch_grp FROM tbl_chmst WHERE ch_kod=@p0", "CR121"))
        Assert.Equal("CR121", fr.lblkod2.Text)
        fr.txttutar.Text = "50"
        fr.btnkaydet.PerformClick()
        ' The 50 is credited to the new second-side account, 0 − 50 = −50.
        Assert.Equal(-50.0, CDbl(Deger("SELECT bakiyech FROM tbl_chmst WHERE ch_kod=@p0", "CR121")))
        fr.Close()
    End Sub

    <Fact>
    Public Sub KartDetayindanPlakaDuzeltmeVeSilmeKurallari()
        AkrKartYap("CRAKR1", "CR MOTORİN", "40")
        ChKartYap("CR130", "CR DETAY MÜŞTERİ")
        ChKartYap("CR131", "CR SİLİNECEK MÜŞTERİ")
        ListedeSec("CR130").btnkadetay.PerformClick()
        Dim fr = F.frm_chyeni
        Assert.Equal("05321112233", fr.txtgsm.Text)
        fr.TabControl1.SelectedIndex = 1
        fr.btnyeniplaka.PerformClick()
        ' The plate is added from the card's plate tab and appears in lvplaka.
        F.frm_tanplaka.txtplaka.Text = "06CR130"
        F.frm_tanplaka.btnkaydet.PerformClick()
        Assert.Equal("CR130", Deger("SELECT ch_kod FROM tbl_chplaka WHERE ch_plaka=@p0", "06CR130"))
        Assert.Equal(1, fr.lvplaka.Items.Count)
        F.frm_tanplaka.Close()
        fr.cmm_duzelt.PerformClick()
        fr.txtyetkili.Text = "CR YENİ YETKİLİ"
        fr.btnkaydet.PerformClick()
        Assert.Equal("CR YENİ YETKİLİ", Deger("SELECT yetkili FROM tbl_chmst WHERE ch_kod=@p0", "CR130"))
        fr.Close()
        ListedeSec("CR131").btnkadetay.PerformClick()
        fr = F.frm_chyeni
        fr.TabControl1.SelectedIndex = 1
        fr.btnyeniplaka.PerformClick()
        ' A plate already on another account is refused.
        F.frm_tanplaka.txtplaka.Text = "06CR130"
        Mesajlar.Clear()
        F.frm_tanplaka.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Bu Plaka Daha Önce"))
        F.frm_tanplaka.txtplaka.Text = "06CR131"
        F.frm_tanplaka.btnkaydet.PerformClick()
        F.frm_tanplaka.Close()
        ' A card with no transactions is deleted together with its plates.
        fr.cmm_sil.PerformClick()
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_chmst WHERE ch_kod=@p0", "CR131")))
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_chplaka WHERE ch_kod=@p0", "CR131")))
        BorcFisiYap("CR DETAY MÜŞTERİ", "06CR130", "CR MOTORİN", "1")
        ListedeSec("CR130").btnkadetay.PerformClick()
        Mesajlar.Clear()
        F.frm_chyeni.cmm_sil.PerformClick()
        ' A card with transactions is kept; the message gives the transaction count.
        Assert.Contains(Mesajlar, Function(m) m.Contains("Adet Hareket mevcut"))
        Assert.Equal(1, CInt(Deger("SELECT count(*) FROM tbl_chmst WHERE ch_kod=@p0", "CR130")))
        F.frm_chyeni.Close()
    End Sub

    <Fact>
    Public Sub PlakaDetayiDuzeltilipKaydedilir()
        ChKartYap("CR135", "CR PLAKA DÜZELTME MÜŞTERİ")
        ListedeSec("CR135").btnkadetay.PerformClick()
        Dim fr = F.frm_chyeni
        fr.TabControl1.SelectedIndex = 1
        fr.btnyeniplaka.PerformClick()
        F.frm_tanplaka.txtplaka.Text = "06CR135" : F.frm_tanplaka.txtsurucu.Text = "CR ESKİ SÜRÜCÜ"
        F.frm_tanplaka.btnkaydet.PerformClick()
        F.frm_tanplaka.Close()
        fr.lvplaka.Items(0).Selected = True
        ' The selected plate opens in frm_tanplaka for editing, and its save updates the same
        ' plate.
        fr.cmmplkadetay.PerformClick()
        F.frm_tanplaka.txtsurucu.Text = "CR YENİ SÜRÜCÜ"
        F.frm_tanplaka.btnkaydet.PerformClick()
        Assert.Equal("CR YENİ SÜRÜCÜ", Deger("SELECT surucuad FROM tbl_chplaka WHERE ch_plaka=@p0", "06CR135"))
        F.frm_tanplaka.Close()
        fr.Close()
    End Sub

    <Fact>
    Public Sub KartliGrupSilinmezBosGrupSilinir()
        ChKartYap("CR140", "CR GRUP SİLME", "CRGRPSIL", "CRGRPSNF")
        F.MDI1.cmch_tanmsgrp.PerformClick()
        Dim fr = F.frm_tanchgrp
        fr.btnyeni.PerformClick()
        ' An empty group made on the spot, beside CRGRPSIL, which holds a card.
        fr.txtad.Text = "CRBOSGRP" : fr.txtlmtvfis.Text = "1" : fr.txtlmtch.Text = "1" : fr.txtislmvfis.Text = "1" : fr.txtislmch.Text = "1"
        fr.btnkaydet.PerformClick()
        For Each g In {"CRGRPSIL", "CRBOSGRP"}
            For Each i As ListViewItem In fr.lv1.Items
                i.Selected = (i.SubItems(1).Text = g)
            Next
            ' The click handler loads the selected group before cmmsil acts on it.
            Olay(fr, "lv1_Click")
            Mesajlar.Clear()
            fr.cmmsil.PerformClick()
        Next
        ' The group holding a card survives the delete; the empty one is gone.
        Assert.Equal(1, CInt(Deger("SELECT count(*) FROM tbl_chgrp WHERE ch_grp=@p0", "CRGRPSIL")))
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_chgrp WHERE ch_grp=@p0", "CRBOSGRP")))
        fr.Close()
    End Sub

    <Fact>
    Public Sub FisOdemeDuzenlemesiTahsilatiFislereDagitir()
        AkrKartYap("CRAKR1", "CR MOTORİN", "40")
        ChKartYap("CR160", "CR ÖDEME DÜZEN MÜŞTERİ")
        ' The comma is the decimal separator: 2,5 × 40 = 100, and the next slip 5 × 40 = 200, 300
        ' in all.
        BorcFisiYap("CR ÖDEME DÜZEN MÜŞTERİ", "06CR160", "CR MOTORİN", "2,5")
        BorcFisiYap("CR ÖDEME DÜZEN MÜŞTERİ", "06CR160", "CR MOTORİN", "5")
        KasaTanimla()
        ' 150 collected in cash on the account, then spread over its slips
        Dim tahsilEtVeDagit = Sub(kod As String)
                                  ' ListedeSec reopens the list each time, so the second menu acts
                                  ' on a list opened after the collection.
                                  ListedeSec(kod).cmmnaktah.PerformClick()
                                  F.frm_kasaislem.txttutar.Text = "150"
                                  F.frm_kasaislem.btnkaydet.PerformClick()
                                  F.frm_kasaislem.Close()
                                  ListedeSec(kod).cmmfisodeduz.PerformClick()
                              End Sub
        tahsilEtVeDagit("CR160")
        ' Spreading moves no debt: the debits still add up to 300.
        Assert.Equal(300.0, CDbl(Deger("SELECT sum(borc) FROM tbl_chhrk WHERE ch_kod=@p0", "CR160")))
        Assert.True(CInt(Deger("SELECT count(*) FROM tbl_chhrk WHERE ch_kod=@p0 AND islemtur='E.Borç Fişi'", "CR160")) >= 1)
        ' Exactly one row gets a belgeno ending in "-1".
        Assert.Equal(1, CInt(Deger("SELECT count(*) FROM tbl_chhrk WHERE ch_kod=@p0 AND belgeno LIKE '%-1'", "CR160")))
        ' The open 'Borç Fişi' rows still owe 300 − 150 = 150.
        Assert.Equal(150.0, CDbl(Deger("SELECT sum(kalan) FROM tbl_chhrk WHERE ch_kod=@p0 AND islemtur='Borç Fişi'", "CR160")))
        ' a half-paid slip of two lines: each line keeps its own half, the new slip the rest
        AkrKartYap("CRAKR161", "CR İKİ SATIR LPG", "40")
        ChKartYap("CR161", "CR ÖDEME İKİ SATIR MÜŞTERİ")
        Dim bf = BorcFisiAc("CR ÖDEME İKİ SATIR MÜŞTERİ", "06CR161")
        BorcFisiSatiri(bf, "CR MOTORİN", "5")
        ' The second line's stock, CR İKİ SATIR LPG, is also priced 40, so the slip is 5 × 40 +
        ' 2,5 × 40 = 300.
        BorcFisiSatiri(bf, "CR İKİ SATIR LPG", "2,5")
        bf.btnkaydet.PerformClick()
        bf.Close()
        tahsilEtVeDagit("CR161")
        ' Whatever split the spreading makes, CR161's detail lines must still add up to 300 and to
        ' 5 + 2,5 = 7,5 units.
        Assert.Equal(300.0, CDbl(Deger("SELECT sum(tutar) FROM tbl_chhdt WHERE chkod=@p0", "CR161")))
        Assert.Equal(7.5, CDbl(Deger("SELECT sum(miktar) FROM tbl_chhdt WHERE chkod=@p0", "CR161")))
    End Sub

    <Fact>
    Public Sub PlakaSecimliFisListesiYazdirilir()
        AkrKartYap("CRAKR1", "CR MOTORİN", "40")
        ChKartYap("CR150", "CR PLAKA LİSTE MÜŞTERİ")
        BorcFisiYap("CR PLAKA LİSTE MÜŞTERİ", "06CR150", "CR MOTORİN", "2")
        ListedeSec("CR150").cmmplaksecfiliste.PerformClick()
        Dim fr = F.frm_chplaksecfliste
        Mesajlar.Clear()
        fr.btngoster.PerformClick()
        ' With no plate checked the list is refused.
        Assert.Contains(Mesajlar, Function(m) m.Contains("Seçim Yapınız"))
        fr.lvplk.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "06CR150").Checked = True
        ' The end date is tomorrow so that today's slip falls inside the range.
        fr.dt2.Value = Date.Today.AddDays(1)
        fr.btngoster.PerformClick()
        Assert.Equal(1, fr.lv1.Items.Count)
        ' The detail list's first row shows the stock name of the slip's line.
        Assert.Equal("CR MOTORİN", fr.lvdetay.Items(0).Text)
        fr.btnyazdir.PerformClick()
        Assert.Equal("CHPLKDKM", F.frm_report2.C1R.ReportName)
        ' Printing fills rpr_chplksec, which the report reads sorted by plate and date.
        Assert.Equal("Select * From rpr_chplksec order by ch_plaka,tarih", F.frm_report2.C1R.DataSource.RecordSource)
        Assert.True(CInt(Deger("SELECT count(*) FROM rpr_chplksec")) > 0)
        F.frm_report2.Close()
        fr.Close()
    End Sub

    <Fact>
    Public Sub FisKontroluFisleriListelerVeNumaralar()
        AkrKartYap("CRAKR1", "CR MOTORİN", "40")
        ChKartYap("CR170", "CR FİŞ KONTROL MÜŞTERİ", "CRFFK", "CRFFKSNF")
        BorcFisiYap("CR FİŞ KONTROL MÜŞTERİ", "06CR170", "CR MOTORİN", "1")
        ' The slip's document number before renumbering.
        Dim eski = CStr(Deger("SELECT belgeno FROM tbl_chhrk WHERE ch_kod=@p0", "CR170"))
        F.MDI1.cmms_u_ffatura.PerformClick()
        F.frm_chfisfat.tbtbfis.PerformClick()
        Dim fr = F.frm_chfisfat_kontrol
        fr.cmbgrup.Text = "CRFFK" : Olay(fr, "cmbgrup_LostFocus")
        ' A range from yesterday to today holds the slip made today.
        fr.dttarih1.Value = Date.Today.AddDays(-1) : fr.dttarih2.Value = Date.Today
        fr.btnlistele.PerformClick()
        Assert.Equal(eski, fr.lvf.Items.Cast(Of ListViewItem).Single().SubItems(1).Text)
        ' All listed slips are selected before renumbering.
        fr.cmmsectum.PerformClick()
        fr.cmmbelnoduz.PerformClick()
        Dim yeni = CStr(Deger("SELECT belgeno FROM tbl_chhrk WHERE ch_kod=@p0", "CR170"))
        Assert.NotEqual(eski, yeni)
        ' The new number ends with the old one followed by "0": an old 123 would have to end in
        ' 1230.
        Assert.EndsWith(eski & "0", yeni)
        fr.Close()
        F.frm_chfisfat.Close()
    End Sub

    <Fact>
    Public Sub ListeAramasiTarihBakiyesiVeKisayollar()
        AkrKartYap("CRAKR1", "CR MOTORİN", "40")
        ChKartYap("CR180", "CR ARAMA MÜŞTERİ")
        BorcFisiYap("CR ARAMA MÜŞTERİ", "34CR180", "CR MOTORİN", "4")
        Dim ls = ListedeSec("CR180")
        ' Search by plate finds the account that used it on a slip.
        ls.cmbara.Text = "Plaka" : ls.txtbul.Text = "34CR180"
        ls.btnbul.PerformClick()
        Assert.Equal("CR180", ls.lv1.Items.Cast(Of ListViewItem).Single().SubItems(2).Text)
        ls.cmbara.Text = "C/H Ad-Ünvan" : ls.txtbul.Text = "ARAMA MÜŞ"
        ls.btnbul.PerformClick()
        Assert.Equal("CR180", ls.lv1.Items.Cast(Of ListViewItem).Single().SubItems(2).Text)
        ' As of yesterday the balance is 0, since the slip was made today.
        ls.dtx.Value = Date.Today.AddDays(-1)
        ls.btntarbak.PerformClick()
        Assert.Equal(0.0, CDbl(ls.lv1.Items(0).SubItems(8).Text))
        ls.dtx.Value = Date.Today
        ls.btntarbak.PerformClick()
        ' As of today it is 4 × 40 = 160, in column 8.
        Assert.Equal(160.0, CDbl(ls.lv1.Items(0).SubItems(8).Text))
        ' The values are Funcs, not forms, so each form is looked up only after its menu item has
        ' been clicked.
        Dim kisayollar As New Dictionary(Of ToolStripItem, Func(Of Form)) From {
            {ls.cmmyenich, Function() F.frm_chyeni}, {ls.cmmtvgrp, Function() F.frm_tanchgrp},
            {ls.cmmchsnf, Function() F.frm_tanchsnf}, {ls.cmmfiyenfi, Function() F.frm_chyenifiyat},
            {ls.cmmfifatuyg, Function() F.frm_chfisfat}, {ls.cmmvadfaru, Function() F.frm_chvadefarki}}
        For Each k In kisayollar
            k.Key.PerformClick()
            ' k.Value() yields the Func and the second () invokes it; the item's name is the
            ' message if the form is not visible.
            Assert.True(k.Value()().Visible, k.Key.Name)
            k.Value()().Close()
        Next
        ls.btnyeni.PerformClick()
        ' "y" in lbldurum marks the card form opened for a new record.
        Assert.Equal("y", F.frm_chyeni.lbldurum.Text)
        F.frm_chyeni.Close()
        Dim genislik = ls.lv1.Columns(0).Width
        ls.cmmayarvarsa.PerformClick()
        ' The menu item widens the first column by 60.
        Assert.Equal(genislik + 60, ls.lv1.Columns(0).Width)
        ls.Close()
    End Sub

    <Fact>
    Public Sub TanimVeKartKurallariGecersizKayitlariReddeder()
        ChSinifYap("CRGRUP", "CRSINIF")
        F.MDI1.cmch_tanmssnf.PerformClick()
        Dim snf = F.frm_tanchsnf
        Mesajlar.Clear()
        ' Pompa and ab are refused as invalid class names, CRSINIF as already defined; btnvazgec
        ' cancels after each save.
        For Each ad In {"Pompa", "ab", "CRSINIF"}
            snf.btnyeni.PerformClick()
            snf.cmbchgrp.Text = "CRGRUP" : snf.txtsnf.Text = ad
            snf.btnkaydet.PerformClick()
            snf.btnvazgec.PerformClick()
        Next
        ' One message for each of the three saves.
        Assert.Equal(3, Mesajlar.Count)
        Assert.Contains(Mesajlar, Function(m) m.Contains("Geçersiz Sınıf Adı"))
        Assert.Contains(Mesajlar, Function(m) m.Contains("Zaten Tanımlı"))
        ' Only the earlier CRSINIF row exists among the three names, so neither Pompa nor ab was
        ' stored.
        Assert.Equal(1, CInt(Deger("SELECT count(*) FROM tbl_chsnf WHERE ch_snf IN ('Pompa','ab','CRSINIF')")))
        snf.Close()
        GgKartYap("CRGG9", "CR GELİR DOKUZ", "Gelir")
        F.MDI1.cmm_ggkyeni.PerformClick()
        ' A new code with CRGG9's name is refused.
        F.frm_ggkyeni.cmbgrp.Text = "Gelir" : F.frm_ggkyeni.txtkod.Text = "CRGG8" : F.frm_ggkyeni.txtad.Text = "CR GELİR DOKUZ"
        Mesajlar.Clear()
        F.frm_ggkyeni.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Bu Kart Adı daha önce"))
        F.frm_ggkyeni.Close()
        PrsKartYap("CRP02", "CR PERSONEL İKİ", "0")
        F.MDI1.cmc_yenipers.PerformClick()
        Dim prs = F.frm_prsyeni
        prs.cmbgrp.Text = "CRPRSGRP" : Olay(prs, "cmbgrp_LostFocus")
        ' "OTM" is refused as an invalid staff code; Mesajlar is not cleared before the next save,
        ' so both refusals are checked together.
        prs.txtkod.Text = "OTM" : prs.txtad.Text = "CR PERSONEL ÜÇ"
        Mesajlar.Clear()
        prs.btnkaydet.PerformClick()
        ' A new code with CRP02's name is refused.
        prs.txtkod.Text = "CRP03" : prs.txtad.Text = "CR PERSONEL İKİ"
        prs.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Geçersiz Personel Kodu"))
        Assert.Contains(Mesajlar, Function(m) m.Contains("daha önce kaydedilmiş"))
        ' Neither refused code reached tbl_prsmst.
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_prsmst WHERE prs_kod IN ('OTM','CRP03')")))
        prs.Close()
    End Sub

    <Fact>
    Public Sub CokluMahsupDengeliyseIslenirDokumdenTumuSilinir()
        ChKartYap("CR190", "CR ÇOKLU MAHSUP MÜŞTERİ")
        GgKartYap("CRGG7", "CR ÇOKLU MAHSUP GELİR", "Gelir")
        PrsKartYap("CRP07", "CR ÇOKLU MAHSUP PERSONEL", "0")
        F.MDI1.cmms_i_cokmahsup.PerformClick()
        Dim fr = F.frm_chcokmahsup
        ' Each row is {cmbtur index, card name, debit, credit}: 0 account, 1 income/expense, 2
        ' staff; Object arrays, hence the CInt and CStr below.
        Dim satirlar = {({0, "CR ÇOKLU MAHSUP MÜŞTERİ", "300", ""}), ({1, "CR ÇOKLU MAHSUP GELİR", "", "100"}), ({2, "CR ÇOKLU MAHSUP PERSONEL", "", "150"})}
        For Each s In satirlar
            fr.cmbtur.SelectedIndex = CInt(s(0))
            fr.cmbkart.Text = CStr(s(1)) : fr.txtborc.Text = CStr(s(2)) : fr.txtalacak.Text = CStr(s(3))
            fr.btnekle.PerformClick()
        Next
        Assert.Equal(3, fr.lv1.Items.Count)
        Mesajlar.Clear()
        fr.btnkaydet.PerformClick()
        ' Debits 300 against credits 100 + 150 = 250: refused.
        Assert.Contains(Mesajlar, Function(m) m.Contains("Toplamları Eşit Değil"))
        fr.cmbtur.SelectedIndex = 2
        ' A further staff credit of 50 balances it: 100 + 150 + 50 = 300.
        fr.cmbkart.Text = "CR ÇOKLU MAHSUP PERSONEL" : fr.txtalacak.Text = "50"
        fr.btnekle.PerformClick()
        fr.btnkaydet.PerformClick()
        ' The account is debited 300.
        Assert.Equal(300.0, CDbl(Deger("SELECT bakiyech FROM tbl_chmst WHERE ch_kod=@p0", "CR190")))
        Assert.Equal(100.0, CDbl(Deger("SELECT sum(alacak) FROM tbl_gghrk WHERE gg_kod=@p0 AND islemtur='Mahsup-T'", "CRGG7")))
        ' The staff card's two lines add up: 150 + 50 = 200.
        Assert.Equal(200.0, CDbl(Deger("SELECT sum(alacak) FROM tbl_prshrk WHERE prs_kod=@p0 AND islemtur='Mahsup-T'", "CRP07")))
        fr.Close()
        ListedeSec("CR190").cmmhardok.PerformClick()
        Dim dk = F.frm_chhardok
        dk.lv1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems.Count > 7 AndAlso i.SubItems(7).Text = "Mahsup-T").Selected = True
        ' Deleting the account's Mahsup-T row removes every side of the entry and resets the
        ' balance to 0.
        dk.cmmsecsil.PerformClick()
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_chhrk WHERE ch_kod=@p0", "CR190")))
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_gghrk WHERE gg_kod=@p0", "CRGG7")))
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_prshrk WHERE prs_kod=@p0", "CRP07")))
        Assert.Equal(0.0, CDbl(Deger("SELECT bakiyech FROM tbl_chmst WHERE ch_kod=@p0", "CR190")))
        dk.Close()
    End Sub
End Class
