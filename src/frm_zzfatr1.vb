' Builds a purchase/sales invoice report for the branch shown in MDI1.lb_sube over the date range
' in dt1..dt2. Depending on the checked radio button, up to five loaders each query one invoice
' table and append one 17-column row per invoice to lv1, all sharing the running row index
' ingCount. btngoster_Click runs the loaders, then calls lis_siliver and rapkaydet, which passes
' every list row to save_raprfatgenel. It then opens frm_report3 with a mode number for the chosen
' selection. Within each loader, rows come ordered by ftr_tarih, and purchase tables always load
' before sales tables.
Imports System.Data.SqlClient
Public Class frm_zzfatr1
    ''' <summary>
    ''' Index of the next list row to fill, shared by all loaders, so it must equal lv1.Items.Count
    ''' before each row is added. Example: if the first loader reads 3 rows, the next loader's first
    ''' row is added at index 3 and addressed as lv1.Items(3).
    ''' </summary>
    Dim ingCount As Decimal
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    Private Sub frm_zzfatr1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form opens at a fixed size regardless of its designer size.
        Me.Width = 218
        Me.Height = 268
        ' Failures while setting the pickers are ignored, such as a value outside the control's
        ' allowed range, so the form still opens with whatever dates the pickers already held.
        Try
            dt2.Value = Date.Today
        Catch ex As Exception

        End Try
        Try
            ' Defaults to a 30-day window that ends today; dt1 is derived from dt2, so dt2 must be
            ' set first.
            dt1.Value = dt2.Value.AddDays(-30)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btngoster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngoster.Click
        ' Equal dates pass this check and give a single-day report.
        If dt1.Value > dt2.Value Then
            MsgBox("Başlangıç ve Bitiş Tarihleri !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Both the list and the shared index restart at zero, because every loader addresses rows
        ' by ingCount and would point at the wrong item if old rows remained.
        lv1.Items.Clear()
        ingCount = 0
        ' The button stays disabled while loading, because DoEvents lets queued clicks run and a
        ' second click would re-enter this handler mid-load.
        btngoster.Enabled = False

        ' The rd1 branch runs the rd2 loaders followed by the rd3 loaders in the same order, so
        ' purchase rows always precede sales rows in the list and in the saved report. If no
        ' option is checked, no loader runs and the empty-list message below is shown.
        If rd1.Checked = True Then
            Call akralislar()
            Call emtalislar()
            Call hizmetalislar()
            ' Lets the form repaint between the purchase and sales queries.
            Application.DoEvents()
            Call stdsatislar()
            Call hizmetsatislar()
        ElseIf rd2.Checked = True Then
            Call akralislar()
            Call emtalislar()
            Call hizmetalislar()
        ElseIf rd3.Checked = True Then
            Call stdsatislar()
            Call hizmetsatislar()
        End If

        ' This runs after loading but before the empty check, so it is called even when no invoice
        ' is found.
        lis_siliver("rpr_fatalsatgenel")
        Application.DoEvents()

        ' On an empty result, the button is re-enabled and the form stays open so the user can
        ' change the dates and try again.
        If lv1.Items.Count = 0 Then
            MsgBox("Belirtilen Döneme Ait Fatura Kaydı Bulunamadı !", MsgBoxStyle.Exclamation)
            btngoster.Enabled = True
            Exit Sub
        End If
        Call rapkaydet()
        Application.DoEvents()

        ' Report mode 2, 3 or 4 matches rd1, rd2 or rd3 respectively; the form closes afterwards
        ' whichever branch ran.
        frm_report3.Show()
        If rd1.Checked = True Then
            frm_report3.rapor_fatura_satis(2)
        ElseIf rd2.Checked = True Then
            frm_report3.rapor_fatura_satis(3)
        ElseIf rd3.Checked = True Then
            frm_report3.rapor_fatura_satis(4)
        End If
        btngoster.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves each list row in display order with one save_raprfatgenel call per row, so the list
    ''' must already be complete when this runs.
    ''' </summary>
    Sub rapkaydet()

        For i = 0 To lv1.Items.Count - 1
            With lv1.Items.Item(i)

                ' Columns 0 to 15 are passed in order, then the constant "1", and the
                ' purchase/sales group label from column 16 comes last.
                Call save_raprfatgenel(.Text, .SubItems(1).Text, .SubItems(2).Text, .SubItems(3).Text, .SubItems(4).Text, .SubItems(5).Text,
                                     .SubItems(6).Text, .SubItems(7).Text, .SubItems(8).Text, .SubItems(9).Text, .SubItems(10).Text,
                                     .SubItems(11).Text,
                                     .SubItems(12).Text, .SubItems(13).Text, .SubItems(14).Text, .SubItems(15).Text,
                                     "1", .SubItems(16).Text)
            End With
        Next
    End Sub

    Sub hizmetsatislar()
        Try
            ' The branch label text is multiplied by 1 to force a numeric value; Str prefixes
            ' positive numbers with a space, which Trim removes, so "5" becomes "5" again.
            ' Non-numeric label text throws and lands in the Catch. Style 103 reads the date text
            ' as day/month/year, so the culture's short date must use that order. The range runs
            ' from 00:00 on dt1 to 23:59 on dt2.
            cmd2S = New SqlCommand("Select * from tbl_fshzmstm " &
                                 "where sbid =" & Trim(Str(MDI1.lb_sube.Text * 1)) &
                                 " and ftr_tarih >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) " &
                                 "and ftr_tarih <= convert(datetime,'" & dt2.Value.ToShortDateString & " 23:59',103)  " &
                                 "order by ftr_tarih", conS)
            dread2S = cmd2S.ExecuteReader()

            Do While dread2S.Read()
                ' The customer code becomes column 0; the SubItems added below fill columns 1 to
                ' 16 in a fixed order that rapkaydet depends on.
                lv1.Items.Add(dread2S("chkod").ToString, 0)

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("chad").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_no").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_tarih").ToString)

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_ozelkod").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_vade").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_iskyuzde").ToString)
                ' Column 7 holds the invoice type; columns 10 and 12 are "0" because this table
                ' supplies no special-consumption-tax or expense values here.
                lv1.Items(CInt(ingCount)).SubItems.Add("Hizmet Satış")
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_ara").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_isktutar").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add("0")
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_iskontolu").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add("0")
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_kdv").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_artieksi").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_geneltoplam").ToString)
                ' Column 16 groups the row as sales or purchases.
                lv1.Items(CInt(ingCount)).SubItems.Add("SATIŞLAR")

                ' The index advances only after all 16 sub-items exist, so a failure inside the
                ' loop leaves exactly one partial row at index ingCount.
                ingCount = ingCount + 1
            Loop

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            ' The error is shown. Complete rows read before the failure stay in the list, and the caller
            ' goes on to the next loader.
            MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
            ' The partial row from a failed read is removed, which restores lv1.Items.Count =
            ' ingCount for the next loader.
            If lv1.Items.Count > CInt(ingCount) Then lv1.Items.RemoveAt(CInt(ingCount))
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    Sub stdsatislar()
        Try
            ' Same query shape and column layout as hizmetsatislar, reading the standard-sales
            ' table and labelling rows "Standart Satış".
            cmd2S = New SqlCommand("Select * from tbl_ftsstdmst " &
                                  "where sbid =" & Trim(Str(MDI1.lb_sube.Text * 1)) &
                                  " and ftr_tarih >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) " &
                                  "and ftr_tarih <= convert(datetime,'" & dt2.Value.ToShortDateString & " 23:59',103)  " &
                                  "order by ftr_tarih", conS)

            dread2S = cmd2S.ExecuteReader()

            Do While dread2S.Read()
                lv1.Items.Add(dread2S("chkod").ToString, 0)

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("chad").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_no").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_tarih").ToString)

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_ozelkod").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_vade").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_iskyuzde").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add("Standart Satış")
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_ara").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_isktutar").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add("0")
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_iskontolu").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add("0")
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_kdv").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_artieksi").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_geneltoplam").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add("SATIŞLAR")

                ingCount = ingCount + 1
            Loop

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            ' Shows the error and drops any partial row so the shared index stays aligned; rows
            ' already completed are kept.
            MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
            If lv1.Items.Count > CInt(ingCount) Then lv1.Items.RemoveAt(CInt(ingCount))
            dread2S.Close()
            cmd2S.Dispose()
        End Try

    End Sub

    Sub hizmetalislar()
        Try
            ' Service purchases use the same column layout as service sales, with columns 10 and
            ' 12 set to "0" and the group set to "ALIŞLAR".
            cmd2S = New SqlCommand("Select * from tbl_ftrhzmalm " &
                          "where sbid =" & Trim(Str(MDI1.lb_sube.Text * 1)) &
                          " and ftr_tarih >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) " &
                          "and ftr_tarih <= convert(datetime,'" & dt2.Value.ToShortDateString & " 23:59',103)   " &
                          "order by ftr_tarih", conS)
            dread2S = cmd2S.ExecuteReader()

            Do While dread2S.Read()
                lv1.Items.Add(dread2S("chkod").ToString, 0)

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("chad").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_no").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_tarih").ToString)

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_ozelkod").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_vade").ToString)

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_iskyuzde").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add("Hizmet Alış")
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_ara").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_isktutar").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add("0")
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_iskontolu").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add("0")
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_kdv").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_artieksi").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_geneltoplam").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add("ALIŞLAR")

                ingCount = ingCount + 1
            Loop

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            ' Same recovery as the other loaders: the partial row is dropped, so the next loader's
            ' first row lands at index ingCount.
            MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
            If lv1.Items.Count > CInt(ingCount) Then lv1.Items.RemoveAt(CInt(ingCount))
            dread2S.Close()
            cmd2S.Dispose()
        End Try

    End Sub

    Sub emtalislar()
        Try
            ' Goods purchases differ from service rows only in column 12, which comes from
            ' alt_masraf instead of "0".
            cmd2S = New SqlCommand("Select * from tbl_ftremalm " &
                 "where sbid =" & Trim(Str(MDI1.lb_sube.Text * 1)) &
                 " and ftr_tarih >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) " &
                 "and ftr_tarih <= convert(datetime,'" & dt2.Value.ToShortDateString & " 23:59',103)  " &
                 "order by ftr_tarih", conS)

            dread2S = cmd2S.ExecuteReader()

            Do While dread2S.Read()
                lv1.Items.Add(dread2S("chkod").ToString, 0)

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("chad").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_no").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_tarih").ToString)

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_ozelkod").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_vade").ToString)

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_iskyuzde").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add("Emtia Alış")
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_ara").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_isktutar").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add("0")
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_iskontolu").ToString)
                ' Column 12 is the expense amount; only this loader and akralislar fill it from
                ' the table.
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_masraf").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_kdv").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_artieksi").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_geneltoplam").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add("ALIŞLAR")

                ingCount = ingCount + 1
            Loop

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            ' Same partial-row removal as the other loaders, keeping lv1.Items.Count equal to
            ' ingCount.
            MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
            If lv1.Items.Count > CInt(ingCount) Then lv1.Items.RemoveAt(CInt(ingCount))
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    Sub akralislar()
        Try
            ' Fuel purchases are the only rows that fill both column 10 from alt_otvtutar and
            ' column 12 from alt_masraf.
            cmd2S = New SqlCommand("Select * from tbl_ftrakralm " &
                             "where sbid =" & Trim(Str(MDI1.lb_sube.Text * 1)) &
                             " and ftr_tarih >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) " &
                             "and ftr_tarih <= convert(datetime,'" & dt2.Value.ToShortDateString & " 23:59',103) " &
                             "order by ftr_tarih", conS)
            dread2S = cmd2S.ExecuteReader()

            Do While dread2S.Read()
                lv1.Items.Add(dread2S("chkod").ToString, 0)

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("chad").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_no").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_tarih").ToString)

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_ozelkod").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ftr_vade").ToString)

                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_iskyuzde").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add("Akaryakıt Alış")
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_ara").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_isktutar").ToString)
                ' Column 10 takes the tax amount here, while every other loader writes "0" in this
                ' position.
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_otvtutar").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_iskontolu").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_masraf").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_kdv").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_artieksi").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("alt_geneltoplam").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add("ALIŞLAR")

                ingCount = ingCount + 1
            Loop

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            ' Same partial-row removal; because this loader runs first for rd1 and rd2, ingCount
            ' is usually 0 when it starts.
            MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
            If lv1.Items.Count > CInt(ingCount) Then lv1.Items.RemoveAt(CInt(ingCount))
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

End Class
