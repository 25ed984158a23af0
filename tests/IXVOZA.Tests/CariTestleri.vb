Public Class CariTestleri
    Public Sub New()
        Hazirla()
    End Sub

    ' --- helpers: preconditions made through the program's own forms ---

    Private Shared Sub ChGrupYap(grp As String)
        If CInt(Deger("SELECT count(*) FROM tbl_chgrp WHERE ch_grp=@p0", grp)) > 0 Then Exit Sub
        F.MDI1.cmch_tanmsgrp.PerformClick()
        Dim fr = F.frm_tanchgrp
        fr.btnyeni.PerformClick()
        fr.txtad.Text = grp : fr.txtlmtvfis.Text = "1000" : fr.txtlmtch.Text = "5000"
        fr.txtislmvfis.Text = "500" : fr.txtislmch.Text = "2000"
        fr.btnkaydet.PerformClick()
        fr.Close()
    End Sub

    Private Shared Sub ChSinifYap(grp As String, snf As String)
        ChGrupYap(grp)
        If CInt(Deger("SELECT count(*) FROM tbl_chsnf WHERE ch_grp=@p0 AND ch_snf=@p1", grp, snf)) > 0 Then Exit Sub
        F.MDI1.cmch_tanmssnf.PerformClick()
        Dim fr = F.frm_tanchsnf
        fr.btnyeni.PerformClick()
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
        fr.cmbgrp.Text = grp : Olay(fr, "cmbgrp_LostFocus")
        fr.cmbsnf.Text = snf : Olay(fr, "cmbsnf_LostFocus")
        fr.txtkod.Text = kod : fr.txtad.Text = ad : fr.txtgsm.Text = "05321112233"
        Mesajlar.Clear()
        fr.btnkaydet.PerformClick()
        Yaz("kart.txt", kod & ": " & String.Join(" / ", Mesajlar) & " | " & F.MDI1.tlmesaj.Text & " durum=" & fr.lbldurum.Text)
        fr.Close()
    End Sub

    ''' <summary>Raises a control event that PerformClick can't (LostFocus, KeyPress, …) by calling the form's handler.</summary>
    Friend Shared Sub Olay(fr As Object, isim As String, Optional e As EventArgs = Nothing)
        Dim m = fr.GetType().GetMethod(isim, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        m.Invoke(fr, New Object() {fr, If(e, EventArgs.Empty)})
    End Sub

    Private Shared Sub Yaz(dosya As String, metin As String)
        IO.File.AppendAllText("/tmp/cari/" & dosya, metin & vbLf)
    End Sub

    ' --- definitions and cards ---

    <Fact>
    Public Sub GrupSinifVeKartFormlardanKaydedilir()
        ChKartYap("CR001", "CR MÜŞTERİ BİR")
        Assert.Equal(1000.0, CDbl(Deger("SELECT vfislimit FROM tbl_chgrp WHERE ch_grp=@p0", "CRGRUP")))
        Assert.Equal("ANKARA", Deger("SELECT il FROM tbl_chsnf WHERE ch_snf=@p0", "CRSINIF"))
        Assert.Equal("CR MÜŞTERİ BİR", Deger("SELECT ch_ad FROM tbl_chmst WHERE ch_kod=@p0", "CR001"))
        Assert.Equal("CRGRUP", Deger("SELECT ch_grp FROM tbl_chmst WHERE ch_kod=@p0", "CR001"))
        Assert.Equal(5000.0, CDbl(Deger("SELECT chlimit FROM tbl_chmst WHERE ch_kod=@p0", "CR001")))
    End Sub

    <Fact>
    Public Sub KartZorunluAlanVeAyniAdReddedilir()
        ChKartYap("CR002", "CR MÜŞTERİ İKİ")
        F.MDI1.cmms_yeni.PerformClick()
        Dim fr = F.frm_chyeni
        Mesajlar.Clear()
        fr.txtkod.Text = "CR003" : fr.txtad.Text = "CR EKSİK"
        fr.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Zorunlu Alanları"))
        fr.cmbgrp.Text = "CRGRUP" : Olay(fr, "cmbgrp_LostFocus") : fr.cmbsnf.Text = "CRSINIF" : Olay(fr, "cmbsnf_LostFocus")
        fr.txtkod.Text = "C" : fr.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("Geçersiz Kod"))
        fr.txtkod.Text = "CR003" : fr.txtad.Text = "CR MÜŞTERİ İKİ"
        fr.btnkaydet.PerformClick()
        Assert.Contains(Mesajlar, Function(m) m.Contains("daha önce kullanılmış"))
        Assert.Equal(0, CInt(Deger("SELECT count(*) FROM tbl_chmst WHERE ch_kod=@p0", "CR003")))
        fr.Close()
    End Sub

    <Fact>
    Public Sub ListeKartlariGosterir()
        ChKartYap("CR004", "CR LİSTE DÖRT")
        F.MDI1.cmms_liste.PerformClick()
        Dim fr = F.frm_chliste
        Bekle()
        Dim adlar = fr.lv1.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToList()
        Yaz("liste.txt", String.Join(vbLf, adlar))
        Assert.Contains(adlar, Function(a) a.Contains("CR LİSTE DÖRT"))
    End Sub
End Class
