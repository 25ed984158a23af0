' Builds a per-group daily sales analysis for fuel and goods over a chosen date range, shows it in
' lv1, and can save the rows and open a report. Load presets the range to the 30 days ending
' today. The prepare button checks the range, clears lv1 and resets ingCount, then runs akr_analiz
' and/or emt_analiz; each appends rows using the shared ingCount. The print button saves every lv1
' row through rapkaydet and then shows frm_report3. All queries share the Cmd2S command and
' dread2S reader, so only one reader may be open at a time.
Imports System.Data.SqlClient

Public Class frm_yon_gunluksatanaliz
    ''' <summary>
    ''' Index of the next row to fill in whichever list view is being loaded. Sub-items are added
    ''' through Items(ingCount), so it must equal Items.Count before each Add and is reset to 0
    ''' after every Clear.
    ''' </summary>
    Private ingCount As Integer
    Private mysql As String
    Private gelengrupadi As String
    ''' <summary>
    ''' Holds a numeric sum as a String; later code multiplies it by 1 to turn it back into a
    ''' number.
    ''' </summary>
    Private yazilandeger As String

    Private Sub frm_yon_gunluksatanaliz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 828
        Me.Height = 474
        Try
            dt2.Value = Date.Today
        Catch ex As Exception

        End Try
        Try
            ' The start date trails the end date by 30 days, so an unchanged form analyses the
            ' last month up to today.
            dt1.Value = dt2.Value.AddDays(-30)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Loads goods groups into lva and goods stock codes into lvb for the current branch, then
    ''' passes each pair to the push helpers.
    ''' </summary>
    Public Sub emtgrpyukle()
        lva.Items.Clear()
        ingCount = 0
        Dim sqltext As String
        Try

            ' The branch label text is multiplied by 1 to coerce it to a number; non-numeric text
            ' throws, and the Catch shows the message.
            sqltext = "Select * From tbl_emtgrp WHERE sbid =" & MDI1.lb_sube.Text * 1 & " order by emt_grp"

            Cmd2S = New SqlCommand(sqltext, conS)

            dread2S = Cmd2S.ExecuteReader

            While dread2S.Read

                ' grpint becomes the item text and the group name becomes sub-item 1; the push
                ' loop below reads them back in that order.
                lva.Items.Add(dread2S("grpint").ToString, 0)

                lva.Items(ingCount).SubItems.Add(dread2S("emt_grp").ToString)

                ingCount = ingCount + 1

            End While

            dread2S.Close()
            Cmd2S.Dispose()

        Catch ex As Exception

            If dread2S IsNot Nothing Then dread2S.Close()
            If Cmd2S IsNot Nothing Then Cmd2S.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)

        End Try

        ' With no groups the method returns before the stock list is loaded, so lvb keeps its
        ' previous contents.
        If lva.Items.Count = 0 Then
            Exit Sub

        Else
            For i = 0 To lva.Items.Count - 1
                push_emtstok_grpid(lva.Items(i).Text, lva.Items(i).SubItems(1).Text)
            Next
        End If

        lvb.Items.Clear()
        ingCount = 0
        Try

            sqltext = "Select * From tbl_emtstk WHERE sbid =" & MDI1.lb_sube.Text * 1 & " order by stk_kod"

            Cmd2S = New SqlCommand(sqltext, conS)

            dread2S = Cmd2S.ExecuteReader

            While dread2S.Read

                lvb.Items.Add(dread2S("grpint").ToString, 0)

                lvb.Items(ingCount).SubItems.Add(dread2S("stk_kod").ToString)

                ingCount = ingCount + 1

            End While

            dread2S.Close()
            Cmd2S.Dispose()

        Catch ex As Exception

            ' Stock-list errors close the reader and command but show no message, unlike the group
            ' query above.
            dread2S.Close()
            Cmd2S.Dispose()

        End Try

        If lvb.Items.Count = 0 Then
            Exit Sub

        Else
            For x = 0 To lvb.Items.Count - 1
                push_emthrk_grpid(lvb.Items(x).Text, lvb.Items(x).SubItems(1).Text)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same two-step load as emtgrpyukle, but for fuel group and stock tables and their push
    ''' helpers.
    ''' </summary>
    Public Sub akgrpyukle()
        lva.Items.Clear()
        ingCount = 0
        Dim sqltext As String
        Try

            sqltext = "Select * From tbl_akrgrp WHERE sbid =" & MDI1.lb_sube.Text * 1 & " order by akr_grp"

            Cmd2S = New SqlCommand(sqltext, conS)

            dread2S = Cmd2S.ExecuteReader

            While dread2S.Read

                lva.Items.Add(dread2S("grpint").ToString, 0)

                lva.Items(ingCount).SubItems.Add(dread2S("akr_grp").ToString)

                ingCount = ingCount + 1

            End While

            dread2S.Close()
            Cmd2S.Dispose()

        Catch ex As Exception

            dread2S.Close()
            Cmd2S.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)

        End Try

        If lva.Items.Count = 0 Then
            Exit Sub

        Else
            For i = 0 To lva.Items.Count - 1
                push_akrstok_grpid(lva.Items(i).Text, lva.Items(i).SubItems(1).Text)
            Next
        End If

        lvb.Items.Clear()
        ingCount = 0
        Try

            sqltext = "Select * From tbl_akrstk WHERE sbid =" & MDI1.lb_sube.Text * 1 & " order by stk_kod"

            Cmd2S = New SqlCommand(sqltext, conS)

            dread2S = Cmd2S.ExecuteReader

            While dread2S.Read

                lvb.Items.Add(dread2S("grpint").ToString, 0)

                lvb.Items(ingCount).SubItems.Add(dread2S("stk_kod").ToString)

                ingCount = ingCount + 1

            End While

            dread2S.Close()
            Cmd2S.Dispose()

        Catch ex As Exception

            dread2S.Close()
            Cmd2S.Dispose()

        End Try

        If lvb.Items.Count = 0 Then
            Exit Sub

        Else
            For x = 0 To lvb.Items.Count - 1
                push_akrhrk_grpid(lvb.Items(x).Text, lvb.Items(x).SubItems(1).Text)
            Next
        End If
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub

    Private Sub btnhazirla_Click(sender As Object, e As EventArgs) Handles btnhazirla.Click
        ' Rejects a start date later than the end date; equal dates are allowed and cover one full
        ' day.
        If Me.dt1.Value > Me.dt2.Value Then
            MsgBox("Başlangıç ve Bitiş Tarihleri !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        lv1.Items.Clear()
        ingCount = 0

        ' Disabled while the queries run so a second click cannot start another analysis that
        ' would share ingCount.
        Me.btnhazirla.Enabled = False

        ' Fuel rows are added first, then goods rows. Both append to lv1 with the same counter, so
        ' if fuel adds rows 0 to 2, goods starts at 3.
        If chkak.Checked = True Then
            Me.tlmesaj1.Text = "Akaryakıt Analizi Yapılıyor.."
            Call akr_analiz()

        End If

        If chkem.Checked = True Then
            Me.tlmesaj1.Text = "Emtia Analizi Yapılıyor.."
            Call emt_analiz()
        End If


        Application.DoEvents()
        Me.btnhazirla.Enabled = True
        Me.tlmesaj1.Text = "Analizelr Derleniyor.."


        lis_siliver("rpr_gunluksatisanl")
    End Sub

    Public Sub emt_analiz()
        ' Per group: total quantity out, average buy and sell price as value sums divided by
        ' quantity sums, buy and sell totals, gross profit and discount. A tiny constant is added
        ' to each row's quantity so the divisor is never zero. Devir and Stok Transferi movements
        ' are excluded. The date filter, parsed in style 103 (day/month/year), runs from the start
        ' of dt1 up to, but not including, the day after dt2, so the whole end day counts.
        mysql = "SELECT grpint, SUM(cikan) AS cikan, SUM(recval) / SUM(cikan+0.000000000001) AS ortalisfiyati, SUM(selval) / SUM(cikan+0.00000000001) AS ortsatisfiyati, SUM(recval) AS alistutari,SUM(selval) AS satistutari, SUM(sepval) AS brutkar , sum(iskontotutar) as iskontot  From tbl_emthrk " &
                "WHERE cikan > 0 and islemtur <>'Devir' and islemtur <>'Stok Transferi' and eii_crt >= convert(datetime,'" & dt1.Value & " 00:00',103) AND eii_crt < dateadd(day,1,convert(datetime,'" & dt2.Value & " 00:00',103)) " &
                "GROUP BY grpint  "
        Try

            Cmd2S = New SqlCommand(mysql, conR)
            dread2S = Cmd2S.ExecuteReader

            Do While dread2S.Read
                ' Group names shorter than two characters, including empty ones, are shown as
                ' "Belirlenemedi".
                gelengrupadi = get_emtgrpadfrongrpint(dread2S("grpint").ToString * 1)
                If Len(gelengrupadi) < 2 Then gelengrupadi = "Belirlenemedi"

                ' The displayed profit adds the discount back to gross profit. For example,
                ' brutkar -50 and iskontot 20 give -30, and the row is then coloured pink below.
                yazilandeger = dread2S("brutkar").ToString * 1 + dread2S("iskontot").ToString * 1

                ' Column order is type, group, quantity, average buy, average sell, buy total,
                ' sell total, profit, discount; rapkaydet reads these by index.
                lv1.Items.Add("Emtia", 0)
                lv1.Items(ingCount).SubItems.Add(gelengrupadi)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("cikan").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("ortalisfiyati").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("ortsatisfiyati").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("alistutari").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("satistutari").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(yazilandeger * 1, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("iskontot").ToString, "2", True))
                If yazilandeger * 1 < 0 Then
                    lv1.Items(ingCount).BackColor = Color.LightPink
                End If
                ingCount = ingCount + 1

            Loop
            dread2S.Close()
            Cmd2S.Dispose()

        Catch ex As Exception
            If dread2S IsNot Nothing Then dread2S.Close()
            If Cmd2S IsNot Nothing Then Cmd2S.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)

        End Try
    End Sub

    Public Sub akr_analiz()
        ' Differs from the goods query in keeping any non-zero quantity, including negative ones,
        ' and in passing only the short date strings into the filter.
        mysql = "SELECT grpint, SUM(cikan) AS cikan, SUM(recval) / SUM(cikan+0.000000000001) AS ortalisfiyati, SUM(selval) / SUM(cikan+0.00000000001) AS ortsatisfiyati, SUM(recval) AS alistutari,SUM(selval) AS satistutari, SUM(sepval) AS brutkar , sum(iskontotutar) as iskontot" &
                " From tbl_akrhrk WHERE cikan <> 0 and islemtur <> 'Stok Transferi' and islemtur <>'Devir' and ai_crt >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) AND ai_crt < dateadd(day,1,convert(datetime,'" & dt2.Value.ToShortDateString & " 00:00',103)) " &
                "GROUP BY grpint"
        Try

            Cmd2S = New SqlCommand(mysql, conR)
            dread2S = Cmd2S.ExecuteReader

            Do While dread2S.Read
                gelengrupadi = get_akrgrpadfrongrpint(dread2S("grpint").ToString * 1)
                If Len(gelengrupadi) < 2 Then gelengrupadi = "Belirlenemedi"

                yazilandeger = dread2S("brutkar").ToString * 1 + dread2S("iskontot").ToString * 1

                lv1.Items.Add("Akaryakıt", 0)
                lv1.Items(ingCount).SubItems.Add(gelengrupadi)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("cikan").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("ortalisfiyati").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("ortsatisfiyati").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("alistutari").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("satistutari").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(yazilandeger * 1, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S("iskontot").ToString, "2", True))
                If yazilandeger * 1 < 0 Then
                    lv1.Items(ingCount).BackColor = Color.LightPink
                End If
                ingCount = ingCount + 1

            Loop
            dread2S.Close()
            Cmd2S.Dispose()

        Catch ex As Exception
            If dread2S IsNot Nothing Then dread2S.Close()
            If Cmd2S IsNot Nothing Then Cmd2S.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)

        End Try
    End Sub

    Private Sub btnyazdir_Click(sender As Object, e As EventArgs) Handles btnyazdir.Click
        ' With nothing analysed there is nothing to save or print.
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If

        Me.btnyazdir.Enabled = False

        Me.tlmesaj1.Text = "Rapor Kaydediliyor.."
        Application.DoEvents()
        ' Rows are saved before the report window opens with argument 0.
        rapkaydet()


        Me.tlmesaj1.Text = "Rapor Gösterimde.."
        frm_report3.Show()
        frm_report3.rapor_yonetim3(0)

        Me.btnyazdir.Enabled = True
    End Sub
    Public Sub rapkaydet()
        For i As Integer = 0 To lv1.Items.Count - 1
            With lv1.Items(i)

                ' Sub-item 8 (discount) is passed before sub-items 6 and 7 (sell total and
                ' profit), so the parameter order does not follow the column order. The constant 1
                ' and both date strings are also passed.
                save_rprgunlukanaliz(.Text, .SubItems(1).Text, .SubItems(2).Text, .SubItems(3).Text, .SubItems(4).Text, .SubItems(5).Text, .SubItems(8).Text, .SubItems(6).Text, .SubItems(7).Text, 1, dt1.Value.ToString, dt2.Value.ToString)

            End With
        Next
    End Sub
End Class
