''' <summary>
''' Runs the SQL typed in rtext1 against the connection string from another form and shows each
''' result table as rows in a details-view list. Button2 calls Execute, which connects through
''' CDatabase, fills a DataSet and passes it to DisplayData only when both Connect and ExecuteSQL
''' return True; otherwise nothing is shown. DisplayData puts the first table in ListView1 and
''' builds a new TabControl of list views for the second table onward, replacing the one held in
''' tabSonuc. Buttons 3 to 10 each clear ListView1's rows and load a fixed aggregate query into
''' rtext1 for Button2 to run, and Button1 closes the form.
''' </summary>
Public Class frm_sql
    ' Holds the tabs of the tables after the first; Nothing while the last result had one table.
    Private tabSonuc As TabControl

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Execute(ByRef connString As String)
        Dim myDB As New CDatabase(connString)
        Dim con As Boolean = myDB.Connect
        If con = True Then
            Dim myDataSet1 As DataSet = Nothing
            Dim sql As String = rtext1.Text.ToString
            Dim error_ As String = Nothing
            ' ExecuteSQL returns the results through myDataSet1, so the DataSet is only read after
            ' it returns True.
            Dim exec As Boolean = myDB.ExecuteSQL(sql, myDataSet1, error_)

            If exec = True Then
                DisplayData(myDataSet1)
            Else
            End If
        End If
    End Sub

    Private Sub DisplayData(ByRef myDataSet As DataSet)
        Try
            Dim tablesCount As Integer
            tablesCount = myDataSet.Tables.Count

            ' Dim x(n) declares indices 0 to n, so three tables give four slots, of which 0 to 2
            ' are filled and used.
            Dim lview(tablesCount) As ListView
            Dim tabPage(tablesCount) As TabPage

            ' The first table always goes into the form's own ListView1, which is reused on every
            ' run instead of being created.
            lview(0) = ListView1
            ' A new result replaces the tabs of the previous one. With two or more tables the tabs
            ' take the lower half of the list area, under ListView1.
            If tabSonuc IsNot Nothing Then tabSonuc.Dispose()
            tabSonuc = Nothing
            ' With one table, tabSonuc stays Nothing and the loop below does not run because 1 To
            ' 0 is empty. With no tables, neither loop runs and nothing changes.
            If tablesCount > 1 Then
                tabSonuc = New TabControl
                tabSonuc.Dock = DockStyle.Bottom
                tabSonuc.Height = ListView1.Height \ 2
                Me.Controls.Add(tabSonuc)
                ' Index 1 places the tab control just behind the front-most control in z-order,
                ' which WinForms also uses to order docking.
                Me.Controls.SetChildIndex(tabSonuc, 1)
            End If
            Dim i As Integer = 0
            For i = 1 To tablesCount - 1
                lview(i) = New ListView
                lview(i).Size = ListView1.Size
                lview(i).ForeColor = SystemColors.WindowText
                lview(i).TabIndex = i
                lview(i).Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top Or AnchorStyles.Bottom

                ' Captions start at Result2 because ListView1 holds the first result.
                tabPage(i) = New TabPage("Result" & (i + 1))
                tabPage(i).TabIndex = i
                tabPage(i).Anchor = AnchorStyles.Top
                tabPage(i).Controls.Add(lview(i))
                tabSonuc.TabPages.Add(tabPage(i))
                ' Fill docking sizes the list to its tab page, so the size copied from ListView1
                ' above only lasts until this line.
                lview(i).Dock = DockStyle.Fill
            Next
            Dim count As Integer = 0
            ' count advances in table order, so table k is written to lview(k), the list built for
            ' it above.
            For Each dtable As DataTable In myDataSet.Tables
                ' Clear drops both the columns and the rows of the previous run before new headers
                ' are added.
                lview(count).Clear()
                lview(count).View = View.Details
                For Each dc As DataColumn In dtable.Columns
                    Dim ch As New ColumnHeader()
                    ch.Text = dc.ColumnName.ToString()
                    lview(count).Columns.Add(ch)
                Next
                For Each dr As DataRow In dtable.Rows
                    Dim substr(dtable.Columns.Count) As String
                    ' i is reused from the tab loop and reset for each row so values line up with
                    ' the headers.
                    i = 0
                    For Each dc As DataColumn In dtable.Columns
                        ' A database null gives an empty string here, since DBNull's ToString is
                        ' empty.
                        substr(i) = dr.Item(dc).ToString()
                        i += 1
                    Next
                    ' The first string becomes the item text and the rest become subitems, e.g.
                    ' three columns give one item with two subitems.
                    Dim lvi As New ListViewItem(substr)
                    lview(count).Items.Add(lvi)
                Next
                count += 1
            Next
        Catch ex As Exception
            ' Any exception during display shows this generic message, and rows already added stay
            ' in the lists.
            MessageBox.Show(Me, "Error in Displaying Result", "Display Error", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The connection string is the current text of the Labelcon label on the MDI1 form.
        Execute(My.Forms.MDI1.Labelcon.Text)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Only rows are cleared, so the previous result's column headers stay until the next run.
        ListView1.Items.Clear()
        rtext1.Text = "SELECT        SUM(nktchodeme) AS nakitodemetoplam FROM tbl_pvrdada WHERE  (pvadadnm = '03')"
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ListView1.Items.Clear()
        rtext1.Text = "SELECT        SUM(borc) AS sttborc FROM tbl_chhrk WHERE        (donem = '03') AND (karsitur = 'Vardiya') AND (islemtur = 'Nakit Ödeme')"
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ListView1.Items.Clear()
        rtext1.Text = "SELECT        SUM(gider) AS vrdtoplamgider FROM tbl_pvrdada WHERE        (pvadadnm = '03')"
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ListView1.Items.Clear()
        rtext1.Text = "SELECT SUM(borc) AS vardiyagiderleri FROM tbl_gghrk WHERE        (karsitur = 'Vardiya') AND (borc > 0) AND (islemtur <> 'Pos Komisyonu') AND (donem = '03')"
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ListView1.Items.Clear()
        rtext1.Text = "SELECT        SUM(alacak) AS vardiyagelirleri FROM tbl_gghrk WHERE        (karsitur = 'Vardiya') AND (donem = '03') AND (alacak > 0)"
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ListView1.Items.Clear()
        rtext1.Text = "SELECT        SUM(gelir) AS vrdtoplamgelir FROM tbl_pvrdada WHERE        (pvadadnm = '03')"
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ListView1.Items.Clear()
        rtext1.Text = "SELECT        SUM(nkttahsilat) AS nakittahtoplam FROM tbl_pvrdada WHERE  (pvadadnm = '03')"
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ListView1.Items.Clear()
        rtext1.Text = "SELECT        SUM(alacak) AS stalacak FROM tbl_chhrk WHERE        (donem = '03') AND (karsitur = 'Vardiya') AND (islemtur = 'Nakit Tahsilat')"
    End Sub
End Class
