''' <summary>
''' Card systems (VPRO points, VOS credit cards), management analyses and their report menus.
''' Codes and names start with KRT. The cards, accounts and stocks these jobs need are made once
''' by the program's own module routines (Hazir), since their forms belong to other areas.
''' </summary>
Public Class KartTestleri
    ''' <summary>
    ''' Shared, so it outlives the separate instance xUnit builds for each test; once the first
    ''' constructor has saved the seed records, later constructors only reset messages and the
    ''' answer, then return.
    ''' </summary>
    Private Shared hazirlandi As Boolean
    ''' <summary>
    ''' These names are saved with the seed records and typed into combo boxes later, so each form
    ''' selection finds its record by this exact text.
    ''' </summary>
    Const Benzin As String = "KRT Benzin"
    Const Gider As String = "KRT Promosyon Gideri"
    Const Cari As String = "KRT Nakliyat"
    Const Plaka As String = "34KRT01"
    Const Pompaci As String = "KRT Pompacı"
    Const VprKart As String = "1111222233334444"   ' sub 2222, stored 111133334444
    Const VosKart As String = "1234555512345678"   ' sub 5555, stored 123412345678

    ''' <summary>
    ''' xUnit runs this before every test: the lines above the hazirlandi check run each time, and
    ''' the seeding below runs only until one constructor gets through it.
    ''' </summary>
    Public Sub New()
        Hazirla("kart")
        Mesajlar.Clear()
        Cevap = DialogResult.Yes
        If hazirlandi Then Exit Sub
        F.MDI1.Labelcon.Text = Baglanti
        ' the master database PETGEN, opened as the login opens it
        If Not bag_start Then baglantiSTART(Application.StartupPath & "\Zeta")
        ' Expense card KRTG1: the campaign form picks it through cmbgider, and the profitability
        ' analysis books 200 against it.
        save_ggkart("Gider", "KRTG1", Gider, "-", "-", "-", "0", "0", "0", "0", "-", 0, 0, 0, 0, 2, 0, "-")
        ' Stock item KRTE1 is what points are spent on in the VPRO spending case, and it also gets
        ' the market sale in AkaryakitHareketleri.
        save_emtistok("KRT", "KRTE1", "KRT Çikolata", "-", "20", "0", "1", "-", "-", 1, 0, 0, 0, 0, 0, 0, 0, "Adet", "869KRT1", "25", "25", "5", "1", "-")
        save_akrgrp(sidolustur(), "KRT", "0,75", "20", "0", F.MDI1.lblstrCN.Text, "1")
        ' Fuel stock KRTB1 in group KRT is the item behind every campaign line, VPRO earning, VOS
        ' slip and fuel movement below.
        save_akarstok("KRT", "KRTB1", Benzin, "-", "0,75", "20", "40", "40", "40", "10000", "0", "-", "-", "-", "0", 0, 0, 0, 0, 1, "-")
        ' Account KRTC1 owns every VOS card made here, so a card read shows Cari as its holder.
        save_chmst("KRT", "-", "KRTC1", "-", Cari, "-", "-", "30", "30", "0", "0", "10000", "10000", "-", "0", "0", "0",
                   "Gün", "30", 0, 1, 0, 0, 0, 1, 1, "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-")
        ' Attendant KRTP1 is the name chosen in Combopersonel when a VOS slip is saved.
        save_prsmst("KRT", "KRTP1", "-", Pompaci, "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "1", "0", "-", "-",
                    Date.Today.ToShortDateString, Date.Today.ToShortDateString, "Aktif", 0, 1, 0, 0, 0, 1, "-", "0")
        ' VPRO customer KRTM1 holds the stored card form 111133334444, so reading VprKart resolves
        ' to KRTM1, as the earning case checks through lblPCHKOD.
        save_PCHmst("KRTM1", "KRT", "KRTM1", "KRT Müşteri", "34KRT02", "-", "-", "0", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-",
                    "01.01.1980", "-", "-", 1, "Standart", "Aktif", "111133334444", "111133334444", 0, "-")
        ' Set only after every save has returned, so if one throws, the next test's constructor
        ' runs the seeding again.
        hazirlandi = True
    End Sub

    ''' <summary>
    ''' Clears the selection, then selects the first row with any column whose text equals metin
    ''' exactly; First throws when nothing matches, so a missing row fails at the selection itself.
    ''' </summary>
    Private Shared Sub Sec(lv As ListView, metin As String)
        lv.SelectedItems.Clear()
        lv.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Any(Function(x) x.Text = metin)).Selected = True
    End Sub

    ''' <summary>
    ''' Menu and print buttons load their report into frm_report3, so the tests read its name, file
    ''' and connection strings from here after a click.
    ''' </summary>
    Private Shared Function Rapor3() As C1.Win.C1Report.C1Report
        Return F.frm_report3.C1R
    End Function

    ''' <summary>
    ''' Columns are joined with ";" and rows with "|", so a Contains check can span rows, e.g. "Brüt
    ''' Kar;1.000,00|Diğer Gelirler;0,00" covers two rows in order; an empty list gives an empty
    ''' string.
    ''' </summary>
    Private Shared Function Liste(lv As ListView) As String
        Return String.Join("|", lv.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(";", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))))
    End Function

    ''' <summary>A VPRO campaign for sub 2222 on KRT Benzin, 2 % on cash, slips printed.</summary>
    Private Sub KampanyaTanimla(ad As String, min As String, max As String, alt As String)
        F.MDI1.cmksis_tankampliste.PerformClick()
        F.frm_kampanLst.tl_yeni.PerformClick()
        Dim k = F.frm_kampanyeni
        k.txtad.Text = ad : k.cmbtip.SelectedIndex = 0 : k.cmbgider.Text = Gider
        ' Index 1 of cmbbelyazdir is stored as "E" in belgeyazdirim, while index 0 reads back as
        ' "Hayır" when the campaign is opened again.
        k.txtsub.Text = alt : k.txtmin.Text = min : k.txtmax.Text = max : k.cmbbelyazdir.SelectedIndex = 1
        k.cmbstok.Text = Benzin : k.txtnakit.Text = "2"
        ' btnekle must come before btnkaydet: it adds the KRTB1 line with the 2 % cash rate, which
        ' becomes the tbl_prmdet row the first campaign case checks.
        k.btnekle.PerformClick()
        k.btnkaydet.PerformClick()
    End Sub

    <Fact>
    Public Sub VproKampanyasiTanimlanirListelenirHataliTanimReddedilir()
        KampanyaTanimla("KRT Kampanya", "10", "1000", "2222")
        Assert.Equal("E", Deger("SELECT belgeyazdirim FROM tbl_prmmst WHERE prom_ad=@p0", "KRT Kampanya"))
        Assert.Equal(2.0, CDbl(Deger("SELECT d.nakityzd FROM tbl_prmdet d JOIN tbl_prmmst m ON m.prm_no=d.prm_no WHERE m.prom_ad=@p0 AND d.stk_kod='KRTB1'", "KRT Kampanya")))
        Assert.Contains("KRT Kampanya", Liste(F.frm_kampanLst.lv1))
        ' minimum above maximum, and a sub code shorter than 4 digits, are refused
        KampanyaTanimla("KRT Ters", "1000", "10", "3333")
        KampanyaTanimla("KRT Kısa", "10", "1000", "33")
        Assert.Contains(Mesajlar, Function(m) m.Contains("Max ve Min"))
        Assert.Contains(Mesajlar, Function(m) m.Contains("Geçersiz Sub"))
        Assert.Equal(0L, CLng(Deger("SELECT COUNT(*) FROM tbl_prmmst WHERE prom_ad IN ('KRT Ters','KRT Kısa')")))
        F.frm_kampanyeni.Close()
    End Sub

    <Fact>
    Public Sub VproKampanyasiDuzeltilirVeSilinir()
        ' Sub 7777 keeps this campaign apart from the one for 2222, so deleting it never removes
        ' the campaign VproKampanyaVarsa relies on.
        KampanyaTanimla("KRT Yaz", "10", "500", "7777")
        Dim no = CStr(Deger("SELECT prm_no FROM tbl_prmmst WHERE prom_ad='KRT Yaz'"))
        Dim l = F.frm_kampanLst
        ' prm_no must show as the text of some column of lv1 for the row to be found.
        Sec(l.lv1, no)
        l.cmmduzelt.PerformClick()
        F.frm_kampanyeni.txtad.Text = "KRT Yaz Sonu" : F.frm_kampanyeni.cmbbelyazdir.SelectedIndex = 0
        F.frm_kampanyeni.btnkaydet.PerformClick()
        Assert.Equal("KRT Yaz Sonu", Deger("SELECT prom_ad FROM tbl_prmmst WHERE prm_no=@p0", no))
        ' A re-save after editing still leaves exactly one detail row, so editing doesn't
        ' duplicate the stock lines.
        Assert.Equal(1L, CLng(Deger("SELECT COUNT(*) FROM tbl_prmdet WHERE prm_no=@p0", no)))
        ' opened again, the print choice is the stored one
        Sec(l.lv1, no)
        l.cmmduzelt.PerformClick()
        Assert.Equal("Hayır", F.frm_kampanyeni.cmbbelyazdir.Text)
        ' btnvazgec leaves the edit without saving, so the delete below works on the stored
        ' record.
        F.frm_kampanyeni.btnvazgec.PerformClick()
        Sec(l.lv1, no)
        l.cmmsil.PerformClick()
        Assert.Equal(0L, CLng(Deger("SELECT COUNT(*) FROM tbl_prmmst WHERE prm_no=@p0", no)))
        ' Deleting removes the master row and its detail rows together.
        Assert.Equal(0L, CLng(Deger("SELECT COUNT(*) FROM tbl_prmdet WHERE prm_no=@p0", no)))
        Assert.DoesNotContain(no, Liste(l.lv1))
        F.frm_kampanyeni.Close()
        l.Close()
    End Sub

    ''' <summary>
    ''' Defines the sub 2222 campaign only when none exists, so the earning cases work in any test
    ''' order; the campaign form is closed either way.
    ''' </summary>
    Private Sub VproKampanyaVarsa()
        If CLng(Deger("SELECT COUNT(*) FROM tbl_prmmst WHERE kartsub='2222'")) = 0 Then KampanyaTanimla("KRT Kampanya", "10", "1000", "2222")
        F.frm_kampanyeni.Close()
    End Sub

    ' Earns points on the VPRO card through frm_vproislem: tutar paid in cash for KRT Benzin.
    Private Function PuanKazan(tutar As String, Optional kart As String = VprKart) As frm_vproislem
        VproKampanyaVarsa()
        F.MDI1.cmksis_yenvprois.PerformClick()
        Dim v = F.frm_vproislem
        v.txtkartno.Text = kart
        v.kartsorgula()
        v.btnyenipuan.PerformClick()
        v.Comboodeme.Text = "Nakit" : v.Combostok.Text = Benzin : v.stokbilgioku()
        v.txttutar.Text = tutar
        v.btnkaydet1.PerformClick()
        Return v
    End Function

    <Fact>
    Public Sub VproPuanKazanmaKaydedilirFisiBasilirHavuzdaGorunur()
        ' The balance is read first so the check after earning is relative to it and doesn't
        ' depend on what earlier cases put on KRTM1.
        Dim bakiye = CDbl(Deger("SELECT pcpubakiye FROM tbl_pchmst WHERE pch_kod='KRTM1'"))
        ' an amount above the campaign's maximum is refused
        Dim v = PuanKazan("5000")
        Assert.Equal("KRTM1", v.lblPCHKOD.Text)
        ' an unknown card is refused when read
        v.txtkartno.Text = "9999888877776666"
        v.kartsorgula()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Hatalı / Geçersiz Kart"))
        ' a 15-digit number is refused the same way
        v.txtkartno.Text = "999988887777666"
        v.kartsorgula()
        ' A count of 2 shows each refused read adds its own message.
        Assert.Equal(2, Mesajlar.Where(Function(m) m.Contains("Hatalı / Geçersiz Kart")).Count())
        v.txtkartno.Text = VprKart
        v.kartsorgula()
        v.btnyenipuan.PerformClick()
        v.Comboodeme.Text = "Nakit" : v.Combostok.Text = Benzin : v.stokbilgioku()
        Assert.Contains(Mesajlar, Function(m) m.Contains("İzin Verilenden Yüksek"))
        ' After the refused amount, the save is tried again with 500, inside the 10 to 1000 range
        ' of the campaign.
        v.btnkaydet1.Enabled = True
        v.txttutar.Text = "500"
        v.btnkaydet1.PerformClick()
        Dim belge = CStr(Deger("SELECT belgeno FROM tbl_pchhrk WHERE pch_kod='KRTM1' AND islemtur='Puan Kazanma' AND tutar=500"))
        ' 500 paid in cash at the campaign's 2 % gives 10 points, booked as alacak.
        Assert.Equal(10.0, CDbl(Deger("SELECT alacak FROM tbl_pchhrk WHERE belgeno=@p0", belge)))
        ' the points earned are on the card's balance at once
        Assert.Equal(bakiye + 10, CDbl(Deger("SELECT pcpubakiye FROM tbl_pchmst WHERE pch_kod='KRTM1'")))
        ' The slip prints because the campaign was saved with belgeyazdirim "E"; the filter names
        ' the new document.
        Assert.Equal("fis_vpropuan", F.frm_report2.C1R.ReportName)
        Assert.Contains(belge, F.frm_report2.C1R.DataSource.Filter)
        ' the form's own list of the latest transactions, where a slip is printed again
        v.btnislemliste.PerformClick()
        Assert.Contains(belge, Liste(v.lv1))
        ' The report name is cleared so the next check proves btnyazdir3 printed again, not that
        ' the earlier print was left over.
        F.frm_report2.C1R.ReportName = ""
        Sec(v.lv1, "Puan Kazanma")
        v.btnyazdir3.PerformClick()
        Assert.Equal("fis_vpropuan", F.frm_report2.C1R.ReportName)
        F.MDI1.cmksis_vprohavu.PerformClick()
        Assert.Contains(belge, Liste(F.frm_vprohavuz.lv1))
        F.frm_vprohavuz.Close()
        v.Close()
    End Sub

    <Fact>
    Public Sub VproKartiGundeDorttenFazlaKazanimdaIptalOlur()
        ' KRTM2 has its own stored card, so its daily count of readings is not mixed with KRTM1's
        ' earnings; the card number below follows the same sub 2222 pattern as VprKart.
        save_PCHmst("KRTM2", "KRT", "KRTM2", "KRT Müşteri 2", "34KRT03", "-", "-", "0", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-",
                    "01.01.1980", "-", "-", 1, "Standart", "Aktif", "111155556666", "111155556666", 0, "-")
        For i = 1 To 4
            PuanKazan("100", "1111222255556666").Close()
        Next
        Assert.Equal(4L, CLng(Deger("SELECT COUNT(*) FROM tbl_pchhrk WHERE pch_kod='KRTM2'")))
        ' the fifth reading of the day cancels the card, and a cancelled card earns nothing more
        PuanKazan("100", "1111222255556666").Close()
        Assert.Equal("İptal", Deger("SELECT kartdurum FROM tbl_pchmst WHERE pch_kod='KRTM2'"))
        PuanKazan("100", "1111222255556666").Close()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Sadece Aktif Kartlar"))
        Assert.Equal(5L, CLng(Deger("SELECT COUNT(*) FROM tbl_pchhrk WHERE pch_kod='KRTM2'")))
    End Sub

    <Fact>
    Public Sub VproPuanKullanilirUrunCikarFisiBasilirFazlaPuanReddedilir()
        ' Earning 500 first guarantees at least 10 points on KRTM1 before spending.
        PuanKazan("500").Close()
        ' the points just earned are offered for spending, with no "bakiye düzenle" in between
        Dim bakiye = CDbl(Deger("SELECT pcpubakiye FROM tbl_pchmst WHERE pch_kod='KRTM1'"))
        F.MDI1.cmksis_yenvprois.PerformClick()
        Dim v = F.frm_vproislem
        v.txtkartno.Text = VprKart
        v.kartsorgula()
        v.btnpukullan.PerformClick()
        v.lvk1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "KRT Çikolata").Selected = True
        ' The queued values answer the amount prompt btnekle raises: first one point more than the
        ' balance, which is refused, then 10.
        Girdiler.Enqueue(CStr(bakiye + 1))
        v.btnekle.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Yeterli Puan Yok"))
        Girdiler.Enqueue("10")
        v.btnekle.PerformClick()
        v.btnkaydet_5.PerformClick()
        Dim belge = CStr(Deger("SELECT belgeno FROM tbl_pchhrk WHERE pch_kod='KRTM1' AND islemtur='Puan Kullanma'"))
        ' 10 points spent are booked as borc against the card on the chosen stock KRTE1.
        Assert.Equal(10.0, CDbl(Deger("SELECT borc FROM tbl_pchhrk WHERE belgeno=@p0 AND islemtur='Puan Kullanma'", belge)))
        Assert.Equal("KRTE1", Deger("SELECT stkod FROM tbl_pchhrk WHERE belgeno=@p0 AND islemtur='Puan Kullanma'", belge))
        Assert.Equal(bakiye - 10, CDbl(Deger("SELECT pcpubakiye FROM tbl_pchmst WHERE pch_kod='KRTM1'")))
        ' The exchange leaves stock as a Promosyon movement; spending 10 points takes out 2 units
        ' of KRTE1.
        Assert.Equal(2.0, CDbl(Deger("SELECT SUM(cikan) FROM tbl_emthrk WHERE stk_kod='KRTE1' AND islemtur='Promosyon'")))
        Assert.Equal("fis_vpropuankln", F.frm_report2.C1R.ReportName)
        Assert.Contains(belge, F.frm_report2.C1R.DataSource.Filter)
        v.Close()
    End Sub

    <Fact>
    Public Sub VosTerminaliTanimlanirEksikBilgiReddedilir()
        VosTerminalVarsa()
        Assert.Equal("Merkez", Deger("SELECT trmtip FROM tbl_vosterm WHERE trmad='KRT Merkez'"))
        Assert.Contains("KRT Merkez", Liste(F.frm_tanvosterm.lv1))
        Dim t = F.frm_tanvosterm
        t.btnyeni.PerformClick()
        ' With no type, server or database entered, the save is refused and nothing is stored.
        t.txtad.Text = "KRT Eksik" : t.txtsub.Text = "6666"
        t.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Bilgileri Tam Doldurunuz"))
        Assert.Equal(0L, CLng(Deger("SELECT COUNT(*) FROM tbl_vosterm WHERE trmad='KRT Eksik'")))
        t.btnvazgec.PerformClick()
        ' a terminal picked from the list is corrected, then deleted
        t.btnyeni.PerformClick()
        t.txtad.Text = "KRT Uç" : t.txtsub.Text = "6666" : t.cmbtur.Text = "Terminal"
        t.txtserver.Text = Sunucu : t.txtvt.Text = Vt : t.txtkul.Text = "sa" : t.txtsifre.Text = "sa"
        t.btnkaydet.PerformClick()
        ' A terminal is edited and deleted only after it is picked from the list.
        Sec(t.lv1, "KRT Uç") : Tikla(t.lv1)
        t.cmmduzelt.PerformClick()
        t.txtsub.Text = "6667"
        t.btnkaydet.PerformClick()
        ' The edit updates the existing row in place: trmsub becomes 6667 under the same name.
        Assert.Equal("6667", Deger("SELECT trmsub FROM tbl_vosterm WHERE trmad='KRT Uç'"))
        Sec(t.lv1, "KRT Uç") : Tikla(t.lv1)
        t.cmmsil.PerformClick()
        Assert.Equal(0L, CLng(Deger("SELECT COUNT(*) FROM tbl_vosterm WHERE trmad='KRT Uç'")))
        t.Close()
    End Sub

    ''' <summary>
    ''' Opens the terminal form every time, since callers read its list afterwards, and saves KRT
    ''' Merkez only when it is missing; its sub 5555 is the one in VosKart.
    ''' </summary>
    Private Sub VosTerminalVarsa()
        F.MDI1.cmksis_tanvosterm.PerformClick()
        If CLng(Deger("SELECT COUNT(*) FROM tbl_vosterm WHERE trmad='KRT Merkez'")) > 0 Then Exit Sub
        Dim t = F.frm_tanvosterm
        t.btnyeni.PerformClick()
        t.txtad.Text = "KRT Merkez" : t.txtsub.Text = "5555" : t.cmbtur.Text = "Merkez"
        t.txtserver.Text = Sunucu : t.txtvt.Text = Vt : t.txtkul.Text = "sa" : t.txtsifre.Text = "sa"
        t.btnkaydet.PerformClick()
    End Sub

    ' This company in the master database PETGEN, as frm_tanfirma records it.
    Private Sub FirmaVarsa()
        Dim t = F.frm_tanfirma
        t.Show()
        t.listeyukle()
        If Liste(t.lv1).Contains("KRT Firma") Then t.Close() : Exit Sub
        t.btnyeni.PerformClick()
        t.txtad.Text = "KRT Firma" : t.txtserver.Text = Sunucu : t.txtvt.Text = Vt
        t.txtkullanici.Text = "sa" : t.txtsifre.Text = "sa" : t.txtyedklasor.Text = "/tmp/krtyedek"
        t.btnkaydet.PerformClick()
        t.Close()
    End Sub

    ''' <summary>
    ''' The account must be read before the plate, so the plate is listed under KRTC1; the card is
    ''' stored as 123412345678, the stored form VosKart gives.
    ''' </summary>
    Private Sub VosKartVarsa()
        If CLng(Deger("SELECT COUNT(*) FROM tbl_voskart WHERE kartno='123412345678'")) > 0 Then Exit Sub
        F.MDI1.cmmvosyenikart.PerformClick()
        Dim k = F.frm_voskartyeni
        k.cmbCH.Text = Cari : k.chbilgisial()
        k.cmbplaka.Text = Plaka : k.plakabilgisial()
        k.txtkullanici.Text = "KRT Sürücü" : k.txtkartno.Text = "123412345678" : k.txtislemlimit.Text = "1000"
        k.btnkaydet.PerformClick()
    End Sub

    <Fact>
    Public Sub VosKartiVerilirListelenirEksikBilgiVeBaskaCarininPlakasiReddedilir()
        VosKartVarsa()
        Assert.Equal("KRTC1", Deger("SELECT ch_kod FROM tbl_voskart WHERE kartno='123412345678'"))
        Assert.Equal("KRTC1", Deger("SELECT ch_kod FROM tbl_chplaka WHERE ch_plaka=@p0", Plaka))
        F.MDI1.cmvos_krtliste.PerformClick()
        Assert.Contains("123412345678", Liste(F.frm_voskartliste.lv1))
        F.frm_voskartliste.Close()
        Dim k = F.frm_voskartyeni
        F.MDI1.cmmvosyenikart.PerformClick()
        ' Only the account is filled, so saving fails on the required fields.
        k.cmbCH.Text = Cari : k.chbilgisial()
        k.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Zorunlu Alanları"))
        ' the plate of KRT Nakliyat can't go on a card of another account
        save_chmst("KRT", "-", "KRTC2", "-", "KRT Lojistik", "-", "-", "30", "30", "0", "0", "10000", "10000", "-", "0", "0", "0",
                   "Gün", "30", 0, 1, 0, 0, 0, 1, 1, "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-")
        F.MDI1.cmmvosyenikart.PerformClick()
        k.cmbCH.Text = "KRT Lojistik" : k.chbilgisial()
        k.cmbplaka.Text = Plaka : k.plakabilgisial()
        k.txtkullanici.Text = "KRT Sürücü 2" : k.txtkartno.Text = "123499999999"
        k.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Başka Bir Cari"))
        Assert.Equal(0L, CLng(Deger("SELECT COUNT(*) FROM tbl_voskart WHERE kartno='123499999999'")))
        k.Close()
        ' a second card of KRT Nakliyat: its details are corrected, and without movements it is deleted
        F.MDI1.cmmvosyenikart.PerformClick()
        k = F.frm_voskartyeni
        k.cmbCH.Text = Cari : k.chbilgisial()
        k.cmbplaka.Text = Plaka : k.plakabilgisial()
        k.txtkartno.Text = "123488887777" : k.txtislemlimit.Text = "500"
        k.btnkaydet.PerformClick()
        k.Close()
        ' opened for a new card first, the form still lets the status be changed on edit
        F.MDI1.cmmvosyenikart.PerformClick()
        F.MDI1.cmvos_krtliste.PerformClick()
        Sec(F.frm_voskartliste.lv1, "123488887777")
        F.frm_voskartliste.btnkadetay.PerformClick()
        k = F.frm_voskartyeni
        k.cmm_duzelt.PerformClick()
        Assert.True(k.cmbdurum.Enabled)
        k.txtislemlimit.Text = "2000" : k.cmbdurum.Text = "Kayıp/Çalıntı"
        k.btnkaydet.PerformClick()
        ' The limit change from 500 to 2000 is saved together with the lost or stolen status.
        Assert.Equal(2000.0, CDbl(Deger("SELECT kartlimit FROM tbl_voskart WHERE kartno='123488887777'")))
        ' a card marked lost or stolen takes no slip
        FirmaVarsa()
        F.MDI1.Labelfirma.Text = "KRT Firma"
        F.MDI1.cmvos_yeniis.PerformClick()
        ' By the same pattern as VosKart, this number reads as sub 5555 and stored card
        ' 123488887777, the card just marked lost or stolen.
        F.frm_vosislem.txtkartno.Text = "1234555588887777"
        F.frm_vosislem.kartsorgula()
        F.frm_vosislem.btn_k1_manuel.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Karta El Koy"))
        F.frm_vosislem.Close()
        F.frm_voskartliste.tv1.SelectedNode = F.frm_voskartliste.tv1.Nodes(0)   ' all cards
        Sec(F.frm_voskartliste.lv1, "123488887777")
        F.frm_voskartliste.btnkadetay.PerformClick()
        ' This card has no movements, so it is deleted, unlike the one with a slip further on.
        F.frm_voskartyeni.cmm_sil.PerformClick()
        Assert.Equal(0L, CLng(Deger("SELECT COUNT(*) FROM tbl_voskart WHERE kartno='123488887777'")))
        F.frm_voskartliste.Close()
    End Sub

    <Fact>
    Public Sub VosFisiKaydedilirLimitAsimiReddedilirHavuzdaVardiyayaAktarilir()
        ' Terminal, card and firm are all made sure of here, so this case can run alone or in any
        ' order.
        VosTerminalVarsa()
        VosKartVarsa()
        FirmaVarsa()
        F.MDI1.Labelfirma.Text = "KRT Firma"
        F.MDI1.cmvos_yeniis.PerformClick()
        Dim v = F.frm_vosislem
        Assert.Equal("KRT Firma", v.cmbfirma.Text)
        v.txtkartno.Text = VosKart
        v.kartsorgula()
        Assert.Equal(Cari, v.Labelfirmaad.Text)
        v.btn_k1_manuel.PerformClick()
        v.Combopersonel.Text = Pompaci : v.Comboplaka.Text = Plaka
        v.Combostok.Text = Benzin : v.stokbilgioku()
        v.txtarackm.Text = "12000"
        ' 1500 is above the card's single-transaction limit of 1000, so the slip is refused; 400
        ' is then accepted.
        v.txttutar.Text = "1500"
        v.btnkaydet1.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Tek Seferde"))
        v.txttutar.Text = "400"
        v.btnkaydet1.PerformClick()
        Dim fis = CStr(Deger("SELECT fisno FROM tbl_vosislem WHERE kartno='123412345678' AND durum='Bekleyen' AND tutar=400"))
        ' 400 at a unit price of 40 gives the quantity 10, just as 200 gives 5 in the online sale
        ' case.
        Assert.Equal(10.0, CDbl(Deger("SELECT miktar FROM tbl_vosislem WHERE fisno=@p0", fis)))
        Assert.Equal("fis_vposvrs", v.c1r.ReportName)
        ' from the menu the pool lists the slip but has no shift to move it into
        F.MDI1.cmvos_havuz.PerformClick()
        Dim h = F.frm_voshavuz
        ' chktum and a refresh make the pool list every waiting slip; column 6 holds the slip
        ' number.
        h.chktum.Checked = True : h.btnyenile2.PerformClick()
        Assert.Contains(fis, Liste(h.lv1))
        h.lv1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(6).Text = fis).Checked = True
        ' Opened from the menu, the pool has no shift, so moving the slip is refused with no
        ' change.
        h.btnsecfisvrd.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Vardiyadan Yönlendirilmemiş"))
        ' opened for a shift it moves the checked slip into it
        h.belirle("VRD", "KRTV1", "1")
        h.lv1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(6).Text = fis).Checked = True
        h.btnsecfisvrd.PerformClick()
        Assert.Equal("Aktarılan -VRD", Deger("SELECT durum FROM tbl_vosislem WHERE fisno=@p0", fis))
        Assert.Equal(400.0, CDbl(Deger("SELECT tutar FROM tbl_pvrdvrsmst WHERE belgeno=@p0", fis)))
        v.Close()
        ' the card's movement list shows the slip and prints the card statement
        F.MDI1.cmvos_krtliste.PerformClick()
        Dim l = F.frm_voskartliste
        ' Column 7 of the card list holds the stored card number.
        l.lv1.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(7).Text = "123412345678").Selected = True
        l.cmmhardok.PerformClick()
        Assert.Contains(fis, Liste(F.frm_voskhardokum.lv1))
        F.frm_voskhardokum.btnyazdir.PerformClick()
        Assert.Equal("hrk_voskart", F.frm_report2.C1R.ReportName)
        Assert.Contains("123412345678", F.frm_report2.C1R.DataSource.Filter)
        F.frm_voskhardokum.Close()
        ' a card with movements is not deleted
        l.btnkadetay.PerformClick()
        ' The slip just saved is a movement of this card, so deletion is refused and the card
        ' stays.
        F.frm_voskartyeni.cmm_sil.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Hareket mevcut"))
        Assert.Equal(1L, CLng(Deger("SELECT COUNT(*) FROM tbl_voskart WHERE kartno='123412345678'")))
        F.frm_voskartyeni.Close()
        l.Close()
    End Sub

    <Fact>
    Public Sub VosKartNumarasiBirdenFazlaKartaUyarsaKartSecilmez()
        VosTerminalVarsa()
        VosKartVarsa()
        FirmaVarsa()
        ' a second card whose number holds the same eight digits as the first
        F.MDI1.cmmvosyenikart.PerformClick()
        Dim k = F.frm_voskartyeni
        k.cmbCH.Text = Cari : k.chbilgisial()
        k.cmbplaka.Text = Plaka : k.plakabilgisial()
        k.txtkullanici.Text = "KRT Sürücü 3" : k.txtkartno.Text = "567812345678" : k.txtislemlimit.Text = "500"
        k.btnkaydet.PerformClick()
        k.Close()
        F.MDI1.Labelfirma.Text = "KRT Firma"
        F.MDI1.cmvos_yeniis.PerformClick()
        Girdiler.Enqueue("12345678")
        F.frm_vosislem.btnkartnogir.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Birden Fazla Kart"))
        F.frm_vosislem.Close()
        F.MDI1.cmvos_krtliste.PerformClick()
        Sec(F.frm_voskartliste.lv1, "567812345678")
        F.frm_voskartliste.btnkadetay.PerformClick()
        ' The second card is deleted again, so in later cases the eight digits match only the card
        ' made by VosKartVarsa.
        F.frm_voskartyeni.cmm_sil.PerformClick()
        F.frm_voskartliste.Close()
    End Sub

    <Fact>
    Public Sub VosOnlinePompaSatisiSecilipFiseAktarilir()
        VosTerminalVarsa()
        VosKartVarsa()
        FirmaVarsa()
        ' the pump automation's sales file of today, where AtiPromo.ini points
        Dim klasor = "/tmp/krtonline"
        IO.Directory.CreateDirectory(klasor)
        IO.Directory.CreateDirectory(IO.Path.Combine(Application.StartupPath, "ATI/SET"))
        ' The ini file points the sales folder at klasor, sets ltcarpan to 100 and maps the pump's
        ' BENZIN name to stock KRTB1.
        IO.File.WriteAllText(IO.Path.Combine(Application.StartupPath, "ATI/SET/AtiPromo.ini"),
                             "[autocon]" & vbCrLf & "drv=" & klasor & vbCrLf & "ltcarpan=100" & vbCrLf & "[autoname]" & vbCrLf & "BENZIN=KRTB1" & vbCrLf)
        ' Fixed-width columns are built by padding each field; the fields come back in the list as
        ' 5 litres, an amount of 200,00 and a price of 40.
        Dim satir = (Now.ToString("dd.MM.yyyy") & "   " & Now.ToString("HH:mm")).PadRight(58) & "00001".PadRight(8) & "POMPACI1 ".PadRight(12) &
                    "BENZIN".PadRight(13) & "    500".PadRight(11) & "        20000".PadRight(17) & " 40000"
        ' PadRight(223) places 00077 at a fixed position; it becomes the first column of the
        ' online list, and the slip number ends in 077.
        satir = satir.PadRight(223) & "00077"
        ' The file is named RS plus today's ddMMyy with extension .T1, written in the Turkish ISO
        ' code page so the pump's text reads back unchanged.
        IO.File.WriteAllText(IO.Path.Combine(klasor, "RS" & Now.ToString("ddMMyy") & ".T1"), satir & vbCrLf, Text.Encoding.GetEncoding("iso-8859-9"))
        F.MDI1.Labelfirma.Text = "KRT Firma"
        F.MDI1.cmvos_yeniis.PerformClick()
        Dim v = F.frm_vosislem
        ' the card is found by its user's name
        Girdiler.Enqueue("KRT Sürücü")
        v.btnmusteriara.PerformClick()
        Assert.Equal(Cari, v.Labelfirmaad.Text)
        v.btn_k1_online.PerformClick()
        Dim o = F.frm_vosonline
        Assert.Equal("00077;" & Now.ToString("dd.MM.yyyy") & " " & Now.ToString("HH:mm") & ";00001;POMPACI1;BENZIN;5;200,00;40;00077;KRTB1", Liste(o.lv1))
        o.lv1.Items(0).Selected = True
        ' secgonder moves the chosen sale into the slip form, carrying stock KRTB1, quantity 5 and
        ' amount 200, so only the attendant is left to fill.
        o.secgonder()
        v.Combopersonel.Text = Pompaci
        v.btnkaydet1.PerformClick()
        Assert.Equal(5.0, CDbl(Deger("SELECT miktar FROM tbl_vosislem WHERE kartno='123412345678' AND tutar=200 AND stokkod='KRTB1'")))
        Dim fis = CStr(Deger("SELECT fisno FROM tbl_vosislem WHERE kartno='123412345678' AND tutar=200"))
        Assert.EndsWith("077", fis)
        ' the waiting slips are listed and one is printed again
        v.btnislemliste.PerformClick()
        Sec(v.lv1, fis)
        ' Cleared so the check below proves btnyazdir3 printed the selected slip again.
        v.c1r.ReportName = ""
        v.btnyazdir3.PerformClick()
        Assert.Equal("fis_vposvrs", v.c1r.ReportName)
        Assert.Contains(fis, v.c1r.DataSource.Filter)
        v.Close()
    End Sub

    <Fact>
    Public Sub KartliSistemRaporMenuleriRaporuYukler()
        ' Each menu loads its report into frm_report3; the checks cover the report name, its file
        ' and that data sources use Baglanti.
        F.MDI1.cmmrap_vpro_1.PerformClick()
        Assert.Equal("lst_kampanliste", Rapor3().ReportName)
        Assert.EndsWith("RPRT1.XML", Rapor3().FileName)
        Assert.Equal(Baglanti, Rapor3().Sections.Detail.Fields("Subreport").Subreport.DataSource.ConnectionString)
        F.MDI1.cmm_vprosub2.PerformClick()
        Assert.Equal("vprosb02", Rapor3().ReportName)
        Assert.Equal(Baglanti, Rapor3().DataSource.ConnectionString)
        F.MDI1.cmmrap_vos2.PerformClick()
        Assert.Equal("vos_islemanaliz1", Rapor3().ReportName)
        F.frm_report3.Close()
    End Sub
    ' Fuel KRT Benzin: 1000 l bought at 30, 100 l sold at 40 today (a gross profit of 1000).
    Private Shared hareketVar As Boolean
    Private Sub AkaryakitHareketleri()
        If hareketVar Then Exit Sub
        Dim bugun = Date.Today.ToShortDateString
        ' Bought 1000 litres at 30, a stock cost of 30,000.
        xakarhrk("KRTB1", bugun, "KRTA1", "KRT alış", "1000", "0", "Alış Faturası", "30", "0", "0", "30", "40", "0", "-", "-", "KRTA1", "-", 1, True, conS)
        ' Sold 100 litres at 40 on a shift: 4,000 of sales, cost 3,000, gross profit 100 × (40 −
        ' 30) = 1,000; 900 litres stay in stock.
        xakarhrk("KRTB1", bugun, "KRTS1", "KRT satış", "0", "100", "Vardiya", "40", "0", "0", "30", "40", "0", "-", "-", "KRTS1", "-", 1, True, conS)
        ' A market sale of KRTE1 gives the analyses an Emtia row besides Akaryakıt.
        xemthrk("KRTE1", bugun, "KRTS2", "KRT market satışı", "0", "3", "Market Satışı", "25", "0", "0", "20", "25", "0", "-", "-", "KRTS2", "-", "0", 1, 1, True)
        hareketVar = True
    End Sub

    <Fact>
    Public Sub DonemselSatisAnaliziGrupBazindaListelenirBasilirTersTarihReddedilir()
        AkaryakitHareketleri()
        F.MDI1.cmyon_analsatis1.PerformClick()
        Dim a = F.frm_yon_gunluksatanaliz
        a.chkak.Checked = True : a.chkem.Checked = True
        a.btnhazirla.PerformClick()
        Dim satir = a.lv1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Akaryakıt")
        ' Column 2 holds the quantity sold (100) and column 7 the gross profit (1,000).
        Assert.Equal("100,00", satir.SubItems(2).Text)
        Assert.Equal("1.000,00", satir.SubItems(7).Text)
        Assert.Contains(a.lv1.Items.Cast(Of ListViewItem), Function(i) i.Text = "Emtia")
        ' a one-day analysis counts that day's sales
        a.dt1.Value = a.dt2.Value
        a.btnhazirla.PerformClick()
        Assert.Equal("100,00", a.lv1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Akaryakıt").SubItems(2).Text)
        a.btnyazdir.PerformClick()
        Assert.Equal("gnl_akremtcikislar", Rapor3().ReportName)
        Assert.True(CLng(Deger("SELECT COUNT(*) FROM rpr_gunluksatisanl")) > 0)
        ' A start after the end is refused before anything is prepared.
        a.dt1.Value = a.dt2.Value.AddDays(1)
        a.btnhazirla.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Başlangıç ve Bitiş"))
        a.Close()
        F.frm_report3.Close()
    End Sub

    <Fact>
    Public Sub GenelKarlilikRaporuBrutKariGosterirVeBasilir()
        AkaryakitHareketleri()
        F.MDI1.cmyon_genelkar1.PerformClick()
        ' The 200 expense is booked before btnhazirla, so it is counted: profitability is 1,000 −
        ' 200 = 800.
        xgelgithrk("KRTG1", Date.Today.ToShortDateString, "KRTG1", "KRT gider", "200", "0", "Gider Fişi", "0", "-", "-", "KRTG1", "-", 2, "1", F.MDI1.lblstrCN.Text, False)
        Dim g = F.frm_yongenkar
        ' Only fuel is included, so the gross profit is the 1,000 from KRT Benzin alone.
        g.chkak.Checked = True : g.chkem.Checked = False
        g.btnhazirla.PerformClick()
        Assert.Contains(Gider & ";KRTG1;200,00", Liste(g.lvg))
        Assert.Contains("Brüt Kar;1.000,00|Diğer Gelirler;0,00|Giderler;200,00|Karlılık;800,00", Liste(g.lvson))
        g.btnyazdir.PerformClick()
        Assert.Equal("gnl_gnlkranlz", Rapor3().ReportName)
        Assert.Equal(Baglanti, Rapor3().Sections(6).Fields("Subreport").Subreport.DataSource.ConnectionString)
        g.Close()
        F.frm_report3.Close()
    End Sub

    <Fact>
    Public Sub NetIsletmeSermayesiHesaplanirVeBasilir()
        AkaryakitHareketleri()
        F.MDI1.cmyon_netislanl.PerformClick()
        Dim n = F.frm_netisletme
        ' Group KRT shows the 900 litres left, valued at the selling price: 900 × 40 = 36,000.
        Assert.Contains("KRT;900;0,00;36.000,00;A", Liste(n.lvstok))
        n.btnyazdir.PerformClick()
        Assert.Equal("gnl_netislmst1", Rapor3().ReportName)
        ' the status-bar summary of the main window is refreshed the same way
        F.MDI1.Labelnet.Text = "0"
        F.MDI1.cmmnisyenile.PerformClick()
        Assert.Equal(n.Labelnet.Text, F.MDI1.Labelnet.Text)
        Assert.NotEqual("0", F.MDI1.Labelnet.Text)
        Assert.Equal(Baglanti, Rapor3().Sections(5).Fields("Subreport9").Subreport.DataSource.ConnectionString)
        n.Close()
        F.frm_report3.Close()
    End Sub

    <Fact>
    Public Sub IsletmeSermayeTakibiStokDegeriniVerirExceleAktarilir()
        AkaryakitHareketleri()
        F.MDI1.cmyon_islsermat.PerformClick()
        Dim t = F.frm_yonnistakip
        t.btnhazirla.PerformClick()
        ' Fuel stock at cost: 900 litres × 30 = 27,000.
        Assert.Contains("Akr.Stok Değeri;27.000,00", Liste(t.lv1))
        t.btnyazdir.PerformClick()
        ' Waits before reading the workbook file named by SonDosya, so the export has been
        ' written.
        Bekle(800)
        Assert.Contains("Akr.Stok Değeri", IO.File.ReadAllText(ComStandIn.Workbook.SonDosya))
        t.Close()
    End Sub

    <Fact>
    Public Sub DonemselFirmaIslemAnaliziVeAylikKarlilikHazirlanir()
        AkaryakitHareketleri()
        F.MDI1.cmyon_dnfiranal1.PerformClick()
        Dim a = F.frm_yonianal
        a.btnhazirla.PerformClick()
        ' 100 litres sold at 40 give 4,000 for KRT Benzin.
        Assert.Contains("KRTB1 / KRT Benzin;100;40;4.000,00", Liste(a.lv1))
        a.btnexcell.PerformClick()
        Bekle(800)
        Assert.Contains("KRTB1 / KRT Benzin", IO.File.ReadAllText(ComStandIn.Workbook.SonDosya))
        a.Close()
        F.MDI1.cmyon_aykarlik.PerformClick()
        Dim k = F.frm_yonkaranal2
        k.btnhazirla.PerformClick()
        ' Read in order: no opening stock, 1000 in worth 30,000, 100 out worth 4,000, 900 left
        ' worth 27,000 and a profit of 1,000.
        Assert.Contains("KRTB1;KRT Benzin;0,00;0,00;1.000,00;30.000,00;100,00;4.000,00;900,00;27.000,00;1.000,00", Liste(k.lvak))
        ' The fuel sales profit of 1,000 also shows as an income line.
        Assert.Contains("0000;Akaryakıt Satış Karı;1.000,00", Liste(k.lvgelir))
        k.btnexcell.PerformClick()
        Bekle(800)
        Assert.Contains("Emtia;", IO.File.ReadAllText(ComStandIn.Workbook.SonDosya))
        k.Close()
    End Sub
End Class
