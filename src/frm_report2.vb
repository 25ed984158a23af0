''' <summary>
''' Report viewer for statements, receipts and slips, beside frm_report3. Every public routine
''' follows frm_report3's order: load a layout from an XML file into C1R (Load replaces the whole
''' definition, so everything else comes after it), fill the title labels, point the data source
''' at the connection string held on MDI1 (Labelcon), give it the record source and the filter
''' that the caller's arguments call for, then hand C1R.Document to the preview control.
''' A report's record source takes no parameters, so values go into the filter as quoted literals
''' through filtremetin, the way frm_report3 builds its filters.
''' Statements read the rpr_ tables that the calling form has just filled from its list
''' (lis_siliver, then save_rpr…); receipts and slips read the posted rows by their document id.
''' </summary>
Public Class frm_report2
    ''' <summary>The folder of the layout files, as frm_report3 uses it.</summary>
    Private Const rapklasor As String = "c:\Zeta\IXVOZA\REP\"

    Private Sub frm_report2_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        xmesaj("Rapor", "Çıkış Yapıldı.", False)
        Try
            C1R.Clear()
            C1R.Dispose()
        Catch ex As Exception
        End Try

        Try
            C1PrintPreviewControl1.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frm_report2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then Me.Close()
    End Sub

    Private Sub frm_report2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        xmesaj("Rapor", "Hazırlanıyor..", False)
        Application.DoEvents()
    End Sub

    Private Sub C1R_StartPage(ByVal sender As Object, ByVal e As C1.Win.C1Report.ReportEventArgs) Handles C1R.StartPage
        lblrapmesaj.Text = "Rapor Hazırlanıyor.."
    End Sub

    Private Sub C1R_EndPage(ByVal sender As Object, ByVal e As C1.Win.C1Report.ReportEventArgs) Handles C1R.EndPage
        lblrapmesaj.Text = "Hazırlanan Sayfa" & e.Page
    End Sub

    Private Sub C1R_EndReport(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1R.EndReport
        lblrapmesaj.Text = "Rapor Hazır"
        xmesaj("Rapor", "Hazır.", False)
    End Sub

    Private Sub C1PrintPreviewControl1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles C1PrintPreviewControl1.KeyPress
        If e.KeyChar = Chr(27) Then Me.Close()
    End Sub

#Region "Ekstreler"
    ''' <summary>
    ''' Customer account statement from rpr_chhrk (filled by frm_chhardok.rapokaydet), with the
    ''' stock lines of each document from rpr_chhdt in the detail subreport.
    ''' stokdetay_ False, plaka_ False: standard statement (hrk_chstd1);
    ''' stokdetay_ True, plaka_ False: with the stock lines (hrk_chstd2);
    ''' plaka_ True: grouped by vehicle plate, with the stock lines (hrk_chstd3).
    ''' </summary>
    Public Sub extreCHnorm(ByVal chkod_ As String, ByVal chad_ As String, ByVal stokdetay_ As Boolean, ByVal plaka_ As Boolean)
        Try
            If plaka_ = True Then
                C1R.Load(rapklasor & "EXTRE1.XML", "hrk_chstd3")
            ElseIf stokdetay_ = True Then
                C1R.Load(rapklasor & "EXTRE1.XML", "hrk_chstd2")
            Else
                C1R.Load(rapklasor & "EXTRE1.XML", "hrk_chstd1")
            End If
            C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            C1R.Fields("Labelkod").Text = chkod_
            C1R.Fields("Labelad").Text = chad_
            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
            If plaka_ = True Then
                C1R.DataSource.RecordSource = "Select * From rpr_chhrk order by ch_plaka,tarih"
            Else
                C1R.DataSource.RecordSource = "Select * From rpr_chhrk order by tarih"
            End If
            C1R.DataSource.Filter = "ch_kod ='" & filtremetin(chkod_) & "'"
            If stokdetay_ = True Or plaka_ = True Then
                ' The stock lines are joined to their statement row by belgeid in the layout.
                C1R.Sections.Detail.Fields("Subreport").Subreport.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1R.Sections.Detail.Fields("Subreport").Subreport.DataSource.RecordSource = "Select * From rpr_chhdt"
            End If
            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub

    ''' <summary>
    ''' Customer list print from rpr_chhrk (filled by frm_chliste's yazhazirla routines): the
    ''' caller names the layout file and the report. filtre_ "0" prints every row; any other text
    ''' is the report filter.
    ''' </summary>
    Public Sub rpr_DEM02(ByVal dosya_ As String, ByVal rapor_ As String, ByVal filtre_ As String)
        Try
            C1R.Load(rapklasor & dosya_, rapor_)
            C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
            C1R.DataSource.RecordSource = "Select * From rpr_chhrk order by ch_ad"
            If filtre_ <> "0" Then C1R.DataSource.Filter = filtre_
            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub

    ''' <summary>
    ''' The selected slips of an account's plates from rpr_chplksec, with their item lines from
    ''' rpr_chplkdetay (both filled by frm_chplaksecfliste.rapkaydet1). rapor_ is the report name:
    ''' CHPLKDKM groups the slips by plate, CHPLKDNG lists them by date.
    ''' </summary>
    Public Sub rapfatakem(ByVal rapor_ As String)
        Try
            C1R.Load(rapklasor & "EXTRE1.XML", rapor_)
            C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
            If rapor_ = "CHPLKDKM" Then
                C1R.DataSource.RecordSource = "Select * From rpr_chplksec order by ch_plaka,tarih"
            Else
                C1R.DataSource.RecordSource = "Select * From rpr_chplksec order by tarih"
            End If
            C1R.Sections.Detail.Fields("Subreport").Subreport.DataSource.ConnectionString = MDI1.Labelcon.Text
            C1R.Sections.Detail.Fields("Subreport").Subreport.DataSource.RecordSource = "Select * From rpr_chplkdetay"
            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub

    ''' <summary>
    ''' Stock card statement for one stock code. tur_ 0 is fuel (rpr_akrhrk), 1 merchandise
    ''' (rpr_emthrk); frm_stokhardok fills the table from its list. depo_ is the depot the list was
    ''' made for ("Tümü" for all), printed in the heading.
    ''' </summary>
    Public Sub extrestokNormal(ByVal stkkod_ As String, ByVal depo_ As String, ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then
                C1R.Load(rapklasor & "EXTRE1.XML", "hrk_akrstd")
                C1R.DataSource.RecordSource = "Select * From rpr_akrhrk order by tarih"
            ElseIf tur_ = 1 Then
                C1R.Load(rapklasor & "EXTRE1.XML", "hrk_emtstd")
                C1R.DataSource.RecordSource = "Select * From rpr_emthrk order by tarih"
            Else
                Exit Sub
            End If
            C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            C1R.Fields("Labeldepo").Text = "Depo : " & depo_
            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
            C1R.DataSource.Filter = "stk_kod ='" & filtremetin(stkkod_) & "'"
            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub

    ''' <summary>
    ''' Bank account statement (bankami_ True, rpr_bnkhrk by hsp_kod, from frm_bnkhardokum) or
    ''' retail customer statement (False, rpr_pchhrk by pch_kod, from frm_pchdokum).
    ''' </summary>
    Public Sub extrePCH_BNK(ByVal kod_ As String, ByVal ad_ As String, ByVal bankami_ As Boolean)
        Try
            If bankami_ = True Then
                C1R.Load(rapklasor & "EXTRE1.XML", "hrk_bnkstd")
                C1R.DataSource.RecordSource = "Select * From rpr_bnkhrk order by tarih"
                C1R.DataSource.Filter = "hsp_kod ='" & filtremetin(kod_) & "'"
            Else
                C1R.Load(rapklasor & "EXTRE1.XML", "hrk_pchstd")
                C1R.DataSource.RecordSource = "Select * From rpr_pchhrk order by tarih"
                C1R.DataSource.Filter = "pch_kod ='" & filtremetin(kod_) & "'"
            End If
            C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            C1R.Fields("Labelkod").Text = kod_
            C1R.Fields("Labelad").Text = ad_
            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub

    ''' <summary>
    ''' Income/expense card statement (tur_ 0, rpr_gghrk by gg_kod) or staff statement (tur_ 1,
    ''' rpr_prshrk by prs_kod, layout hrk_prs as frm_report3 names it); frm_ggprhardokum fills the
    ''' table from its list.
    ''' </summary>
    Public Sub extreGGKPRS(ByVal kod_ As String, ByVal ad_ As String, ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then
                C1R.Load(rapklasor & "EXTRE1.XML", "hrk_ggk")
                C1R.DataSource.RecordSource = "Select * From rpr_gghrk order by tarih"
                C1R.DataSource.Filter = "gg_kod ='" & filtremetin(kod_) & "'"
            ElseIf tur_ = 1 Then
                C1R.Load(rapklasor & "EXTRE1.XML", "hrk_prs")
                C1R.DataSource.RecordSource = "Select * From rpr_prshrk order by tarih"
                C1R.DataSource.Filter = "prs_kod ='" & filtremetin(kod_) & "'"
            Else
                Exit Sub
            End If
            C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            C1R.Fields("Labelkod").Text = kod_
            C1R.Fields("Labelad").Text = ad_
            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub

    ''' <summary>
    ''' VOS card statement: the card's transactions from tbl_vosislem, as frm_voskhardokum lists
    ''' them.
    ''' </summary>
    Public Sub extreVOSkart(ByVal chad_ As String, ByVal kartno_ As String)
        Try
            C1R.Load(rapklasor & "EXTRE1.XML", "hrk_voskart")
            C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            C1R.Fields("Labelad").Text = chad_
            C1R.Fields("Labelkartno").Text = kartno_
            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
            C1R.DataSource.RecordSource = "Select * From tbl_vosislem order by tarih"
            C1R.DataSource.Filter = "kartno ='" & filtremetin(kartno_) & "'"
            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub
#End Region

#Region "Makbuz ve Fişler"
    ''' <summary>
    ''' Cheque/note receipt for one document (tbl_ycekmst by cek_id): tahsilatmi_ True is the
    ''' collection receipt of a received cheque, False the payment receipt of a given one.
    ''' yaziyla_ is the amount in words; bakiye_ is the account balance printed under it.
    ''' </summary>
    Public Sub rpr_cekdekont(ByVal cekid_ As String, ByVal yaziyla_ As String, ByVal bakiye_ As String, ByVal tahsilatmi_ As Boolean)
        Try
            If tahsilatmi_ = True Then
                C1R.Load(Application.StartupPath & "\REP\DKNT2.XML", "makbuz_cektahsil")
            Else
                C1R.Load(Application.StartupPath & "\REP\DKNT2.XML", "makbuz_cektediye")
            End If
            C1R.Fields("Labelyalniz").Text = "Yalnız " & yaziyla_
            C1R.Fields("Labelbaslik").Text = MDI1.Labelfirma.Text
            C1R.Fields("Labeladres").Text = MDI1.Labeldekadres.Text
            C1R.Fields("Labelbakiye").Text = bakiye_
            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
            C1R.DataSource.RecordSource = "Select * From tbl_ycekmst"
            C1R.DataSource.Filter = "cek_id ='" & filtremetin(cekid_) & "'"
            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            MsgBox("Rapor Yüklenemedi !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "DKNT2")
        End Try
    End Sub

    ''' <summary>
    ''' Credit card collection receipt: the bank posting (tbl_bnkdet) whose belgeid is the id the
    ''' collection's postings share. With yazdir_ True the receipt is also sent to the printer
    ''' sayfasay_ times, as rpr_fatyazdir does; otherwise it is only shown.
    ''' </summary>
    Public Sub makbuz_kkttah(ByVal belgeid_ As String, ByVal yaziyla_ As String, ByVal sayfasay_ As Integer, ByVal yazdir_ As Boolean, ByVal chkod_ As String, ByVal chad_ As String)
        Try
            C1R.Load(Application.StartupPath & "\REP\DKNT2.XML", "makbuz_kkttahsil")
            C1R.Fields("Labelyalniz").Text = "Yalnız " & yaziyla_
            C1R.Fields("Labelbaslik").Text = MDI1.Labelfirma.Text
            C1R.Fields("Labeladres").Text = MDI1.Labeldekadres.Text
            C1R.Fields("Labelkod").Text = chkod_
            C1R.Fields("Labelad").Text = chad_
            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
            C1R.DataSource.RecordSource = "Select * From tbl_bnkdet"
            C1R.DataSource.Filter = "belgeid ='" & filtremetin(belgeid_) & "'"
            C1PrintPreviewControl1.Document = C1R.Document
            If yazdir_ = True Then
                For i As Integer = 1 To sayfasay_
                    C1R.Document.Print()
                Next
            End If
        Catch ex As Exception
            MsgBox("Rapor Yüklenemedi !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "DKNT2")
        End Try
    End Sub

    ''' <summary>
    ''' VPRO slip of points earned: the "Puan Kazanma" rows of the document in tbl_pchhrk.
    ''' </summary>
    Public Sub fis_vpropuan(ByVal belgeno_ As String)
        Try
            C1R.Load(Application.StartupPath & "\REP\DKNT2.XML", "fis_vpropuan")
            C1R.Fields("Labelbaslik").Text = MDI1.Labelfirma.Text
            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
            C1R.DataSource.RecordSource = "Select * From tbl_pchhrk"
            C1R.DataSource.Filter = "belgeno ='" & filtremetin(belgeno_) & "' and islemtur ='Puan Kazanma'"
            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub

    ''' <summary>
    ''' VPRO slip of points spent: the "Puan Kullanma" rows (one per product taken) of the
    ''' document in tbl_pchhrk.
    ''' </summary>
    Public Sub fis_vpropuanKLN(ByVal belgeno_ As String)
        Try
            C1R.Load(Application.StartupPath & "\REP\DKNT2.XML", "fis_vpropuankln")
            C1R.Fields("Labelbaslik").Text = MDI1.Labelfirma.Text
            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
            C1R.DataSource.RecordSource = "Select * From tbl_pchhrk"
            C1R.DataSource.Filter = "belgeno ='" & filtremetin(belgeno_) & "' and islemtur ='Puan Kullanma'"
            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub
#End Region

#Region "Sayım, Kasa, Vardiya"
    ''' <summary>
    ''' One stock count's lines (tbl_emtsymdet by sayimno). tur_ 1 is the counting sheet
    ''' (emt_sayimsablon1), 0 the count result with differences (emt_sayimbilgi).
    ''' </summary>
    Public Sub emt_sayimyazdir(ByVal sayimno_ As String, ByVal tur_ As Integer)
        Try
            If tur_ = 1 Then
                C1R.Load(rapklasor & "RPRT1.XML", "emt_sayimsablon1")
            ElseIf tur_ = 0 Then
                C1R.Load(rapklasor & "RPRT1.XML", "emt_sayimbilgi")
            Else
                Exit Sub
            End If
            C1R.Fields("Label").Text = MDI1.Labelfirma.Text
            C1R.Fields("Labelsayimno").Text = sayimno_
            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
            C1R.DataSource.RecordSource = "Select * From tbl_emtsymdet order by grupad,stokad"
            C1R.DataSource.Filter = "sayimno ='" & filtremetin(sayimno_) & "'"
            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub

    ''' <summary>
    ''' Day-end report of one till: its movements (tbl_ksadet) of the day tarih_, with the
    ''' carry-over from the day before and to the next day as frm_kasa computed them.
    ''' </summary>
    Public Sub rpkasagunson(ByVal kasakod_ As String, ByVal tarih_ As String, ByVal dunden_ As String, ByVal yarina_ As String)
        Try
            C1R.Load(rapklasor & "RPRT2.XML", "ksa_gunsonu")
            C1R.Fields("Label").Text = MDI1.Labelfirma.Text
            C1R.Fields("Labelkasa").Text = kasakod_
            C1R.Fields("Labeltarih").Text = tarih_
            C1R.Fields("Labeldunden").Text = paraformat(dunden_, "2", True)
            C1R.Fields("Labelyarina").Text = paraformat(yarina_, "2", True)
            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
            C1R.DataSource.RecordSource = "Select * From tbl_ksadet order by tarih"
            ' ksi_crt holds the day of the movement, as frm_kasa lists it.
            C1R.DataSource.Filter = "ksa_kod ='" & filtremetin(kasakod_) & "' and ksi_crt >='" & gunsinir(tarih_, True) & "' and ksi_crt <='" & gunsinir(tarih_, False) & "'"
            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub

    ''' <summary>
    ''' Pump shift report for one island shift (pvradaid = island &amp; shift id): the shift row from
    ''' tbl_pvrdada, and in the detail subreports its counters, collections, credit sales,
    ''' merchandise sales, expenses and staff, each filtered on the same pvradaid.
    ''' </summary>
    Public Sub pvardiya_rapor(ByVal pvradaid_ As String)
        Dim altkaynak() As String = {"tbl_pvrdsyc", "tbl_pvrdtah", "tbl_pvrdvrsmst", "tbl_pvrdemt", "tbl_pvrdggk", "tbl_pvrdprs"}
        Dim altad As String
        Try
            C1R.Load(rapklasor & "RPRT2.XML", "vrd_rapor1")
            C1R.Fields("Label14").Text = MDI1.Labelfirma.Text
            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
            C1R.DataSource.RecordSource = "Select * From tbl_pvrdada"
            C1R.DataSource.Filter = "pvradaid ='" & filtremetin(pvradaid_) & "'"
            ' "Subreport", "Subreport1" … "Subreport5", in the order of altkaynak.
            For i As Integer = 0 To altkaynak.Length - 1
                If i = 0 Then altad = "Subreport" Else altad = "Subreport" & i
                With C1R.Sections.Detail.Fields(altad).Subreport.DataSource
                    .ConnectionString = MDI1.Labelcon.Text
                    .RecordSource = "Select * From " & altkaynak(i)
                    .Filter = "pvradaid ='" & filtremetin(pvradaid_) & "'"
                End With
            Next
            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' A day bound for a date filter: "yyyy-MM-dd 00:00" (basmi_ True) or "yyyy-MM-dd 23:59",
    ''' fixed width so that text order is date order, as frm_report3's convertarihY.
    ''' </summary>
    Private Function gunsinir(ByVal tarih_ As String, ByVal basmi_ As Boolean) As String
        Dim cevrilen As Date = CDate(tarih_)
        If basmi_ = True Then
            Return cevrilen.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & " 00:00"
        Else
            Return cevrilen.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & " 23:59"
        End If
    End Function

    ''' <summary>
    ''' Doubles each apostrophe so a value can stand inside a single-quoted filter literal.
    ''' </summary>
    Private Function filtremetin(ByVal deger_ As String) As String
        Return deger_.Replace("'", "''")
    End Function
End Class
