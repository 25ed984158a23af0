Public Class StokTestleri
    Public Sub New()
        Hazirla()
    End Sub

    ''' <summary>Defines a merchandise group through "Stok > Tanımlar > Emtia Stok Grupları".</summary>
    Private Sub EmtGrupTanimla(ad As String)
        If CInt(Deger("SELECT count(*) FROM tbl_emtgrp WHERE emt_grp=@p0", ad)) > 0 Then Exit Sub
        F.MDI1.cmstoktan_emgrp.PerformClick()
        Dim g = F.frm_tanemtgrp
        g.btnyeni.PerformClick()
        g.txtad.Text = ad : g.txtdepart.Text = "2" : g.txtkdv.Text = "20" : g.txtmin.Text = "5"
        g.btnkaydet.PerformClick()
        g.Close()
    End Sub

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
        Assert.Equal(150.5, CDbl(Deger("SELECT satisfiyat1 FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E001")))
        Assert.Equal("STK GENEL", Deger("SELECT emt_grp FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E001"))
        Assert.Equal("Adet", Deger("SELECT birim FROM tbl_emtstk WHERE stk_kod=@p0", "STK-E001"))
    End Sub
End Class
