''' <summary>
''' The report menus: a report opened from its menu lists the company's rows, read by the record source
''' of its layout file (src/REP) and narrowed by the code's filter, in the preview. Codes and names of
''' this area start with "RP".
''' </summary>
Public Class RaporTestleri
    Public Sub New()
        Hazirla("rapor")
    End Sub

    ''' <summary>The preview's line that holds the text (one row of the report).</summary>
    Private Function OnizlemeSatiri(metin As String) As String
        Return F.frm_report3.C1PrintPreviewControl1.PreviewPane.Text.Split(ControlChars.Lf).FirstOrDefault(Function(s) s.Contains(metin))
    End Function

    <Fact>
    Public Sub AkaryakitListesiMenudenAcilirKartinSatiriniGosterir()
        StokTestleri.AkrKartAc("RP BENZİN", "RP-A001", "RP Kurşunsuz 95", "42,15")
        F.frm_akryeni.Close()
        F.MDI1.cmrpakr_1lst.PerformClick()
        Assert.Equal("lst_akaryakit", F.frm_report3.C1R.ReportName)
        Assert.Contains("RP Kurşunsuz 95", OnizlemeSatiri("RP-A001"))
        F.frm_report3.Close()
    End Sub

    <Fact>
    Public Sub SiparisListesiYalnizVitrinMiktariMinimumunAltindaOlanlariGosterir()
        ' a new card has nothing on display: below a minimum of 5, not below a minimum of 0
        StokTestleri.EmtKartAc("RP GENEL", "RP-E001", "RP Antifriz", "8690101", "10", "5")
        StokTestleri.EmtKartAc("RP GENEL", "RP-E002", "RP Silecek", "8690102", "10", "0")
        F.frm_emtyeni.Close()
        F.MDI1.cmmrapem_05.PerformClick()
        Assert.Equal("emt_siparisliste", F.frm_report3.C1R.ReportName)
        Assert.Contains("RP Antifriz", OnizlemeSatiri("RP-E001"))
        Assert.Null(OnizlemeSatiri("RP-E002"))
        F.frm_report3.Close()
    End Sub
End Class
