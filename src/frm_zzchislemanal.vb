''' <summary>
''' Collects a transaction type and a date range and passes them as text to frm_report3's
''' rapr_chislemsecimli report method, then closes itself. Load fills the type list, selects its
''' first entry and sets the range from today back about thirty days; start only moves focus to the
''' type list.
''' </summary>
Public Class frm_zzchislemanal

    Private Sub frm_zzchislemanal_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.Width = 296
        Me.Height = 190

        cmbtur.Items.Clear()
        cmbtur.Items.Add("Tüm Fişler")
        cmbtur.Items.Add("Borç Fişi")
        cmbtur.Items.Add("Nakit Tahsilat")
        cmbtur.Items.Add("Nakit Ödeme")
        cmbtur.Items.Add("V.Banka Havalesi")
        cmbtur.Items.Add("V.Çekle Tahsilat")
        cmbtur.Items.Add("Krd.Krt.tahsilat")
        cmbtur.Items.Add("Satış Faturası")
        cmbtur.Items.Add("H.Alış Faturası")
        cmbtur.Items.Add("Bnk.Havale")
        cmbtur.Items.Add("Çekle Ödeme")
        cmbtur.Items.Add("Çekle Ödeme (C)")
        cmbtur.Items.Add("E.Alış Faturası")
        cmbtur.Items.Add("E.İade Faturası")
        cmbtur.Items.Add("A.Alış Faturası")
        cmbtur.Items.Add("Mahsup İşlemi")
        cmbtur.Items.Add("Çekle Tahsilat")
        cmbtur.Items.Add("Karşılıksız Çek")
        cmbtur.Items.Add("Mutabakat")
        cmbtur.Items.Add("Vade Farkı")
        cmbtur.Items.Add("İskonto")
        cmbtur.Items.Add("Alacak Fişi")
        cmbtur.Items.Add("E.Borç Fişi")
        cmbtur.Items.Add("E.Alacak Fişi")
        cmbtur.Items.Add("Emt.Hareket Fişi")
        cmbtur.Items.Add("Akr.Hareket Fişi")
        cmbtur.Items.Add("Bnk.EFT")
        cmbtur.Items.Add("Satış Faturası (F)")
        cmbtur.Items.Add("Çek İptali")

        cmbtur.SelectedIndex = 0

        Try
            dt2.Value = Date.Today
        Catch ex As Exception

        End Try

        Try
            ' Reads dt2, so it must run after dt2 is set: Date.Today is midnight, minus 30 days,
            ' minus one minute gives 23:59 of the day 31 days before today.
            dt1.Value = dt2.Value.AddDays(-30).AddMinutes(-1)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click

        Call Modgenel.xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()

    End Sub

    Sub start()

        Try
            cmbtur.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btngoster_Click(sender As Object, e As EventArgs) Handles btngoster.Click

        frm_report3.Show()
        ' Passes the visible item text rather than its index, and both dates as strings formatted
        ' by the current culture.
        frm_report3.rapr_chislemsecimli(cmbtur.Text, dt1.Value.ToString, dt2.Value.ToString)
        ' Only this selection form closes; the report form shown above stays open.
        Me.Close()

    End Sub
End Class
