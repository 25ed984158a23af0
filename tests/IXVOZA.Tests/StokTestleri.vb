Public Class StokTestleri
    Public Sub New()
        Hazirla()
    End Sub

    <Fact>
    Public Sub EmtiaStokKartiMenudenAcilirVeKaydedilir()
        F.MDI1.cmstok_emYeni.PerformClick()
        Dim fr = F.frm_emtyeni
        fr.cmbgrp.Text = "GENEL" : fr.txtkod.Text = "E001" : fr.txtad.Text = "Motor Yağı 1L"
        fr.txtdepartman.Text = "1" : fr.txtkdv.Text = "20" : fr.txtsatis1.Text = "150,50" : fr.cmbbirim.Text = "Adet"
        fr.txtbarkod.Text = "8690001"
        fr.btnkaydet.PerformClick()
        Assert.Equal("Motor Yağı 1L", Deger("SELECT stk_ad FROM tbl_emtstk WHERE stk_kod=@p0", "E001"))
        Assert.Equal(150.5, CDbl(Deger("SELECT satisfiyat1 FROM tbl_emtstk WHERE stk_kod=@p0", "E001")))
    End Sub
End Class
