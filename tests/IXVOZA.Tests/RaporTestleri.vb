''' <summary>
''' The report menus: a report opened from its menu lists the company's rows, read by the record source
''' of its layout file (src/REP) and narrowed by the code's filter, in the preview. Codes and names of
''' this area start with "RP".
''' </summary>
Public Class RaporTestleri
    Public Sub New()
        Hazirla("rapor")
    End Sub

    ''' <summary>Leaves a control as the user does with Tab (its LostFocus handler runs).</summary>
    Private Sub Birak(c As Control)
        c.GetType().GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The preview's line that holds the text (one row of the report).</summary>
    Private Function OnizlemeSatiri(metin As String) As String
        Return F.frm_report3.C1PrintPreviewControl1.PreviewPane.Text.Split(ControlChars.Lf).FirstOrDefault(Function(s) s.Contains(metin))
    End Function

    ''' <summary>Makes a merchandise card through "Stok > Emtia Stokları > Yeni Stok Kartı" with its minimum quantity.</summary>
    Private Sub EmtKartAc(kod As String, ad As String, barkod As String, minimum As String)
        F.frm_emtyeni.Close()
        F.MDI1.cmstok_emYeni.PerformClick()
        Dim fr = F.frm_emtyeni
        fr.cmbgrp.Text = "RP GENEL" : Birak(fr.cmbgrp)
        fr.txtkod.Text = kod : fr.txtad.Text = ad : fr.cmbbirim.Text = "Adet" : fr.txtbarkod.Text = barkod : fr.txtsatis1.Text = "10"
        fr.txtminmik.Text = minimum
        fr.btnkaydet.PerformClick()
        fr.Close()
    End Sub

    <Fact>
    Public Sub AkaryakitListesiMenudenAcilirKartinSatiriniGosterir()
        F.MDI1.cmstoktan_akgrp.PerformClick()
        Dim g = F.frm_tanaktgrp
        g.btnyeni.PerformClick()
        g.txtad.Text = "RP BENZİN" : g.txtkesafet.Text = "0,835" : g.txtkdv.Text = "20" : g.txtmin.Text = "1000"
        g.btnkaydet.PerformClick()
        g.btnkapat.PerformClick()
        F.MDI1.cmstok_akYeni.PerformClick()
        Dim fr = F.frm_akryeni
        fr.cmbgrp.Text = "RP BENZİN" : Birak(fr.cmbgrp)
        fr.txtkod.Text = "RP-A001" : fr.txtad.Text = "RP Kurşunsuz 95" : fr.txtkapasite.Text = "20000" : fr.txtsatis1.Text = "42,15"
        fr.btnkaydet.PerformClick()
        fr.Close()
        F.MDI1.cmrpakr_1lst.PerformClick()
        Assert.Equal("lst_akaryakit", F.frm_report3.C1R.ReportName)
        Assert.Contains("RP Kurşunsuz 95", OnizlemeSatiri("RP-A001"))
        F.frm_report3.Close()
    End Sub

    <Fact>
    Public Sub SiparisListesiYalnizVitrinMiktariMinimumunAltindaOlanlariGosterir()
        F.MDI1.cmstoktan_emgrp.PerformClick()
        Dim g = F.frm_tanemtgrp
        g.btnyeni.PerformClick()
        g.txtad.Text = "RP GENEL" : g.txtdepart.Text = "2" : g.txtkdv.Text = "20" : g.txtmin.Text = "5"
        g.btnkaydet.PerformClick()
        g.Close()
        ' a new card has nothing on display: below a minimum of 5, not below a minimum of 0
        EmtKartAc("RP-E001", "RP Antifriz", "8690101", "5")
        EmtKartAc("RP-E002", "RP Silecek", "8690102", "0")
        F.MDI1.cmmrapem_05.PerformClick()
        Assert.Equal("emt_siparisliste", F.frm_report3.C1R.ReportName)
        Assert.Contains("RP Antifriz", OnizlemeSatiri("RP-E001"))
        Assert.Null(OnizlemeSatiri("RP-E002"))
        F.frm_report3.Close()
    End Sub
End Class
