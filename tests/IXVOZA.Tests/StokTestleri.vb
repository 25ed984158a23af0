''' <summary>
''' The jobs of the "Stok" menu: fuel and merchandise cards, groups, lists, transfers, counts,
''' depot transfers, price changes, the stock movement slip, cost analysis, movement history and
''' the stock reports. Codes and names of this area start with "STK".
''' </summary>
Public Class StokTestleri
    ''' <summary>
    ''' Each test gets its setup from Hazirla("stok") through this constructor, before any form is
    ''' touched.
    ''' </summary>
    Public Sub New()
        Hazirla("stok")
    End Sub

#Region "Helpers"
    ''' <summary>Leaves a control as the user does with Tab (its LostFocus handler runs).</summary>
    Private Shared Sub Birak(c As Control)
        ' OnLostFocus is protected, so it is found and invoked through reflection.
        ' Control.OnLostFocus raises LostFocus, so the form's own handler runs as if the user had
        ' tabbed away. Without it, a value typed into a box is not taken up by handlers that only
        ' react to leaving it.
        c.GetType().GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Returns the first row whose sub-item at column kolon equals metin exactly, or Nothing if no
    ''' row matches. Rows with too few sub-items are skipped instead of throwing. Callers mostly use
    ''' the result directly, so a missing row ends the test with a NullReferenceException, not an
    ''' assertion message.
    ''' </summary>
    Private Function Satir(lv As ListView, kolon As Integer, metin As String) As ListViewItem
        Return lv.Items.Cast(Of ListViewItem)().FirstOrDefault(Function(i) i.SubItems.Count > kolon AndAlso i.SubItems(kolon).Text = metin)
    End Function

    ''' <summary>Defines a merchandise group through "Stok > Tanımlar > Emtia Stok Grupları".</summary>
    Friend Shared Sub EmtGrupTanimla(ad As String)
        ' Returns early when a group of that name already exists. Tests can share a group, run in
        ' any order and be repeated without defining it twice.
        If Sayi("SELECT count(*) FROM tbl_emtgrp WHERE emt_grp=@p0", ad) > 0 Then Exit Sub
        F.MDI1.cmstoktan_emgrp.PerformClick()
        Dim g = F.frm_tanemtgrp
        g.btnyeni.PerformClick()
        ' The group carries department 2, VAT 20 and minimum 5. EmtiaKartiVeGrubuKurallari later
        ' reads departman 2 back from a card, so these values reach the card through the group.
        g.txtad.Text = ad : g.txtdepart.Text = "2" : g.txtkdv.Text = "20" : g.txtmin.Text = "5"
        g.btnkaydet.PerformClick()
        g.Close()
    End Sub

    ''' <summary>Makes a merchandise card through "Stok > Emtia Stokları > Yeni Stok Kartı" (with its minimum quantity when one is given).</summary>
    Friend Shared Sub EmtKartAc(grup As String, kod As String, ad As String, barkod As String, fiyat As String, Optional minimum As String = Nothing)
        ' The group is made first so that the card form can find it in cmbgrp. A card code already
        ' in tbl_emtstk is left as it is, whatever name or price is passed now.
        EmtGrupTanimla(grup)
        If Sayi("SELECT count(*) FROM tbl_emtstk WHERE stk_kod=@p0", kod) > 0 Then Exit Sub
        ' The form is closed before the menu click. The card is then entered on the instance the
        ' menu opens, not on one left over with an earlier card's values.
        F.frm_emtyeni.Close()
        F.MDI1.cmstok_emYeni.PerformClick()
        Dim fr = F.frm_emtyeni
        ' Leaving the group box runs its LostFocus handler, which brings the group's values onto
        ' the card. It comes before the other fields so that they are not overwritten afterwards.
        fr.cmbgrp.Text = grup : Birak(fr.cmbgrp)
        fr.txtkod.Text = kod : fr.txtad.Text = ad : fr.cmbbirim.Text = "Adet" : fr.txtbarkod.Text = barkod : fr.txtsatis1.Text = fiyat
        ' Only a non-Nothing minimum is typed. Otherwise the minimum quantity stays as the group
        ' handler set it.
        If minimum IsNot Nothing Then fr.txtminmik.Text = minimum
        fr.btnkaydet.PerformClick()
    End Sub

    ''' <summary>Defines a fuel group through "Stok > Tanımlar > Akaryakıt Stok Grupları".</summary>
    Friend Shared Sub AkrGrupTanimla(ad As String)
        ' Skips the definition when the fuel group exists. A group made earlier keeps its own
        ' density, VAT and minimum even if these defaults change.
        If Sayi("SELECT count(*) FROM tbl_akrgrp WHERE akr_grp=@p0", ad) > 0 Then Exit Sub
        F.MDI1.cmstoktan_akgrp.PerformClick()
        Dim g = F.frm_tanaktgrp
        g.btnyeni.PerformClick()
        ' The density "0,835" and the minimum "1000" are typed with a decimal comma.
        ' AkaryakitGrubuKartiVeListesi expects them back as 0.835 on the group and 1000 on the
        ' card.
        g.txtad.Text = ad : g.txtkesafet.Text = "0,835" : g.txtkdv.Text = "20" : g.txtmin.Text = "1000"
        g.btnkaydet.PerformClick()
        g.btnkapat.PerformClick()
    End Sub

    ''' <summary>Makes a fuel card through "Stok > Akaryakıt Stokları > Yeni Stok Kartı".</summary>
    Friend Shared Sub AkrKartAc(grup As String, kod As String, ad As String, fiyat As String)
        ' Like EmtKartAc: the group first, then nothing more if the card code already exists.
        ' Every fuel card made here gets a capacity of 20000.
        AkrGrupTanimla(grup)
        If Sayi("SELECT count(*) FROM tbl_akrstk WHERE stk_kod=@p0", kod) > 0 Then Exit Sub
        F.frm_akryeni.Close()
        F.MDI1.cmstok_akYeni.PerformClick()
        Dim fr = F.frm_akryeni
        ' Leaving cmbgrp copies the group's density, VAT and minimum onto the card; the fuel test
        ' checks skesafet and min_miktar for this.
        fr.cmbgrp.Text = grup : Birak(fr.cmbgrp)
        fr.txtkod.Text = kod : fr.txtad.Text = ad : fr.txtkapasite.Text = "20000" : fr.txtsatis1.Text = fiyat
        fr.btnkaydet.PerformClick()
    End Sub

    ''' <summary>A customer/supplier account, made with the program's save_chmst (the account forms are the cari area's).</summary>
    Private Sub CariAc(kod As String, ad As String)
        ' The account is made only once per code. Later calls with another name for the same code
        ' change nothing.
        If Sayi("SELECT count(*) FROM tbl_chmst WHERE ch_kod=@p0", kod) > 0 Then Exit Sub
        ' The save routine is called directly with positional arguments. Only the code and the
        ' name vary; every other argument is a fixed "-" or "0".
        save_chmst("STK", "STK", kod, "-", ad, "-", "-", "0", "0", "0", "0", "0", "0", "-", "0", "0", "0", "Gün", "0",
                   1, 1, 0, 0, 0, 0, 0, "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "-")
    End Sub

    ''' <summary>An active staff card, made with the program's save_prsmst (the staff forms are the personel area's).</summary>
    Private Sub PersonelAc(kod As String, ad As String)
        ' Like CariAc, an existing staff code is kept unchanged.
        If Sayi("SELECT count(*) FROM tbl_prsmst WHERE prs_kod=@p0", kod) > 0 Then Exit Sub
        ' The card gets today's date in both date arguments and the status "Aktif".
        save_prsmst("STK", kod, "-", ad, "-", "-", "-", "-", "-", "-", "-", "-", "-", "-", "1", "1000", "-", "-",
                    Today.ToShortDateString, Today.ToShortDateString, "Aktif", 1, 1, 1, 0, 0, 0, "-", "0")
    End Sub

    ''' <summary>A stock movement slip ("Stok > Stok Hareket Fişi") with one line.</summary>
    Private Sub StokFisi(emtia As Boolean, giris As Boolean, karsi As String, stok As String, miktar As String, fiyat As String, belgeno As String)
        ' A fresh slip form is opened for every slip, so lines from an earlier slip are never
        ' saved again.
        F.frm_stokhrkfis.Close()
        F.MDI1.cmmstokharfis.PerformClick()
        Dim s = F.frm_stokhrkfis
        ' Index 1 means merchandise and index 0 fuel. For cmbislem, index 1 is an entry and index
        ' 0 an exit; the tests find entries in giren and exits in cikan and a lower stock.
        s.cmbstoktur.SelectedIndex = If(emtia, 1, 0)
        s.cmbislem.SelectedIndex = If(giris, 1, 0)
        ' Counter account and stock are both chosen by their displayed name and then left, so the
        ' form resolves each name to its card in the LostFocus handler.
        s.cmbkarsikart.Text = karsi : Birak(s.cmbkarsikart)
        s.txtbelgeno.Text = belgeno
        s.cmbstok.Text = stok : Birak(s.cmbstok)
        s.txtmiktar.Text = miktar
        ' An empty price leaves the unit price box as the form filled it. For an exit the form
        ' proposes the sale price, which StokHareketFisiGirisVeCikis relies on.
        If fiyat <> "" Then s.txtbfiyat.Text = fiyat
        ' btnekle puts the single line onto the slip; btnkaydet then saves the whole slip with the
        ' belgeno given.
        s.btnekle.PerformClick()
        s.btnkaydet.PerformClick()
    End Sub
#End Region

    ''' <summary>
    ''' Fills the card form by hand without leaving the group box, so department, VAT, unit and
    ''' price come from the typed values only. It then reads name, price, group and unit back from
    ''' tbl_emtstk.
    ''' </summary>
    <Fact>
    Public Sub EmtiaStokKartiMenudenAcilirVeKaydedilir()
        EmtGrupTanimla("STK GENEL")
        F.frm_emtyeni.Close()
        F.MDI1.cmstok_emYeni.PerformClick()
        Dim fr = F.frm_emtyeni
        fr.cmbgrp.Text = "STK GENEL" : fr.txtkod.Text = "STK-E001" : fr.txtad.Text = "STK Motor Yağı 1L"
        fr.txtdepartman.Text = "1" : fr.txtkdv.Text = "20" : fr.txtsatis1.Text = "150,50" : fr.cmbbirim.Text = "Adet"
        fr.txtbarkod.Text = "8690001"
        fr.btnkaydet.PerformClick()
        Assert.Equal("STK Motor Yağı 1L", Deger("SELECT stk_ad FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E001"))
        ' "150,50" is typed with a decimal comma and must come back as the number 150.5.
        Assert.Equal(150.5, CDbl(Deger("SELECT satisfiyat1 FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E001")))
        Assert.Equal("STK GENEL", Deger("SELECT emt_grp FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E001"))
        Assert.Equal("Adet", Deger("SELECT birim FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E001"))
    End Sub

    ''' <summary>
    ''' Checks the card-group rules: the card stores the group's grpint and department 2, and saves
    ''' are refused for a missing sale price, a used barcode or a used name. A group with cards is
    ''' kept, and only a card without movements is deleted.
    ''' </summary>
    <Fact>
    Public Sub EmtiaKartiVeGrubuKurallari()
        EmtKartAc("STK KURAL", "STK-E010", "STK Antifriz", "8690010", "90")
        ' The card is linked to its group by the group's grpint, not by the group name alone.
        Assert.Equal(CInt(Deger("SELECT grpint FROM tbl_emtgrp WHERE emt_grp=@p0", "STK KURAL")), CInt(Deger("SELECT grpint FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E010")))
        Assert.Equal(2.0, Sayi("SELECT departman FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E010"))
        Dim fr = F.frm_emtyeni
        ' A required field missing (no sale price) is refused.
        fr.belirle_yeni()
        fr.cmbgrp.Text = "STK KURAL" : Birak(fr.cmbgrp)
        fr.txtkod.Text = "STK-E011" : fr.txtad.Text = "STK Antifriz 2" : fr.txtbarkod.Text = "8690011"
        ' Messages are cleared once here. The two later checks do not clear again, but each looks
        ' for a different text.
        Mesajlar.Clear()
        fr.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Zorunlu Alanları Doldurunuz"))
        ' A barcode or a name already used is refused.
        fr.txtsatis1.Text = "10" : fr.txtbarkod.Text = "8690010"
        fr.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Bu Barkod daha önce kullanılmış"))
        ' The barcode is unique again but the name is STK-E010's, so only the name check can
        ' refuse the save.
        fr.txtbarkod.Text = "8690011" : fr.txtad.Text = "STK Antifriz"
        fr.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Bu Stok Adı daha önce kullanılmış"))
        ' None of the three refused attempts wrote a row for STK-E011.
        Assert.Equal(0.0, Sayi("SELECT count(*) FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E011"))
        ' A group that still has cards is not deleted.
        F.MDI1.cmstoktan_emgrp.PerformClick()
        Dim g = F.frm_tanemtgrp
        Satir(g.lv1, 1, "STK KURAL").Selected = True
        ' Setting Selected does not raise Click, so the protected OnClick is invoked. The group
        ' form's click handler then takes the selected group before cmmsil deletes.
        g.lv1.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g.lv1, {EventArgs.Empty})
        g.cmmsil.PerformClick()
        ' STK KURAL holds exactly one card (STK-E010) at this point, hence "1 Adet".
        Assert.Contains(Mesajlar, Function(m) m.Contains("Grubuna Bağlı 1 Adet Kart Var"))
        Assert.Equal(1.0, Sayi("SELECT count(*) FROM tbl_emtgrp WHERE emt_grp=@p0", "STK KURAL"))
        g.Close()
        ' A card with movements is not deleted; one without is.
        CariAc("STK-C01", "STK Tedarikçi")
        ' An entry slip of 4 at 60 gives STK-E010 its one movement. The deletion below must then
        ' be refused with "1 Adet Hareket mevcut".
        StokFisi(True, True, "STK Tedarikçi", "STK Antifriz", "4", "60", "STK-KR1")
        fr.Close()
        ' The card is loaded by code and name into a newly shown form before the delete menu item
        ' is clicked.
        F.frm_emtyeni.Show() : F.frm_emtyeni.belirle_kartdetay("STK-E010", "STK Antifriz")
        F.frm_emtyeni.cmm_sil.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("1 Adet Hareket mevcut"))
        Assert.Equal(1.0, Sayi("SELECT count(*) FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E010"))
        ' STK-E012 has no movements, so the same delete path removes it from tbl_emtstk.
        EmtKartAc("STK KURAL", "STK-E012", "STK Silinecek", "8690012", "5")
        F.frm_emtyeni.Close()
        F.frm_emtyeni.Show() : F.frm_emtyeni.belirle_kartdetay("STK-E012", "STK Silinecek")
        F.frm_emtyeni.cmm_sil.PerformClick()
        Assert.Equal(0.0, Sayi("SELECT count(*) FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E012"))
    End Sub

    ''' <summary>
    ''' A fuel card takes the group's values and shows in the fuel list with its code in column 1
    ''' and name in column 2.
    ''' </summary>
    <Fact>
    Public Sub AkaryakitGrubuKartiVeListesi()
        AkrKartAc("STK BENZİN", "STK-A001", "STK Kurşunsuz 95", "42,15")
        Assert.Equal(0.835, Sayi("SELECT kesafet FROM tbl_akrgrp WHERE akr_grp=@p0", "STK BENZİN"))
        ' The group's density, VAT and minimum come onto the card when the group box is left.
        Assert.Equal(0.835, Sayi("SELECT skesafet FROM tbl_akrstk WHERE stk_kod=@p0", "STK-A001"))
        Assert.Equal(1000.0, Sayi("SELECT min_miktar FROM tbl_akrstk WHERE stk_kod=@p0", "STK-A001"))
        ' The price typed into txtsatis1 is read back from satisfiyat3.
        Assert.Equal(42.15, Sayi("SELECT satisfiyat3 FROM tbl_akrstk WHERE stk_kod=@p0", "STK-A001"))
        Assert.Equal(CInt(Deger("SELECT grpint FROM tbl_akrgrp WHERE akr_grp=@p0", "STK BENZİN")), CInt(Deger("SELECT grpint FROM tbl_akrstk WHERE stk_kod=@p0", "STK-A001")))
        F.MDI1.cmstok_akLST.PerformClick()
        ' Bekle is called before reading lv1, and only then are the rows looked up.
        Bekle()
        Dim l = F.frm_akrliste
        Assert.NotNull(Satir(l.lv1, 1, "STK-A001"))
        Assert.Equal("STK Kurşunsuz 95", Satir(l.lv1, 1, "STK-A001").SubItems(2).Text)
        l.Close()
    End Sub

    ''' <summary>
    ''' A fuel transfer of 150 L writes an exit on the sender and an entry on the receiver, both
    ''' under the same belgeno. It then rejects a card sent to itself and is fully reversed when
    ''' deleted from the movement history.
    ''' </summary>
    <Fact>
    Public Sub AkaryakitStokTransferiVeGeriAlinmasi()
        AkrKartAc("STK MOTORİN", "STK-A002", "STK Motorin", "44,00")
        AkrKartAc("STK MOTORİN", "STK-A003", "STK Motorin Tank 2", "44,00")
        F.frm_akrstoktrans.Close()
        F.MDI1.cmmsttransfer.PerformClick()
        Dim t = F.frm_akrstoktrans
        t.txtbelgeno.Text = "STK-TR1"
        t.cmbgonstok.Text = "STK Motorin" : Birak(t.cmbgonstok)
        t.cmbalstok.Text = "STK Motorin Tank 2" : Birak(t.cmbalstok)
        t.txtmiktar.Text = "150"
        t.btnkaydet.PerformClick()
        Assert.Equal(150.0, Sayi("SELECT cikan FROM tbl_akrhrk WHERE stk_kod=@p0 AND belgeno=@p1", "STK-A002", "STK-TR1"))
        Assert.Equal(150.0, Sayi("SELECT giren FROM tbl_akrhrk WHERE stk_kod=@p0 AND belgeno=@p1", "STK-A003", "STK-TR1"))
        ' Both cards start at zero, so the sender goes to -150 and the receiver to +150. A
        ' transfer is not refused for lacking stock.
        Assert.Equal(-150.0, Sayi("SELECT miktar_lt FROM tbl_akrstk WHERE stk_kod=@p0", "STK-A002"))
        Assert.Equal(150.0, Sayi("SELECT miktar_lt FROM tbl_akrstk WHERE stk_kod=@p0", "STK-A003"))
        ' The same card on both sides is refused.
        t.xyeniset()
        t.cmbgonstok.Text = "STK Motorin" : Birak(t.cmbgonstok)
        t.cmbalstok.Text = "STK Motorin" : Birak(t.cmbalstok)
        t.txtmiktar.Text = "5"
        Mesajlar.Clear()
        t.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Gönderen ve alan Stok Kartı Aynı"))
        t.Close()
        ' Deleting the transfer from the movement history (through the fuel list) takes both
        ' sides back.
        F.MDI1.cmstok_akLST.PerformClick()
        Dim l = F.frm_akrliste
        ' The history button works on the selected row of the list, here STK-A002, the sending
        ' card.
        Satir(l.lv1, 1, "STK-A002").Selected = True
        l.btnhardok.PerformClick()
        Dim h = F.frm_stokhardok
        ' Column 2 of the history holds the document number and column 7 the kind of movement.
        Dim r = Satir(h.lv1, 2, "STK-TR1")
        Assert.Equal("Stok Transferi", r.SubItems(7).Text)
        r.Selected = True
        ' Deleting the one selected row removes both rows of the transfer and sets both stocks
        ' back from -150 and +150 to 0.
        h.cmmsecsil.PerformClick()
        Assert.Equal(0.0, Sayi("SELECT count(*) FROM tbl_akrhrk WHERE belgeno=@p0", "STK-TR1"))
        Assert.Equal(0.0, Sayi("SELECT miktar_lt FROM tbl_akrstk WHERE stk_kod=@p0", "STK-A002"))
        Assert.Equal(0.0, Sayi("SELECT miktar_lt FROM tbl_akrstk WHERE stk_kod=@p0", "STK-A003"))
        h.Close() : l.Close()
    End Sub

    ''' <summary>
    ''' The receiver is changed to Tank 5 without leaving the box, then saved through the menu item.
    ''' The 40 L must land on STK-A006, what the box shows, and Tank 4 (STK-A005) must stay at 0, so
    ''' the save cannot rest only on the value taken when the box was last left.
    ''' </summary>
    <Fact>
    Public Sub AkaryakitStokTransferiMenudenKaydedilinceGorunenStogaYazilir()
        AkrKartAc("STK MOTORİN", "STK-A004", "STK Motorin Tank 3", "44,00")
        AkrKartAc("STK MOTORİN", "STK-A005", "STK Motorin Tank 4", "44,00")
        AkrKartAc("STK MOTORİN", "STK-A006", "STK Motorin Tank 5", "44,00")
        F.frm_akrstoktrans.Close()
        F.MDI1.cmmsttransfer.PerformClick()
        Dim t = F.frm_akrstoktrans
        t.txtbelgeno.Text = "STK-TR2"
        t.cmbgonstok.Text = "STK Motorin Tank 3" : Birak(t.cmbgonstok)
        t.cmbalstok.Text = "STK Motorin Tank 4" : Birak(t.cmbalstok)
        ' the receiver is changed and the menu item saves while the box still has the focus
        t.cmbalstok.Text = "STK Motorin Tank 5"
        t.txtmiktar.Text = "40"
        t.cmm_kaydet.PerformClick()
        Assert.Equal(40.0, Sayi("SELECT giren FROM tbl_akrhrk WHERE stk_kod=@p0 AND belgeno=@p1", "STK-A006", "STK-TR2"))
        Assert.Equal(0.0, Sayi("SELECT miktar_lt FROM tbl_akrstk WHERE stk_kod=@p0", "STK-A005"))
        t.Close()
    End Sub

    ''' <summary>
    ''' An entry of 12 at 15 raises the shop stock to 12 and credits the supplier 12 × 15 = 180. An
    ''' exit of 2 with no price uses the sale price 25, debiting 2 × 25 = 50 and leaving 10. A slip
    ''' without a counter account is refused and leaves the stock at 10.
    ''' </summary>
    <Fact>
    Public Sub StokHareketFisiGirisVeCikis()
        EmtKartAc("STK GENEL", "STK-E020", "STK Silecek Suyu", "8690020", "25")
        CariAc("STK-C01", "STK Tedarikçi")
        StokFisi(True, True, "STK Tedarikçi", "STK Silecek Suyu", "12", "15", "STK-SH1")
        Assert.Equal(12.0, Sayi("SELECT giren FROM tbl_emthrk WHERE stk_kod=@p0 AND belgeno=@p1", "STK-E020", "STK-SH1"))
        Assert.Equal(12.0, Sayi("SELECT vitrinmiktar FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E020"))
        ' Goods coming in are owed to the supplier.
        Assert.Equal(180.0, Sayi("SELECT alacak FROM tbl_chhrk WHERE ch_kod=@p0 AND belgeno=@p1", "STK-C01", "STK-SH1"))
        StokFisi(True, False, "STK Tedarikçi", "STK Silecek Suyu", "2", "", "STK-SH2")
        Assert.Equal(10.0, Sayi("SELECT vitrinmiktar FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E020"))
        ' The unit price of an exit is proposed from the sale price.
        Assert.Equal(50.0, Sayi("SELECT borc FROM tbl_chhrk WHERE ch_kod=@p0 AND belgeno=@p1", "STK-C01", "STK-SH2"))
        ' Without a counter account nothing is saved.
        F.frm_stokhrkfis.set_yeni()
        F.frm_stokhrkfis.cmbstoktur.SelectedIndex = 1
        F.frm_stokhrkfis.cmbstok.Text = "STK Silecek Suyu" : Birak(F.frm_stokhrkfis.cmbstok)
        F.frm_stokhrkfis.txtmiktar.Text = "1"
        F.frm_stokhrkfis.btnekle.PerformClick()
        Mesajlar.Clear()
        F.frm_stokhrkfis.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Karşı Hesap Seçiniz"))
        Assert.Equal(10.0, Sayi("SELECT vitrinmiktar FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E020"))
        F.frm_stokhrkfis.Close()
    End Sub

    ''' <summary>
    ''' A purchase of 10 at 50 dated yesterday and an exit of 3 at 80 leave 10 − 3 = 7 in the list
    ''' and the history. The history prints through frm_report2, and cost analysis gives the sale
    ''' the purchase price.
    ''' </summary>
    <Fact>
    Public Sub EmtiaListesiHareketDokumuVeMaliyetAnalizi()
        EmtKartAc("STK LİSTE", "STK-E030", "STK Fren Hidroliği", "8690030", "80")
        CariAc("STK-C01", "STK Tedarikçi")
        ' A purchase at 50 (the invoice forms are the fatura area's: its stock row is written with xemthrk).
        xemthrk("STK-E030", Today.AddDays(-1).ToShortDateString, "STK-F1", "Emtia Faturası", "10", "0", "Emtia Faturası", "50", "0", "STK-F1", "50", "80", "0", "Fatura", "STK-F1", "STKF1", "0", "0", 0, 1, True)
        StokFisi(True, False, "STK Tedarikçi", "STK Fren Hidroliği", "3", "80", "STK-SH3")
        F.MDI1.cmstok_emLST.PerformClick()
        Dim l = F.frm_emtliste
        ' Selecting the group's node under the first root node is what fills lv1 with the cards of
        ' STK LİSTE.
        l.tv1.SelectedNode = l.tv1.Nodes(0).Nodes("STK LİSTE")
        Dim r = Satir(l.lv1, 1, "STK-E030")
        Assert.Equal("STK Fren Hidroliği", r.SubItems(2).Text)
        Assert.Equal(7.0, CDbl(r.SubItems(3).Text))
        ' Movement history of the selected card.
        r.Selected = True
        l.cmmhardok.PerformClick()
        Dim h = F.frm_stokhardok
        Assert.NotNull(Satir(h.lv1, 2, "STK-F1"))
        Assert.NotNull(Satir(h.lv1, 2, "STK-SH3"))
        ' The totals row has "Liste Toplamları" in column 3 and the balance in column 6: 10 in − 3
        ' out = 7.
        Assert.Equal(7.0, CDbl(Satir(h.lv1, 3, "Liste Toplamları").SubItems(6).Text))
        h.btnyeni.PerformClick()
        Assert.Equal("hrk_emtstd", F.frm_report2.C1R.ReportName)
        ' Printing copies the card's two movements, the purchase and the exit, into rpr_emthrk for
        ' the report.
        Assert.Equal(2.0, Sayi("SELECT count(*) FROM rpr_emthrk WHERE stk_kod=@p0", "STK-E030"))
        F.frm_report2.Close() : h.Close()
        ' Cost analysis gives the sale the price of the purchase before it and saves cost and profit.
        l.cmmseckamalanal.PerformClick()
        Dim m = F.frm_akrmalanaliz
        ' The one sale row gets the earlier purchase price 50 as its cost in column 4.
        Assert.Equal("50", m.lvs.Items(0).SubItems(4).Text)
        m.btnkaydet.PerformClick()
        Assert.Equal(50.0, Sayi("SELECT guncelalis FROM tbl_emthrk WHERE stk_kod=@p0 AND belgeno=@p1", "STK-E030", "STK-SH3"))
        ' recval is the quantity times the cost: 3 × 50 = 150. sepval is the quantity times the
        ' margin: 3 × (80 − 50) = 90.
        Assert.Equal(150.0, Sayi("SELECT recval FROM tbl_emthrk WHERE stk_kod=@p0 AND belgeno=@p1", "STK-E030", "STK-SH3"))
        Assert.Equal(90.0, Sayi("SELECT sepval FROM tbl_emthrk WHERE stk_kod=@p0 AND belgeno=@p1", "STK-E030", "STK-SH3"))
        l.Close()
    End Sub

    ''' <summary>
    ''' A group price change moves 21,50 onto the card and 21,00 into the fuel price history. A
    ''' barcode price change refuses 15 against a cost of 20 and saves 32,5 to the card and its
    ''' price history.
    ''' </summary>
    <Fact>
    Public Sub FiyatDegisikligiVeBarkodluFiyatDegisikligi()
        AkrKartAc("STK LPG", "STK-A010", "STK Otogaz", "20,00")
        F.frm_stokfidegis.Close()
        F.MDI1.cmmstokfiyatdeg.PerformClick()
        Dim fd = F.frm_stokfidegis
        fd.cmbgrp.Text = "STK LPG"
        ' btndevam loads the group's cards; STK-A010 is the only card of STK LPG, so it is the one
        ' shown.
        fd.btndevam.PerformClick()
        Assert.Equal("STK-A010", fd.lblstkod.Text)
        fd.txtsat1.Text = "21,50" : fd.txtsat2.Text = "21,00"
        fd.btnekle.PerformClick()
        fd.btnkaydet.PerformClick()
        Assert.Equal(21.5, Sayi("SELECT satisfiyat1 FROM tbl_akrstk WHERE stk_kod=@p0", "STK-A010"))
        ' The second sale price is checked in tbl_akrftarih, while the first is checked on the
        ' card itself.
        Assert.Equal(21.0, Sayi("SELECT satis2 FROM tbl_akrftarih WHERE kod=@p0", "STK-A010"))
        fd.Close()
        ' Barcode price change: a price under cost is refused, a higher one is saved.
        EmtKartAc("STK GENEL", "STK-E040", "STK Cam Suyu", "8690040", "30")
        xemthrk("STK-E040", Today.ToShortDateString, "STK-F2", "Emtia Faturası", "5", "0", "Emtia Faturası", "20", "0", "STK-F2", "20", "30", "0", "Fatura", "STK-F2", "STKF2", "0", "0", 0, 1, True)
        ' The purchase row and this price push together give STK-E040 a cost of 20, the value that
        ' the "Maliyet Altı" check compares against.
        push_emtstok_fiyat("STK-E040", True, "20", "0", "0", "20", "STKF2")
        F.frm_emtbarkFiyat.Close()
        F.MDI1.cmmbarkfideg.PerformClick()
        Dim b = F.frm_emtbarkFiyat
        ' Leaving the barcode box looks the card up, so its name must be shown before prices are
        ' typed.
        b.txtbarkod.Text = "8690040" : Birak(b.txtbarkod)
        Assert.Equal("STK Cam Suyu", b.lblurunad.Text)
        b.txtfiyat1.Text = "15" : b.txtfiyat2.Text = "15"
        Mesajlar.Clear()
        b.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Maliyet Altı"))
        b.txtfiyat1.Text = "32,5" : b.txtfiyat2.Text = "31"
        b.btnkaydet.PerformClick()
        Assert.Equal(32.5, Sayi("SELECT satisfiyat1 FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E040"))
        ' max is used because the price history can hold more than one row for the card; the
        ' highest must be the new 32.5.
        Assert.Equal(32.5, Sayi("SELECT max(satis1) FROM tbl_emtftarih WHERE kod=@p0", "STK-E040"))
        b.Close()
    End Sub

    ''' <summary>
    ''' A depot transfer of 4 from depot 1 to depot 2 gives -4 and +4 and leaves the shop stock at
    ''' 0. A transfer between the same depot is refused. Deleting it from the list removes its
    ''' header, its movements and the depot quantities.
    ''' </summary>
    <Fact>
    Public Sub DepoTransferiListesiVeSilinmesi()
        EmtKartAc("STK GENEL", "STK-E050", "STK Yağ Filtresi", "8690050", "120")
        PersonelAc("STK-P01", "STK Depocu")
        F.frm_emtdepotran.Close()
        F.MDI1.cmmyenideptrans.PerformClick()
        Dim d = F.frm_emtdepotran
        d.txtbelgeno.Text = "STK-DT1"
        d.cmbprs.Text = "STK Depocu"
        d.cmbdepogon.Text = "1" : d.cmbdepoal.Text = "2"
        ' The card is found by barcode when the box is left; adding the line before that would
        ' have no card.
        d.txtbarkod.Text = "8690050" : Birak(d.txtbarkod)
        d.txtmiktar.Text = "4"
        d.btnekle.PerformClick()
        d.btnkaydet.PerformClick()
        Assert.Equal("STK Depocu", Deger("SELECT prsad FROM tbl_emtdptrn WHERE belgeno=@p0", "STK-DT1"))
        ' The card had no stock, so depot 1 goes to -4; the transfer is not refused for lacking
        ' depot stock.
        Assert.Equal(-4.0, Sayi("SELECT depo1 FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E050"))
        Assert.Equal(4.0, Sayi("SELECT depo2 FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E050"))
        Assert.Equal(0.0, Sayi("SELECT vitrinmiktar FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E050"))
        ' The same depot on both sides is refused.
        d.xyeniset()
        ' Depot 3 on both sides is refused on save, after the line has already been added.
        d.cmbdepogon.Text = "3" : d.cmbdepoal.Text = "3"
        d.txtbarkod.Text = "8690050" : Birak(d.txtbarkod)
        d.txtmiktar.Text = "1"
        d.btnekle.PerformClick()
        Mesajlar.Clear()
        d.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Gönderen ve Alan Depo Aynı Olamaz"))
        d.Close()
        ' The list shows the transfer; deleting it takes the depot movements back.
        F.MDI1.cmmendptrnliste.PerformClick()
        Dim l = F.frm_emtdepotrlist
        Dim r = Satir(l.lv1, 1, "STK-DT1")
        r.Selected = True
        ' Invoking OnClick raises the list's Click so the detail list is filled for the selected
        ' transfer. It shows 2 rows for the single line moved.
        l.lv1.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(l.lv1, {EventArgs.Empty})
        Assert.Equal(2, l.lvidetay.Items.Count)
        ' Button1 deletes the selected transfer; after it depo2 is back from 4 to 0.
        l.Button1.PerformClick()
        Assert.Equal(0.0, Sayi("SELECT count(*) FROM tbl_emtdptrn WHERE belgeno=@p0", "STK-DT1"))
        Assert.Equal(0.0, Sayi("SELECT count(*) FROM tbl_emthrk WHERE belgeno=@p0", "STK-DT1"))
        Assert.Equal(0.0, Sayi("SELECT depo2 FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E050"))
        l.Close()
    End Sub

    ''' <summary>
    ''' A count of the STK SAYIM group expects 10, the slip's entry. A barcode count of 8 gives a
    ''' difference of 2, and a list count of 7 gives 3. Accepting sets the stock to 7, writes an
    ''' exit of 3 and charges the staff member. Taking it back returns 10, "Devam" and no staff
    ''' movements.
    ''' </summary>
    <Fact>
    Public Sub SayimBaslatilirSayilirKabulEdilirVeGeriAlinir()
        EmtKartAc("STK SAYIM", "STK-E060", "STK Buji", "8690060", "40")
        CariAc("STK-C01", "STK Tedarikçi")
        PersonelAc("STK-P01", "STK Depocu")
        StokFisi(True, True, "STK Tedarikçi", "STK Buji", "10", "25", "STK-SH6")
        F.MDI1.cmmemtsay.PerformClick()
        Dim l = F.frm_emtsayimliste
        l.btnyeni.PerformClick()
        Dim y = F.frm_emtsayimyeni
        ' Only the STK SAYIM group is ticked, so the count holds only this test's card even when
        ' other groups exist.
        For Each i As ListViewItem In y.lvgrp.Items
            i.Checked = (i.Text = "STK SAYIM")
        Next
        y.txtaciklama.Text = "STK Buji sayımı"
        y.btnkaydet.PerformClick()
        ' The count number is read back by its description, which must be unique between tests.
        Dim no = CStr(Deger("SELECT sayimno FROM tbl_emtsymmst WHERE aciklama=@p0", "STK Buji sayımı"))
        Assert.Equal(10.0, Sayi("SELECT vmiktar FROM tbl_emtsymdet WHERE sayimno=@p0 AND kod=@p1", no, "STK-E060"))
        ' The count sheet prints through frm_report2.
        Dim r = Satir(l.lv1, 2, "STK Buji sayımı")
        r.Selected = True
        l.cmmsaysablon.PerformClick()
        Assert.Equal("emt_sayimsablon1", F.frm_report2.C1R.ReportName)
        ' The count sheet is filtered to this count's number alone.
        Assert.Equal("sayimno ='" & no & "'", F.frm_report2.C1R.DataSource.Filter)
        F.frm_report2.Close()
        ' Open the count from the list and count its group.
        l.btndetay.PerformClick()
        ' The count's first and only group is selected before btnyeni opens the counting form on
        ' it.
        y.lvgrp.Items(0).Selected = True
        y.btnyeni.PerformClick()
        Dim d = F.frm_emtsayimdevam
        Assert.Equal("STK-E060", d.lblstokkod.Text)
        ' Counting by barcode writes the line at once.
        d.btnbarkoku.PerformClick()
        d.txtbabarkod.Text = "8690060" : d.txtbabul.PerformClick()
        Assert.Equal("STK Buji", d.lblba_stokad.Text)
        d.txtbasimdi.Text = "8" : Birak(d.txtbasimdi)
        d.btn_bakaydet.PerformClick()
        ' The difference is expected minus counted: 10 − 8 = 2, written as soon as the barcode
        ' line is saved.
        Assert.Equal(2.0, Sayi("SELECT fark FROM tbl_emtsymdet WHERE sayimno=@p0 AND kod=@p1", no, "STK-E060"))
        d.btnba_gizle.PerformClick()
        ' Counting in the list: 7 found.
        d.txtsayilan.Text = "7" : Birak(d.txtsayilan)
        d.btnekle.PerformClick()
        d.btnkaydet.PerformClick()
        Assert.Equal(3.0, Sayi("SELECT fark FROM tbl_emtsymdet WHERE sayimno=@p0 AND kod=@p1", no, "STK-E060"))
        Assert.Equal("Tamamlandı", y.lvgrp.Items(0).SubItems(3).Text)
        ' Accept it and charge the shortage to the staff member.
        y.btnkaydet.PerformClick()
        y.cmbaftur.SelectedIndex = 1
        y.btndevam.PerformClick()
        For Each i As ListViewItem In y.lvpl.Items
            i.Checked = (i.Text = "STK Depocu")
        Next
        y.Button4.PerformClick()
        Assert.Equal("Bitti", Deger("SELECT durum FROM tbl_emtsymmst WHERE sayimno=@p0", no))
        Assert.Equal(7.0, Sayi("SELECT vitrinmiktar FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E060"))
        ' The shortage is stored as an exit of 3 whose karsikod is the count number, which lets
        ' the take-back find it.
        Assert.Equal(3.0, Sayi("SELECT cikan FROM tbl_emthrk WHERE stk_kod=@p0 AND karsikod=@p1", "STK-E060", no))
        Assert.True(Sayi("SELECT count(*) FROM tbl_prshrk WHERE prs_kod=@p0 AND karsikod=@p1", "STK-P01", no) > 0)
        ' A finished count is not deleted; taking it back returns the stock and the status.
        r = Satir(l.lv1, 2, "STK Buji sayımı")
        r.Selected = True
        Mesajlar.Clear()
        l.cmsecsill.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Kapalı (Biten) Sayım Silinemez"))
        l.btndetay.PerformClick()
        ' The count is reopened through btndetay and taken back from the form that opens, not from
        ' y.
        F.frm_emtsayimyeni.cmsayimgeri.PerformClick()
        Assert.Equal(10.0, Sayi("SELECT vitrinmiktar FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E060"))
        Assert.Equal("Devam", Deger("SELECT durum FROM tbl_emtsymmst WHERE sayimno=@p0", no))
        Assert.Equal(0.0, Sayi("SELECT count(*) FROM tbl_prshrk WHERE karsikod=@p0", no))
        l.Close()
    End Sub

    ''' <summary>
    ''' One line is counted in the list (7) and not saved, the other by barcode (4). Saving the
    ''' counting form must keep both, and mark the barcode line counted with dsayim 1.
    ''' </summary>
    <Fact>
    Public Sub SayimdaBarkodlaSayilanSatirIsaretlenir_ListedeGirilenSayimKorunur()
        EmtKartAc("STK SAYIM2", "STK-E071", "STK Akü Suyu", "8690071", "60")
        EmtKartAc("STK SAYIM2", "STK-E072", "STK Zincir", "8690072", "90")
        F.MDI1.cmmemtsay.PerformClick()
        Dim l = F.frm_emtsayimliste
        l.btnyeni.PerformClick()
        Dim y = F.frm_emtsayimyeni
        For Each i As ListViewItem In y.lvgrp.Items
            i.Checked = (i.Text = "STK SAYIM2")
        Next
        y.txtaciklama.Text = "STK iki kalem sayımı"
        y.btnkaydet.PerformClick()
        Dim no = CStr(Deger("SELECT sayimno FROM tbl_emtsymmst WHERE aciklama=@p0", "STK iki kalem sayımı"))
        Satir(l.lv1, 2, "STK iki kalem sayımı").Selected = True
        l.btndetay.PerformClick()
        y = F.frm_emtsayimyeni
        y.lvgrp.Items(0).Selected = True
        y.btnyeni.PerformClick()
        Dim d = F.frm_emtsayimdevam
        ' Akü Suyu counted in the list (not saved yet), Zincir by barcode.
        Assert.Equal("STK-E071", d.lblstokkod.Text)
        ' The first card of the group is shown first, so the list count goes to STK-E071.
        d.txtsayilan.Text = "7" : Birak(d.txtsayilan)
        d.btnekle.PerformClick()
        d.btnbarkoku.PerformClick()
        d.txtbabarkod.Text = "8690072" : d.txtbabul.PerformClick()
        d.txtbasimdi.Text = "4" : Birak(d.txtbasimdi)
        d.btn_bakaydet.PerformClick()
        d.btnba_gizle.PerformClick()
        d.btnkaydet.PerformClick()
        ' The list value 7 survives the barcode save done before it and the final save.
        Assert.Equal(7.0, Sayi("SELECT vsayim FROM tbl_emtsymdet WHERE sayimno=@p0 AND kod=@p1", no, "STK-E071"))
        Assert.Equal(4.0, Sayi("SELECT vsayim FROM tbl_emtsymdet WHERE sayimno=@p0 AND kod=@p1", no, "STK-E072"))
        ' The barcode count is stored as counted, so a reopened group shows it counted too.
        Assert.Equal(1.0, Sayi("SELECT dsayim FROM tbl_emtsymdet WHERE sayimno=@p0 AND kod=@p1", no, "STK-E072"))
        Assert.Equal("Tamamlandı", y.lvgrp.Items(0).SubItems(3).Text)
        d.Close() : y.Close() : l.Close()
    End Sub

    ''' <summary>Each report menu loads its layout into frm_report3 with the filter the job needs; the record
    ''' source of these layouts is kept in the layout files themselves.</summary>
    Private Sub RaporMenuleri(menuler() As ToolStripMenuItem, raporlar() As String, dosyalar() As String, filtreler() As String)
        ' The four arrays are read by the same index as menuler, so each must be at least as long.
        ' The report file path, the filter and the connection string of MDI1.Labelcon are checked
        ' for each menu, and the preview text must carry "Rapor: " and the name. frm_report3 is
        ' reused for every menu and closed once at the end.
        For i = 0 To menuler.Length - 1
            menuler(i).PerformClick()
            Dim r = F.frm_report3.C1R
            Assert.Equal(raporlar(i), r.ReportName)
            Assert.Equal("c:\Zeta\IXVOZA\REP\" & dosyalar(i), r.FileName)
            Assert.Equal(filtreler(i), r.DataSource.Filter)
            Assert.Equal(F.MDI1.Labelcon.Text, r.DataSource.ConnectionString)
            Assert.Contains("Rapor: " & raporlar(i), F.frm_report3.C1PrintPreviewControl1.Document.ToString())
        Next
        F.frm_report3.Close()
    End Sub

    <Fact>
    Public Sub AkaryakitStokRaporlari()
        ' Six fuel report menus. Only the fuel price history report (akr_ftarih) is filtered, to
        ' rows with a purchase price, and only hrk_akardnm uses Extre1.XML.
        RaporMenuleri({F.MDI1.cmrpakr_1lst, F.MDI1.cmrpakr_2gsd, F.MDI1.cmrpakr_3gsatg, F.MDI1.cmrpakr_4gsatg, F.MDI1.cmrpakr_7gsatg, F.MDI1.cmrpakr_8gsatg},
                      {"lst_akaryakit", "akr_guncelstokdeger2", "akr_guncelstokdeger1", "hrk_akardnm", "akr_ftarih", "akr_terarikci"},
                      {"RPRT1.XML", "RPRT1.XML", "RPRT1.XML", "Extre1.XML", "RPRT1.XML", "RPRT1.XML"},
                      {"", "", "", "", "alis <> 0", ""})
    End Sub

    <Fact>
    Public Sub EmtiaStokRaporlari()
        ' Eight merchandise report menus, all on RPRT1.XML. Only the order list is filtered, to
        ' cards whose shop stock is below their minimum.
        RaporMenuleri({F.MDI1.cmmrapem_01, F.MDI1.cmmrapem_02, F.MDI1.cmmrapem_03, F.MDI1.cmmrapem_04, F.MDI1.cmmrapem_05, F.MDI1.cmmrapem_07, F.MDI1.cmmrapem_08, F.MDI1.cmmrapem_09},
                      {"lst_emtia", "lst_emtia1", "emt_guncelstokdeger1", "emt_guncelstokdeger3", "emt_siparisliste", "emt_sayimsablon", "emt_ftarih", "emt_terarikci"},
                      {"RPRT1.XML", "RPRT1.XML", "RPRT1.XML", "RPRT1.XML", "RPRT1.XML", "RPRT1.XML", "RPRT1.XML", "RPRT1.XML"},
                      {"", "", "", "", "vitrinmiktar < min_miktar", "", "", ""})
    End Sub

    ''' <summary>
    ''' A purchase of 1000 L at 40, a shift sale of 400 L at 50 and 100 L of surplus give an average
    ''' cost of 40000 / 1100 = 36,364. The profit per litre is 50 − 36,364 = 13,636. The list is
    ''' then exported and the exported file is read back.
    ''' </summary>
    <Fact>
    Public Sub AylikKarAnaliziVeExcel()
        AkrKartAc("STK KARANALİZ", "STK-A020", "STK Euro Dizel", "50,00")
        CariAc("STK-C01", "STK Tedarikçi")
        ' A purchase of 1000 L at 40 this month (its invoice form is the fatura area's: its stock row
        ' is written with xakarhrk), a shift sale of 400 L at 50, and 100 L of surplus taken in.
        Dim grp = CInt(Deger("SELECT grpint FROM tbl_akrgrp WHERE akr_grp=@p0", "STK KARANALİZ"))
        xakarhrk("STK-A020", Today.ToShortDateString, "STK-F3", "Akaryakıt Faturası", "1000", "0", "Akaryakıt Faturası", "40", "0", "STK-F3", "40", "50", "0", "Fatura", "STK-F3", "STKF3", "0", grp, True, conS)
        xakarhrk("STK-A020", Today.ToShortDateString, "STK-V1", "Vardiya", "0", "400", "Vardiya", "50", "1", "0", "40", "50", "0", "Vardiya", "STK-V1", "STKV1", "0", grp, True, conS)
        ' A fuel entry slip at price 0 is what the analysis shows as "Mal Fazlası". It adds 100 L
        ' to the litres without adding cost.
        StokFisi(False, True, "STK Tedarikçi", "STK Euro Dizel", "100", "0", "STK-SH7")
        F.MDI1.cmrpakr_5gsatg.PerformClick()
        Dim k = F.frm_akrkaranal
        k.cmbgrp.Text = "STK KARANALİZ"
        k.btnhazirla.PerformClick()
        ' Figures are formatted with a dot for thousands and a comma for decimals, so 1000 shows
        ' as "1.000,00".
        Assert.Equal("1.000,00", Satir(k.lv1, 1, "Ara Toplam").SubItems(2).Text)
        Assert.Equal("100,00", Satir(k.lv1, 1, "Mal Fazlası").SubItems(2).Text)
        ' 40.000 over 1.100 L gives an average cost of 36,364; 400 L sold at 50.
        Assert.Equal("36,364", Satir(k.lv1, 1, "Alışlar Toplam").SubItems(4).Text)
        Assert.Equal("400,00", Satir(k.lv1, 1, "Vardiya Satışları").SubItems(2).Text)
        ' The last row holds the profit per litre in column 3: 50 − 36,364 = 13,636.
        Assert.Equal("13,636", k.lv1.Items(k.lv1.Items.Count - 1).SubItems(3).Text)
        ' "Excel'e Aktar" writes the list through Excel.Application.
        ComStandIn.Workbook.SonDosya = Nothing
        k.btnyazdir.PerformClick()
        ' Polls every 100 ms for at most five seconds. If no file appears, SonDosya stays Nothing
        ' and reading it fails the test.
        Dim bitis = Now.AddSeconds(5)
        Do While ComStandIn.Workbook.SonDosya Is Nothing AndAlso Now < bitis
            Bekle(100)
        Loop
        Dim csv = IO.File.ReadAllText(ComStandIn.Workbook.SonDosya)
        Assert.Contains("Vardiya Satışları", csv)
        Assert.Contains("36,364", csv)
        k.Close()
    End Sub
End Class
