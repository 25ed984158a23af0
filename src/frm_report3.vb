''' <summary>
''' Loads report definitions from XML files into the C1R report component, points them at the
''' database connection held by MDI1, and optionally narrows the rows with a filter string. The
''' rendered document is then handed to C1PrintPreviewControl1 for viewing. Every public report
''' method keeps the same order: Load the named definition, set a title or caption field, set the
''' connection string (plus any subreport connections), set a Filter where needed, then assign the
''' document to the preview. Integer or string selectors choose which definition runs, and filters
''' are built from caller values passed through filtremetin for quoting and convertarihY for date
''' bounds. C1R and the preview control are shared by all methods; the page and report events update
''' lblrapmesaj while rendering runs, and both components are cleared and disposed when the form
''' closes.
''' </summary>
Public Class frm_report3
    Dim seord As String
    ''' <summary>
    ''' Releases the report engine and the preview control when the form closes. Each disposal sits
    ''' in its own empty Catch, so a failure in one never skips the other or stops the form from
    ''' closing.
    ''' </summary>
    Private Sub frm_report3_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        xmesaj("Rapor", "Çıkış Yapıldı.", False)
        Try
            ' Clear runs before Dispose so the loaded definition is dropped from C1R before the
            ' component itself is released.
            C1R.Clear()
            C1R.Dispose()
        Catch ex As Exception
        End Try

        Try
            ' Disposed separately because it holds the C1R.Document reference that the report
            ' methods assigned to it.
            C1PrintPreviewControl1.Dispose()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Chr(27) is the Escape character, so pressing Esc closes the form, which then runs the
    ''' FormClosing cleanup above.
    ''' </summary>
    Private Sub frm_report3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then Me.Close()
    End Sub

    ''' <summary>
    ''' Application.DoEvents lets pending window messages, such as painting this form and its status
    ''' text, run before the caller goes on into a report method that may take a while to render.
    ''' </summary>
    Private Sub frm_report3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        xmesaj("Rapor", "Hazırlanıyor..", False)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' e.Page is appended with no separator, so page 3 shows as "Hazırlanan Sayfa3". StartPage sets
    ''' its own text first, so the label ends each page showing this count.
    ''' </summary>
    Private Sub C1R_EndPage(ByVal sender As Object, ByVal e As C1.Win.C1Report.ReportEventArgs) Handles C1R.EndPage
        lblrapmesaj.Text = "Hazırlanan Sayfa" & e.Page
    End Sub

    ''' <summary>
    ''' Fires once rendering finishes and replaces the per-page progress text with the finished
    ''' message.
    ''' </summary>
    Private Sub C1R_EndReport(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1R.EndReport
        lblrapmesaj.Text = "Rapor Hazır"
        xmesaj("Rapor", "Hazır.", False)
    End Sub

    ''' <summary>
    ''' Esc is handled here as well because key presses go to the focused control. Once the preview
    ''' has focus, the form's own KeyPress handler may not see the key.
    ''' </summary>
    Private Sub C1PrintPreviewControl1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles C1PrintPreviewControl1.KeyPress
        If e.KeyChar = Chr(27) Then Me.Close()
    End Sub

    ''' <summary>
    ''' Runs before each page, so together with EndPage the label alternates between this text and
    ''' the page count.
    ''' </summary>
    Private Sub C1R_StartPage(ByVal sender As Object, ByVal e As C1.Win.C1Report.ReportEventArgs) Handles C1R.StartPage
        lblrapmesaj.Text = "Rapor Hazırlanıyor.."
    End Sub

    ''' <summary>
    ''' Builds a cash receipt preview for one document id. tahsilatmi_ picks one of two definitions
    ''' in DKNT2.XML, which is loaded from the REP folder under the application's startup path. Both
    ''' branches then set the same three captions, the connection and a belgeid filter. yaziyla_
    ''' gets "Yalnız " in front of it, so an amount text "Yüz Lira" prints as "Yalnız Yüz Lira". A
    ''' failure shows a message box instead of going through xmesaj as the other methods do.
    ''' </summary>
    Public Sub kasa_makbuz(ByVal belgeid_ As String, ByVal tahsilatmi_ As Boolean, ByVal yaziyla_ As String)
        Try

            If tahsilatmi_ = True Then
                ' Load comes first in each branch because it replaces the whole definition,
                ' including fields and data source, so anything set before it would be lost.
                C1R.Load(Application.StartupPath & "\REP\DKNT2.XML", "makbuz_kasatahsil")
                C1R.Fields("Labelyalniz").Text = "Yalnız " & yaziyla_
                ' Captions are copied from MDI1 labels at call time, so they show whatever those
                ' labels hold when the receipt is built.
                C1R.Fields("Labelbaslik").Text = MDI1.Labelfirma.Text
                C1R.Fields("Labeladres").Text = MDI1.Labeldekadres.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                ' filtremetin doubles single quotes, so an id such as AB'12 becomes 'AB''12'
                ' inside the filter and cannot close the literal early.
                C1R.DataSource.Filter = "belgeid ='" & filtremetin(belgeid_) & "'"
                ' The filter and connection must already be set before this assignment, since the
                ' preview renders from C1R.Document as it stands now.
                C1PrintPreviewControl1.Document = C1R.Document
            Else
                ' Same steps as the branch above; only the definition name differs.
                C1R.Load(Application.StartupPath & "\REP\DKNT2.XML", "makbuz_kasatediye")
                C1R.Fields("Labelyalniz").Text = "Yalnız " & yaziyla_
                C1R.Fields("Labelbaslik").Text = MDI1.Labelfirma.Text
                C1R.Fields("Labeladres").Text = MDI1.Labeldekadres.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1R.DataSource.Filter = "belgeid ='" & filtremetin(belgeid_) & "'"
                C1PrintPreviewControl1.Document = C1R.Document
            End If

        Catch ex As Exception
            MsgBox("Rapor Yüklenemedi !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "DKNT2")
        End Try
    End Sub
    ''' <summary>
    ''' Loads the sales invoice layout, shows it in the preview and also sends it to the printer
    ''' sayfasay_ times. No filter is set here, so the rows are whatever the definition itself
    ''' selects.
    ''' </summary>
    Public Sub rpr_fatyazdir(ByVal ftrid_ As String, ByVal yaziyla_ As String, ByVal sayfasay_ As Integer)
        Try
            ' DKNT1.XML is read from the REP folder under the startup path, unlike the fixed
            ' absolute folder used by most other methods here.
            C1R.Load(Application.StartupPath & "\REP\DKNT1.XML", "std_satfatmst")
            C1R.Fields("Label").Text = "Yalnız " & yaziyla_

            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
            ' The detail section's subreport has its own data source, so it needs the connection
            ' string too. Without this line it keeps the connection stored in the definition.
            C1R.Sections.Detail.Fields("Subreport").Subreport.DataSource.ConnectionString = MDI1.Labelcon.Text
            C1PrintPreviewControl1.Document = C1R.Document
            ' Each pass calls Print once, so sayfasay_ = 2 produces two print jobs. A count of 0
            ' or less skips the loop, and only the preview is shown.
            For i As Integer = 1 To sayfasay_
                C1R.Document.Print()
            Next
        Catch ex As Exception
            ' Inside a Catch, Err.Description holds the message of the caught exception; it is
            ' shown through xmesaj under the error title.
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try

    End Sub
    ''' <summary>
    ''' tur_ selects one fuel stock report definition, loaded from a fixed absolute REP folder
    ''' rather than from under the startup path. A value with no matching branch loads nothing and
    ''' leaves the preview as it was. The title field name differs between layouts (Label, Label6,
    ''' Label5, Label8, Label2), so each branch must use the name that exists in its own definition.
    ''' </summary>
    Public Sub rapor_akstok3(ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_akaryakit")
                ' The title is a fixed product prefix followed by the company name taken from
                ' MDI1.Labelfirma.
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                ' The connection string is the text of MDI1.Labelcon; every report in this form
                ' reads through that one connection.
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 1 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "akr_guncelstokdeger2")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 2 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "akr_guncelstokdeger1")
                C1R.Fields("Label5").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 3 Then
                ' Movement report taken from Extre1.XML. Windows file names ignore case, so this
                ' is the same file the tur_ = 11 branch opens as EXTRE1.XML.
                C1R.Load("c:\Zeta\IXVOZA\REP\Extre1.XML", "hrk_akardnm")
                C1R.Fields("Label8").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 4 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "akr_ftarih")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                ' Only rows whose alis value is not zero reach this report.
                C1R.DataSource.Filter = "alis <> 0"
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 5 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "akr_terarikci")
                C1R.Fields("Label2").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 11 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\EXTRE1.XML", "hrk_prs")
                C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            End If
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try

    End Sub
    ''' <summary>
    ''' Follows the same load, title, connection, preview pattern as rapor_akstok3 for the goods
    ''' stock definitions, with tur_ 0 to 7 mapped to layouts in RPRT1.XML. Values without a branch
    ''' load nothing.
    ''' </summary>
    Public Sub rapor_emtstok3(ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_emtia")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 1 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_emtia1")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 2 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "emt_guncelstokdeger1")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 3 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "emt_guncelstokdeger3")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 4 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "emt_siparisliste")
                C1R.Fields("Label3").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                ' Compares two columns of the same row, so only records whose vitrinmiktar is
                ' below min_miktar appear. For example, 4 against 10 is kept, while 10 against 10
                ' is dropped.
                C1R.DataSource.Filter = "vitrinmiktar < min_miktar"
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 5 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "emt_sayimsablon")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 6 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "emt_ftarih")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 7 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "emt_terarikci")
                C1R.Fields("Label2").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 11 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\EXTRE1.XML", "hrk_prs")
                C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            End If
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try

    End Sub
    ''' <summary>
    ''' Account balance listing with a selectable sort order and row filter. siralamatur_ 0, 1 or 2
    ''' picks one of three definitions. Any other value skips Load, so the filter and connection
    ''' below are applied to whatever definition C1R already holds. bakiyetur_ 0 keeps positive
    ''' balances and 1 keeps negative ones; zero balances match neither.
    ''' </summary>
    Public Sub secimli_chrapor(ByVal grup_ As String, ByVal sinif_ As String, ByVal bakiyetur_ As Integer, ByVal siralamatur_ As Integer)
        Try

            If siralamatur_ = 0 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_chkbakiye1")
            ElseIf siralamatur_ = 1 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_chkbakiye2")
            ElseIf siralamatur_ = 2 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_chkbakiye3")
            End If

            ' Exact text match: only this literal drops the class condition. Any other value,
            ' including an empty one, is filtered as a class name. For grup_ "A", sinif_ "B" and
            ' bakiyetur_ 0 the filter reads ch_grp ='A' and ch_snf ='B' and bakiyech > 0.
            If sinif_ = "Tüm Sınıflar" Then
                ' A bakiyetur_ other than 0 or 1 sets no filter here, leaving the one stored in
                ' the loaded definition.
                If bakiyetur_ = 0 Then
                    C1R.DataSource.Filter = "ch_grp ='" & filtremetin(grup_) & "' and bakiyech > 0 "
                ElseIf bakiyetur_ = 1 Then
                    C1R.DataSource.Filter = "ch_grp ='" & filtremetin(grup_) & "' and bakiyech < 0 "
                End If
            Else
                If bakiyetur_ = 0 Then
                    C1R.DataSource.Filter = "ch_grp ='" & filtremetin(grup_) & "' and ch_snf ='" & filtremetin(sinif_) & "' and bakiyech > 0 "
                ElseIf bakiyetur_ = 1 Then
                    C1R.DataSource.Filter = "ch_grp ='" & filtremetin(grup_) & "' and ch_snf ='" & filtremetin(sinif_) & "' and bakiyech < 0 "
                End If
            End If
            ' Runs after Load whichever definition was chosen, so the title lands in the newly
            ' loaded layout.
            C1R.Fields("Label11").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub
    ''' <summary>
    ''' tur_ picks among account listings, contact lists and a label sheet. tur_ 2 sets no title
    ''' field, only the connection. Values without a branch load nothing.
    ''' </summary>
    Public Sub rapor_musteri3(ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_chkbakiye")
                C1R.Fields("Label11").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 1 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_chkiletisim")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 2 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "chk_etiketiletisim")
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 3 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "chk_limaschbak")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 4 Then
                ' This definition comes from RPRT3.XML, unlike the other branches here.
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT3.XML", "ch_fisvade1")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 11 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\EXTRE1.XML", "hrk_prs")
                C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            End If
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub

    ''' <summary>
    ''' Lists account transactions of one type inside a date window. The filter uses &gt;= on the
    ''' start bound and &lt; on the day after the end. With start and end both on day 5 of month 3,
    ''' the window runs from "YYYY-03-05 00:00" up to but not including "YYYY-03-06 00:00", so every
    ''' time on that day is covered.
    ''' </summary>
    Public Sub rapr_chislemsecimli(ByVal islemtur_ As String, ByVal bastarih_ As String, ByVal bittarih_ As String)
        Try
            C1R.Load("c:\Zeta\IXVOZA\REP\EXTRE1.XML", "hrk_chstd9")
            C1R.Fields("Labelalt").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
            C1R.DataSource.ConnectionString = MDI1.Labelcon.Text

            ' Both dates must be text that CDate can parse. Unparsable text throws inside
            ' convertarihY and lands in the Catch below, so no report is assigned to the preview.
            C1R.DataSource.Filter = "islemtur ='" & filtremetin(islemtur_) & "' and tarih >='" & convertarihY(bastarih_, True) & "' and tarih <'" & convertarihY(bittarih_, False) & "'"
            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub
    ''' <summary>
    ''' tur_ 1 to 3 pick period reports from RPRT2.XML, and tur_ 0 picks a list from RPRT1.XML.
    ''' Other values load nothing.
    ''' </summary>
    Public Sub rapor_ggk3(ByVal tur_ As Integer)
        Try
            If tur_ = 1 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "ggk_donemsel1")
                C1R.Fields("Label2").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 2 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "ggk_donemsel2")
                C1R.Fields("Label2").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 3 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "ggk_donemsel3")
                C1R.Fields("Label2").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 0 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_ggkliste")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            End If
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub
    ''' <summary>
    ''' tur_ 0 to 3 pick listing and analysis layouts, and each branch repeats the load, title,
    ''' connection, preview sequence. tur_ 3 reads from RPRT2.XML, the others from RPRT1.XML.
    ''' </summary>
    Public Sub rapor_prs3(ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then

                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_prsbakiye")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 1 Then

                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "prs_islemanaliz")
                C1R.Fields("Label1").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 2 Then

                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "prs_islemanaliz1")
                C1R.Fields("Label1").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 3 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "prs_mvrper")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 11 Then

                C1R.Load("c:\Zeta\IXVOZA\REP\EXTRE1.XML", "hrk_prs")
                C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            End If

        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub
    ''' <summary>
    ''' Two listing layouts for tur_ 0 and 1, both titled through Label3.
    ''' </summary>
    Public Sub rapor_prkcari3(ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_pchiletisim")
                C1R.Fields("Label3").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 1 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_pchpubakiye")
                C1R.Fields("Label3").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 11 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\EXTRE1.XML", "hrk_prs")
                C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            End If
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub
    ''' <summary>
    ''' Purchase-side invoice and waybill reports. tur_ 0 to 7 map to definitions spread over
    ''' RPRT1.XML and RPRT2.XML, and the title field is Label1 in some layouts and Label in others.
    ''' Values outside 0 to 7 load nothing.
    ''' </summary>
    Public Sub rapor_fatura_alis(ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_fatakaral")
                C1R.Fields("Label1").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 1 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_fatemtal")
                C1R.Fields("Label1").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 2 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "akr_donemaldet")
                C1R.Fields("Label1").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 3 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "emt_donemaldet")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 4 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_fathzmtal")
                C1R.Fields("Label1").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 5 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "hzm_donemaldet")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 6 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_irstakaral")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 7 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_irstemtal")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            End If
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub
    ''' <summary>
    ''' Sales-side counterpart with tur_ 0 to 6. No filter is set, so each definition's own record
    ''' selection applies.
    ''' </summary>
    Public Sub rapor_fatura_satis(ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_fsstdliste")
                C1R.Fields("Label1").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 1 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_fathzmsat")
                C1R.Fields("Label1").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 2 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "fat_genelalsat")
                C1R.Fields("Label3").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 3 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "fat_genelalsat1")
                C1R.Fields("Label3").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 4 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "fat_genelalsat2")
                C1R.Fields("Label3").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 5 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "std_fatchdetliste")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 6 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "srd_donemurdet")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            End If
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub
    ''' <summary>
    ''' Bank account list for tur_ 0 and period transactions for tur_ 1.
    ''' </summary>
    Public Sub rapor_banka3(ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_bnkhsplst")
                C1R.Fields("Label1").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 1 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "bnk_donemislem")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 11 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\EXTRE1.XML", "hrk_prs")
                C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            End If
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub
    ''' <summary>
    ''' Cash account list plus three period analyses. tur_ 2 writes its title into Label7 and tur_ 3
    ''' into Label1, because those layouts name the field differently.
    ''' </summary>
    Public Sub rapor_kasa3(ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_kasaliste")
                C1R.Fields("Label1").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 1 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "ksa_donemselanaliz")
                C1R.Fields("Label3").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 2 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "ksa_donemselanaliz1")
                C1R.Fields("Label7").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 3 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "ksa_donemselanaliz2")
                C1R.Fields("Label1").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 11 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\EXTRE1.XML", "hrk_prs")
                C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            End If
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub

    ''' <summary>
    ''' Check report for one account code. islemtarihimi_ only chooses which date column the window
    ''' applies to: tarih when True, vadetarihi when False. Both branches load the same cek_secimli1
    ''' definition.
    ''' </summary>
    Public Sub rapor_ceksecimli2(ByVal chkod_ As String, ByVal bastarih_ As String, ByVal bittarih_ As String, ByVal islemtarihimi_ As Boolean)
        Try

            If islemtarihimi_ = True Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "cek_secimli1")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text

                ' chkod_ is quote-escaped, and the two dates become a half-open window through
                ' convertarihY: from 00:00 on bastarih_ up to 00:00 of the day after bittarih_.
                C1R.DataSource.Filter = "ch_kod ='" & filtremetin(chkod_) & "' and tarih >='" & convertarihY(bastarih_, True) & "' and tarih <'" & convertarihY(bittarih_, False) & "'"
            Else
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "cek_secimli1")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1R.DataSource.Filter = "ch_kod ='" & filtremetin(chkod_) & "' and vadetarihi >='" & convertarihY(bastarih_, True) & "' and vadetarihi <'" & convertarihY(bittarih_, False) & "'"
            End If

            ' Assigned after either branch, so the preview receives the filtered document in both
            ' cases.
            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a date string into a filter bound of the form year-month-day hour:minute. basmi_ True
    ''' gives the start of the day as 00:00, and False gives 00:00 of the following day. Month and day are
    ''' zero-padded, so month 3 and day 5 become "03" and "05", giving "YYYY-03-05 00:00". The fixed
    ''' width keeps text order the same as date order.
    ''' </summary>
    Public Function convertarihY(ByVal tarih_ As String, ByVal basmi_ As Boolean)
        ' The function has no As clause, so it returns Object holding the built string, which
        ' callers concatenate into filter text.
        Dim cevrilen As Date
        Dim y, a, g, donecek, xgyil As String
        donecek = ""
        xgyil = ""
        ' CDate parses with the current culture's date settings, so the same text can give a
        ' different day on a machine with other regional settings. Unparsable text throws to the
        ' caller.
        cevrilen = CDate(tarih_)
        ' AddDays carries over month and year ends. An end date on day 31 of month 12 becomes day
        ' 1 of month 1 of the next year, giving "YYYY-01-01 00:00" for that next year.
        If basmi_ = False Then cevrilen = cevrilen.AddDays(1)
        ' ToString gives no leading zeros, so month 3 is "3" until the padding below.
        y = cevrilen.Year.ToString
        a = cevrilen.Month.ToString
        g = cevrilen.Day.ToString
        If Len(xgyil) < 2 Then xgyil = "0" & xgyil
        ' One added zero is always enough, because month and day never exceed two digits.
        If Len(a) < 2 Then a = "0" & a
        If Len(g) < 2 Then g = "0" & g
        ' The callers compare with >= and <, so the window runs from 00:00 on the first day up
        ' to, but not including, 00:00 on the day after the last.
        If basmi_ = True Then
            donecek = y & "-" & a & "-" & g & " 00:00"
        Else
            donecek = y & "-" & a & "-" & g & " 00:00"
        End If
        Return donecek
    End Function

    ''' <summary>
    ''' Prepares text for a quoted literal in a filter by doubling each single quote, so O'Neil
    ''' becomes O''Neil. A Nothing argument returns an empty string instead of failing on Replace.
    ''' </summary>
    Private Function filtremetin(ByVal deger_ As String) As String
        If deger_ Is Nothing Then Return ""
        Return deger_.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Check report filtered by check type and a date window. tarihtipi_ must be exactly "islem",
    ''' "vade" or "takas", which select the tarih, vadetarihi or tks_tarih column; "takas" also
    ''' switches to the cek_secimli2 definition. For any other value nothing is loaded, yet the
    ''' assignment after the branches still hands the preview whatever C1R already holds.
    ''' </summary>
    Public Sub rapor_ceksecimli(ByVal cekturu_ As String, ByVal bastarih_ As String, ByVal bittarih_ As String, ByVal tarihtipi_ As String)
        Try

            If tarihtipi_ = "islem" Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "cek_secimli1")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text

                ' Same half-open window as the other date filters: >= the start at 00:00 and <
                ' 00:00 on the day after the end.
                C1R.DataSource.Filter = "cek_tur ='" & filtremetin(cekturu_) & "' and tarih >='" & convertarihY(bastarih_, True) & "' and tarih <'" & convertarihY(bittarih_, False) & "'"
            ElseIf tarihtipi_ = "vade" Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "cek_secimli1")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1R.DataSource.Filter = "cek_tur ='" & filtremetin(cekturu_) & "' and vadetarihi >='" & convertarihY(bastarih_, True) & "' and vadetarihi <'" & convertarihY(bittarih_, False) & "'"
            ElseIf tarihtipi_ = "takas" Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "cek_secimli2")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                ' The extra spaces around tks_tarih do not change the expression; the bounds work
                ' exactly as in the two branches above.
                C1R.DataSource.Filter = "cek_tur ='" & filtremetin(cekturu_) & "' and tks_tarih >='" & convertarihY(bastarih_, True) & "' and  tks_tarih  <'" & convertarihY(bittarih_, False) & "'"
            End If


            C1PrintPreviewControl1.Document = C1R.Document
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try

    End Sub
    ''' <summary>
    ''' Check and promissory note listings. tur_ 0 reads from RPRT1.XML, tur_ 1 to 3 from RPRT3.XML
    ''' and tur_ 4 from RPRT2.XML. Values without a branch load nothing.
    ''' </summary>
    Public Sub rapor_ceksenet(ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_cekler")
                C1R.Fields("Label3").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text

                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 1 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT3.XML", "cek_lstkendi")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 2 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT3.XML", "cek_lstciro")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 3 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT3.XML", "cek_lstrep")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 4 Then
                ' A due-date layout; no filter is set here, so the selection stored in the
                ' definition applies.
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "cek_vadetrhsec")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text

                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 11 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\EXTRE1.XML", "hrk_prs")
                C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            End If
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shift reports loaded from RPRT2.XML for tur_ 0 to 6 and 13. tur_ 6 sets no title field, and
    ''' tur_ 13 also wires a detail subreport.
    ''' </summary>
    Public Sub rapor_pmpvardiya(ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then

                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "vrd_liste1")
                C1R.Fields("Label14").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 1 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "vrd_donemsayacs1")
                C1R.Fields("Label5").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 2 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "vrd_donemsayacs")
                C1R.Fields("Label5").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 3 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "vrd_donemvrsy1")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 4 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "vrd_donemvrsy")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 5 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "vrd_donemtahkkt1")
                C1R.Fields("Label1").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 6 Then

                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "vrd_donememtsa")

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 11 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\EXTRE1.XML", "hrk_prs")
                C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            ElseIf tur_ = 13 Then

                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "vrd_liste2")
                C1R.Fields("Label14").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                ' This layout has a subreport in its detail section with its own data source, so
                ' it is given the connection too. Otherwise it keeps the one stored in the
                ' definition.
                C1R.Sections.Detail.Fields("Subreport").Subreport.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document

            End If
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub
    ''' <summary>
    ''' tur_ 0 shows the mvr_liste1 list from RPRT2.XML.
    ''' </summary>
    Public Sub rapor_mrkvardiya(ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "mvr_liste1")
                C1R.Fields("Label14").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 1 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\EXTRE1.XML", "hrk_prs")
                C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            End If
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub
    ''' <summary>
    ''' Campaign and analysis reports. tur_ 0 reads from RPRT1.XML and has a detail subreport that
    ''' gets its own connection. tur_ 1 and 2 use RPRT2.XML, and tur_ 3 to 6 use RPRT3.XML layouts
    ''' that all title through Label5.
    ''' </summary>
    Public Sub rapor_vpro3(ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_kampanliste")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1R.Sections.Detail.Fields("Subreport").Subreport.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 1 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "prm_islemanaliz")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 2 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "prm_islemanaliz5")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 3 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT3.XML", "vprosb01")
                C1R.Fields("Label5").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 4 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT3.XML", "vprosb02")
                C1R.Fields("Label5").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 5 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT3.XML", "vprosb03")
                C1R.Fields("Label5").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 6 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT3.XML", "vprosb04")
                C1R.Fields("Label5").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 11 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\EXTRE1.XML", "hrk_prs")
                C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            End If
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub
    ''' <summary>
    ''' Card list for tur_ 0 and an analysis layout for tur_ 1, both titled through Label6.
    ''' </summary>
    Public Sub rapor_vos3(ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT1.XML", "lst_voskrtliste")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 1 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "vos_islemanaliz1")
                C1R.Fields("Label6").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document

            ElseIf tur_ = 11 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\EXTRE1.XML", "hrk_prs")
                C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            End If

        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub

    ''' <summary>
    ''' Management summary reports. tur_ 1 and 2 reach their subreports by section index rather than
    ''' by section name, so the indexes 6 and 5 must match where those sections sit in each layout.
    ''' Moving a section in the definition would point these lines at a different one.
    ''' </summary>
    Public Sub rapor_yonetim3(ByVal tur_ As Integer)
        Try
            If tur_ = 0 Then

                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "gnl_akremtcikislar")
                C1R.Fields("Label7").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text

                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 1 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "gnl_gnlkranlz")
                C1R.Fields("Label7").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1R.Sections(6).Fields("Subreport").Subreport.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document

            ElseIf tur_ = 2 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\RPRT2.XML", "gnl_netislmst1")
                C1R.Fields("Label").Text = "ZETA PETWORKS 6 - " & MDI1.Labelfirma.Text
                C1R.DataSource.ConnectionString = MDI1.Labelcon.Text
                ' Ten subreports, Subreport and Subreport1 to Subreport9, each hold their own data
                ' source, so every one is given the connection separately. Any one left out keeps
                ' the connection stored in the definition.
                C1R.Sections(5).Fields("Subreport").Subreport.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1R.Sections(5).Fields("Subreport1").Subreport.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1R.Sections(5).Fields("Subreport2").Subreport.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1R.Sections(5).Fields("Subreport3").Subreport.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1R.Sections(5).Fields("Subreport4").Subreport.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1R.Sections(5).Fields("Subreport5").Subreport.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1R.Sections(5).Fields("Subreport6").Subreport.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1R.Sections(5).Fields("Subreport7").Subreport.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1R.Sections(5).Fields("Subreport8").Subreport.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1R.Sections(5).Fields("Subreport9").Subreport.DataSource.ConnectionString = MDI1.Labelcon.Text
                C1PrintPreviewControl1.Document = C1R.Document
            ElseIf tur_ = 11 Then
                C1R.Load("c:\Zeta\IXVOZA\REP\EXTRE1.XML", "hrk_prs")
                C1R.Fields("Label6").Text = MDI1.Labelfirma.Text
            End If
        Catch ex As Exception
            xmesaj("Rapor-Hata", Err.Description, True)
        End Try
    End Sub
End Class
