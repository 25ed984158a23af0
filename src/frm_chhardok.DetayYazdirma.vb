' Fills the detail list lvidetay from one of several SQL Server CE tables, picked by document
' kind, and turns the main list lv1 into report rows or an Excel sheet. Each detail loader clears
' lvidetay, resets the shared counter ingDount, opens its own connection with the connection
' string held in MDI1.lblstrCN, runs a parameterised select and adds one row per record: code,
' name, quantity, price and total. The report menu handlers need at least three rows in lv1. They
' clear rpr_chhrk and rpr_chhdt, copy lv1 into them with rapokaydet, then open frm_report2 and
' call extreCHnorm with two flags. The export copies the lv1 columns wider than 40 into a new
' Excel workbook through late binding.
Imports System.Data.SqlServerCe
Imports InposExt.Net
Partial Public Class frm_chhardok
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Loads the tbl_ftrhzmald lines whose invoice id matches fatids_ and whose account code
    ''' matches lblkod. The code and name come from ggkod and ggad. The total is computed here from
    ''' birimfiyat times miktar, not read from a column.
    ''' </summary>
    Public Sub fatdetaydoldurH(ByVal fatids_ As String)
        ' ingDount must start at 0 because it indexes the row just added. Rows are appended in
        ' order, so row ingDount is always the newest one. A stale count would point past the end,
        ' and the Catch would end the load early.
        lvidetay.Items.Clear() : ingDount = 0
        Try
            DBCR6.ConnectionString = MDI1.lblstrCN.Text ''veritabanı yolu
            Me.cmdCR6.Connection = Me.DBCR6
            Me.DBCR6.Open()
            Me.cmdCR6.CommandText = "Select * From tbl_ftrhzmald where ftr_ids =@ftr_ids and chkod=@chkod"
            Me.cmdCR6.Parameters.Clear()
            ' A Nothing id is bound as an empty string instead of Nothing.
            Me.cmdCR6.Parameters.AddWithValue("@ftr_ids", If(fatids_, ""))
            Me.cmdCR6.Parameters.AddWithValue("@chkod", If(Me.lblkod.Text, ""))
            Me.ReadCR6 = cmdCR6.ExecuteReader()  ' sorguyu read değişkeninde topla
            While ReadCR6.Read()

                gelenstokkod = ReadCR6("ggkod").ToString
                ' Multiplying the text by 1 turns it into a number through late-bound conversion.
                ' A DBNull or non-numeric miktar gives text that cannot convert, so it throws. The
                ' Catch then keeps whatever rows were already added.
                gelenmiktar = (ReadCR6("miktar").ToString) * 1
                lvidetay.Items.Add(gelenstokkod)
                lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(ReadCR6("ggad").ToString)
                lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(paraformat(ReadCR6("miktar").ToString, "3", False))
                lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(paraformat(ReadCR6("birimfiyat").ToString, "3", False))
                ' Both operands are strings that are converted and multiplied as numbers. For
                ' example, miktar "3" and birimfiyat "10" give 30, which paraformat then formats
                ' with "2", True.
                lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(paraformat(((ReadCR6("birimfiyat").ToString) * (ReadCR6("miktar").ToString)), "2", True))
                ingDount += 1
            End While
            ' The Catch closes the connection too, so it is closed whether or not a row fails.
            DBCR6.Close()
        Catch ex As Exception
            ' The message prefix tells which loader failed. Err.Description holds the text of the
            ' exception just caught.
            xmesaj(Me.Text, "HTA FATDETAYDLDUR " & Err.Description, False)
            DBCR6.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as fatdetaydoldurH, but it reads tbl_ftremald and takes code, name and price from
    ''' stokkod, stokad and alisfiyat.
    ''' </summary>
    Public Sub fatdetaydoldurE(ByVal fatids_ As String)
        lvidetay.Items.Clear() : ingDount = 0
        Try
            DBCR7.ConnectionString = MDI1.lblstrCN.Text ''veritabanı yolu
            Me.cmdCR7.Connection = Me.DBCR7
            Me.DBCR7.Open()
            Me.cmdCR7.CommandText = "Select * From tbl_ftremald where ftr_ids =@ftr_ids and chkod=@chkod"
            Me.cmdCR7.Parameters.Clear()
            Me.cmdCR7.Parameters.AddWithValue("@ftr_ids", If(fatids_, ""))
            Me.cmdCR7.Parameters.AddWithValue("@chkod", If(Me.lblkod.Text, ""))
            Me.ReadCR7 = cmdCR7.ExecuteReader()  ' sorguyu read değişkeninde topla
            While ReadCR7.Read()

                gelenstokkod = ReadCR7("stokkod").ToString
                gelenmiktar = (ReadCR7("miktar").ToString) * 1
                lvidetay.Items.Add(gelenstokkod)
                lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(ReadCR7("stokad").ToString)
                lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(paraformat(ReadCR7("miktar").ToString, "3", False))
                lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(paraformat(ReadCR7("alisfiyat").ToString, "3", False))
                lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(paraformat(((ReadCR7("alisfiyat").ToString) * (ReadCR7("miktar").ToString)), "2", True))
                ingDount += 1
            End While
            DBCR7.Close()
        Catch ex As Exception
            xmesaj(Me.Text, "HTA FATDETAYDLDUR-E" & Err.Description, False)
            DBCR7.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Same flow against tbl_ftrakrald. The shown quantity, price and total use the miktarlt and
    ''' alisfiyatlt columns.
    ''' </summary>
    Public Sub fatdetaydoldur(ByVal fatids_ As String)
        lvidetay.Items.Clear() : ingDount = 0
        Try
            DBCR8.ConnectionString = MDI1.lblstrCN.Text ''veritabanı yolu
            Me.cmdCR8.Connection = Me.DBCR8
            Me.DBCR8.Open()
            Me.cmdCR8.CommandText = "Select * From tbl_ftrakrald where ftr_ids =@ftr_ids and chkod=@chkod"
            Me.cmdCR8.Parameters.Clear()
            Me.cmdCR8.Parameters.AddWithValue("@ftr_ids", If(fatids_, ""))
            Me.cmdCR8.Parameters.AddWithValue("@chkod", If(Me.lblkod.Text, ""))
            Me.ReadCR8 = cmdCR8.ExecuteReader()  ' sorguyu read değişkeninde topla
            While ReadCR8.Read()

                gelenstokkod = ReadCR8("stokkod").ToString
                ' gelenmiktar still comes from miktar, while the list shows miktarlt. The two
                ' values can therefore differ for the same row.
                gelenmiktar = (ReadCR8("miktar").ToString) * 1
                lvidetay.Items.Add(gelenstokkod)
                lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(ReadCR8("stokad").ToString)
                lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(paraformat(ReadCR8("miktarlt").ToString, "3", False))
                lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(paraformat(ReadCR8("alisfiyatlt").ToString, "3", False))
                lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(paraformat(((ReadCR8("alisfiyatlt").ToString) * (ReadCR8("miktarlt").ToString)), "2", True))
                ingDount += 1
            End While
            DBCR8.Close()
        Catch ex As Exception
            xmesaj(Me.Text, "HTA FATDETAYDLDUR-V" & Err.Description, False)
            DBCR8.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Loads tbl_chhdt rows by belgeid only, with no account-code filter.
    ''' </summary>
    Public Sub borcfisidetaydoldur(ByVal fisid_ As String)
        lvidetay.Items.Clear() : ingDount = 0
        Try
            DBCT1.ConnectionString = MDI1.lblstrCN.Text '' veritabanı yolu
            Me.cmdCT1.Connection = Me.DBCT1
            Me.DBCT1.Open()
            Me.cmdCT1.CommandText = "Select * From tbl_chhdt where belgeid =@belgeid"
            Me.cmdCT1.Parameters.Clear()
            Me.cmdCT1.Parameters.AddWithValue("@belgeid", If(fisid_, ""))
            Me.ReadCT1 = cmdCT1.ExecuteReader()  '' sorguyu read değişkeninde topla
            While ReadCT1.Read()
                gelenstokkod = ReadCT1("stk_kod").ToString
                gelenmiktar = (ReadCT1("miktar").ToString) * 1

                lvidetay.Items.Add(gelenstokkod)
                lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(ReadCT1("sad").ToString)
                ' The quantity is added as the converted number, not passed through paraformat, so
                ' its text follows default number formatting.
                lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(gelenmiktar)
                lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(paraformat(ReadCT1("birimfiyat").ToString, "3", False))
                ' The total is the stored tutar column formatted with "3", not a product computed
                ' here.
                lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(paraformat(ReadCT1("tutar").ToString, "3", False))
                ingDount += 1
            End While
            DBCT1.Close()
        Catch ex As Exception
            xmesaj(Me.Text, "HTA BRCDETAYDLDUR-V" & Err.Description, False)
            DBCT1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' tip_ must equal one of the two exact labels below. Any other value leaves lvidetay cleared
    ''' and empty, because the list is cleared before the check.
    ''' </summary>
    Public Sub hareketfisidetaydoldur(ByVal tip_ As String, ByVal fisid_ As String)
        lvidetay.Items.Clear() : ingDount = 0
        If tip_ = "Akr.Hareket Fişi" Then
            Try
                DBCT2.ConnectionString = MDI1.lblstrCN.Text '' veritabanı yolu
                Me.cmdCT2.Connection = Me.DBCT2
                Me.DBCT2.Open()
                ' Movement rows are matched by karsikod, which receives the document id passed in
                ' fisid_.
                Me.cmdCT2.CommandText = "Select * From tbl_akrhrk where karsikod =@karsikod"
                Me.cmdCT2.Parameters.Clear()
                Me.cmdCT2.Parameters.AddWithValue("@karsikod", If(fisid_, ""))
                Me.ReadCT2 = cmdCT2.ExecuteReader()  '' sorguyu read değişkeninde topla
                While ReadCT2.Read()
                    gelenstokkod = ReadCT2("stk_kod").ToString
                    ' The net movement is giren minus cikan, and the next line drops its sign. For
                    ' example, giren 0 and cikan 5 give -5, which becomes 5. An inbound and an
                    ' outbound line therefore look the same.
                    gelenmiktar = (ReadCT2("giren").ToString) * 1 - (ReadCT2("cikan").ToString) * 1
                    If gelenmiktar * 1 < 0 Then gelenmiktar = gelenmiktar * -1
                    lvidetay.Items.Add(gelenstokkod)
                    ' The name is not in this table, so it is looked up by stock code for each row
                    ' while the reader is open.
                    lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(get_stkadKoddan(gelenstokkod))
                    lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(gelenmiktar)
                    lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(paraformat(ReadCT2("islemfiyati").ToString, "3", False))
                    ' The total uses the unsigned quantity. For example, 5 times an islemfiyati of
                    ' 20 gives 100.
                    lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(paraformat((gelenmiktar) * (ReadCT2("islemfiyati").ToString), "2", True))
                    ingDount += 1
                End While
                DBCT2.Close()
            Catch ex As Exception
                xmesaj(Me.Text, "HTA BRAAAYDLDUR-V" & Err.Description, False)
                DBCT2.Close()
            End Try
        ElseIf tip_ = "Emt.Hareket Fişi" Then
            Try
                DBCT3.ConnectionString = MDI1.lblstrCN.Text '' veritabanı yolu
                Me.cmdCT3.Connection = Me.DBCT3
                Me.DBCT3.Open()
                Me.cmdCT3.CommandText = "Select * From tbl_emthrk where karsikod =@karsikod"
                Me.cmdCT3.Parameters.Clear()
                Me.cmdCT3.Parameters.AddWithValue("@karsikod", If(fisid_, ""))
                Me.ReadCT3 = cmdCT3.ExecuteReader()  '' sorguyu read değişkeninde topla
                While ReadCT3.Read()
                    gelenstokkod = ReadCT3("stk_kod").ToString
                    gelenmiktar = (ReadCT3("giren").ToString) * 1 - (ReadCT3("cikan").ToString) * 1
                    If gelenmiktar * 1 < 0 Then gelenmiktar = gelenmiktar * -1
                    lvidetay.Items.Add(gelenstokkod)
                    ' The Emt branch mirrors the Akr branch, but reads tbl_emthrk and looks names
                    ' up with get_EmtadKoddan.
                    lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(get_EmtadKoddan(gelenstokkod))
                    lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(gelenmiktar)
                    lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(paraformat(ReadCT3("islemfiyati").ToString, "3", False))
                    lvidetay.Items(Convert.ToInt32(ingDount)).SubItems.Add(paraformat((gelenmiktar) * (ReadCT3("islemfiyati").ToString), "2", True))
                    ingDount += 1
                End While
                DBCT3.Close()
            Catch ex As Exception
                xmesaj(Me.Text, "HTA BREEEYDLDUR-V" & Err.Description, False)
                DBCT3.Close()
            End Try
        End If
    End Sub

    Private Sub lv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        ' Character 27 is Escape. Marking it handled stops further key processing before the form
        ' closes.
        If e.KeyChar = Chr(27) Then e.Handled = True : Me.Close()
    End Sub

    Private Sub btnfiltre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfiltre.Click
        listeyukle()
    End Sub

    Private Sub lv1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv1.MouseClick
        ' Shift+click shows the admin menu only for a group whose name starts with YÖNET or YONET
        ' (both spellings). A shorter group name does not match. A click without
        ' Shift hides it again.
        If My.Computer.Keyboard.ShiftKeyDown Then
            ' The Ordinal comparison is case-sensitive, so a lower-case group name does not match.
            ' A Shift-click by any other group leaves the menu's visibility as it was, rather than
            ' hiding it.
            If MDI1.Labelgrup.Text.StartsWith("YÖNET", StringComparison.Ordinal) Or MDI1.Labelgrup.Text.StartsWith("YONET", StringComparison.Ordinal) Then cmmyonetici.Visible = True
        Else : cmmyonetici.Visible = False
        End If
    End Sub

    Private Sub lv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The other report handlers repeat this sequence: clear both report tables, refill them from
    ''' lv1, let pending UI work run, then show the report. Only the two flags passed to extreCHnorm
    ''' differ. This handler and cmm_stndkm pass False, False.
    ''' </summary>
    Private Sub cmmdok_standart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmmdok_standart.Click
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        lis_siliver("rpr_chhrk") : lis_siliver("rpr_chhdt") : rapokaydet()
        System.Windows.Forms.Application.DoEvents()
        frm_report2.Show()
        frm_report2.extreCHnorm(Me.lblkod.Text, Me.lblad.Text, False, False)
    End Sub
    ''' <summary>
    ''' Copies lv1 into the report tables in two passes. Only rows whose first cell has more than
    ''' one character are copied, so rows with empty or one-character text are skipped. Each copied
    ''' row needs at least 30 cells, because index 29 is read. A shorter row throws here, with no
    ''' local handler.
    ''' </summary>
    Sub rapokaydet()
        Dim sat_ As ListViewItem
        For mssayac As Integer = 0 To lv1.Items.Count - 1
            If Len(lv1.Items(mssayac).Text) > 1 Then
                sat_ = lv1.Items(mssayac)
                ' Cells 1–9, 12–14, 16–19, 21, 22, 11 and 24–29 are passed in this order. Cell 11
                ' is placed between 22 and 24, so the order does not follow the column order.
                save_rprchhrk(Me.lblkod.Text, Me.lblad.Text, sat_.SubItems(1).Text, sat_.SubItems(2).Text, sat_.SubItems(3).Text, sat_.SubItems(4).Text, sat_.SubItems(5).Text, sat_.SubItems(6).Text, sat_.SubItems(7).Text, sat_.SubItems(8).Text, sat_.SubItems(9).Text, sat_.SubItems(12).Text, sat_.SubItems(13).Text, sat_.SubItems(14).Text, sat_.SubItems(16).Text, sat_.SubItems(17).Text, sat_.SubItems(18).Text, sat_.SubItems(19).Text, sat_.SubItems(21).Text, sat_.SubItems(22).Text, sat_.SubItems(11).Text, sat_.SubItems(24).Text, sat_.SubItems(25).Text, sat_.SubItems(26).Text, sat_.SubItems(27).Text, sat_.SubItems(28).Text, sat_.SubItems(29).Text)
                sat_ = Nothing
            End If
        Next

        ' The second pass writes detail rows. Cells 24 and 27 each hold a stock code, followed by
        ' its two values in 25–26 and 28–29. Each code longer than one character yields one
        ' rpr_chhdt row, so one lv1 row gives zero, one or two detail rows. Each detail row
        ' carries cell 11 as well.
        For mssayac As Integer = 0 To lv1.Items.Count - 1
            If Len(lv1.Items(mssayac).Text) > 1 Then
                If Len(lv1.Items(mssayac).SubItems(24).Text) > 1 Then
                    stokadi = get_stkadKoddan(lv1.Items(mssayac).SubItems(24).Text)
                    save_rprchhdt(lv1.Items(mssayac).SubItems(24).Text, stokadi, lv1.Items(mssayac).SubItems(25).Text, lv1.Items(mssayac).SubItems(26).Text, lv1.Items(mssayac).SubItems(11).Text)
                End If
                If Len(lv1.Items(mssayac).SubItems(27).Text) > 1 Then
                    stokadi = get_stkadKoddan(lv1.Items(mssayac).SubItems(27).Text)
                    save_rprchhdt(lv1.Items(mssayac).SubItems(27).Text, stokadi, lv1.Items(mssayac).SubItems(28).Text, lv1.Items(mssayac).SubItems(29).Text, lv1.Items(mssayac).SubItems(11).Text)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Passes True, False to extreCHnorm, the same flags as cmm_stddkm1.
    ''' </summary>
    Private Sub cmmdok_detay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmmdok_detay.Click
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        lis_siliver("rpr_chhrk") : lis_siliver("rpr_chhdt") : rapokaydet()
        System.Windows.Forms.Application.DoEvents()
        frm_report2.Show()
        frm_report2.extreCHnorm(Me.lblkod.Text, Me.lblad.Text, True, False)
    End Sub

    ''' <summary>
    ''' Passes True, True, the same flags as cmm_dkmplgrps.
    ''' </summary>
    Private Sub cmm_dokplaka_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmm_dokplaka.Click
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        lis_siliver("rpr_chhrk") : lis_siliver("rpr_chhdt") : rapokaydet()
        System.Windows.Forms.Application.DoEvents()
        frm_report2.Show()
        frm_report2.extreCHnorm(Me.lblkod.Text, Me.lblad.Text, True, True)
    End Sub

    Private Sub cmm_stndkm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmm_stndkm.Click
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        lis_siliver("rpr_chhrk") : lis_siliver("rpr_chhdt") : rapokaydet()
        System.Windows.Forms.Application.DoEvents()
        frm_report2.Show()
        frm_report2.extreCHnorm(Me.lblkod.Text, Me.lblad.Text, False, False)
    End Sub

    Private Sub cmm_stddkm1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmm_stddkm1.Click
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        lis_siliver("rpr_chhrk") : lis_siliver("rpr_chhdt") : rapokaydet()
        System.Windows.Forms.Application.DoEvents()
        frm_report2.Show()
        frm_report2.extreCHnorm(Me.lblkod.Text, Me.lblad.Text, True, False)
    End Sub

    Private Sub cmm_dkmplgrps_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmm_dkmplgrps.Click
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        lis_siliver("rpr_chhrk") : lis_siliver("rpr_chhdt") : rapokaydet()
        System.Windows.Forms.Application.DoEvents()
        frm_report2.Show()
        frm_report2.extreCHnorm(Me.lblkod.Text, Me.lblad.Text, True, True)
    End Sub

    ''' <summary>
    ''' Widens every column by 60 only once. lbllivarsa set to "1" marks that it has been done, so a
    ''' 100-wide column becomes 160 and stays there on later clicks.
    ''' </summary>
    Private Sub cmmayarvarsa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmmayarvarsa.Click
        If lbllivarsa.Text = "1" Then Exit Sub
        For kc As Integer = 0 To lv1.Columns.Count - 1
            lv1.Columns(kc).Width = lv1.Columns(kc).Width + 60
        Next
        lbllivarsa.Text = "1"
    End Sub

    Private Sub cmmexcell_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmmexcell.Click
        aktarxls(lv1)
    End Sub

    ''' <summary>
    ''' Excel is driven by late binding through CreateObject, so Excel must be installed for the
    ''' first call to succeed. Row 1 holds a fixed title and the form caption, row 2 holds the
    ''' headers, and data starts on row 3.
    ''' </summary>
    Sub aktarxls(ByVal listview As ListView)
        Dim PrinterObj As Object
        Dim PrinterName As String = "Contoso Petworks 6"
        Dim ItemCount As Long, ColumnCount, Position, CurrentRecord As Integer, RowPosition As Integer, ColumnPosition As Integer
        ItemCount = listview.Items.Count()
        ' ColumnCount is the last column index, not the column count. Both loops below run from 0
        ' to it inclusive.
        ColumnCount = listview.Columns.Count() - 1

        Dim ColPos As Integer
        PrinterObj = CreateObject("Excel.Application")
        PrinterObj.Workbooks.Add()
        Dim xlWorkSheet1 As Object
        xlWorkSheet1 = PrinterObj.ActiveWorkbook.Sheets(1)

        ' The workbook is made visible before it is filled, so the user watches the cells arrive.
        PrinterObj.Visible = True

        xlWorkSheet1.Cells(1, 1).Value = PrinterName
        xlWorkSheet1.Cells(1, 2).Value = Me.Text

        ColumnPosition = 0
        ' Only columns wider than 40 are exported, and the sheet columns are packed together. For
        ' example, widths 30, 80 and 120 put the second and third headers in sheet columns 1 and
        ' 2. The widths are read from lv1 while the texts come from the parameter, and the only
        ' caller passes lv1, so the two agree.
        For Position = 0 To ColumnCount
            If lv1.Columns(Position).Width > 40 Then
                ColumnPosition = ColumnPosition + 1
                xlWorkSheet1.Cells(2, ColumnPosition).Value = listview.Columns(Position).Text
            End If
        Next
        Try
            ' Each item restarts ColumnPosition at 0, so its cells use the same packed columns as
            ' the headers.
            For CurrentRecord = 1 To ItemCount
                ColumnPosition = 0
                For RowPosition = 0 To ColumnCount
                    ColPos = RowPosition - 1
                    If lv1.Columns(RowPosition).Width > 40 Then
                        ColumnPosition = ColumnPosition + 1
                        ' CurrentRecord starts at 1, so the item index is CurrentRecord - 1 and
                        ' the sheet row is CurrentRecord + 2, below the two header rows. The
                        ' spacer and footer rows have fewer cells; their missing cells stay empty.
                        If RowPosition < listview.Items(CurrentRecord - 1).SubItems.Count Then
                            xlWorkSheet1.Cells(CurrentRecord + 2, ColumnPosition).Value = listview.Items(CurrentRecord - 1).SubItems(RowPosition).Text
                        End If
                    End If
                Next
            Next
        Catch Ex As Exception
            ' A failure ends the export here. Excel stays open with the rows written so far, and
            ' the autofit and success message are skipped.
            xmesaj(Me.Text, "HTA AKTARXLS " & Ex.Message, False)
            Exit Sub
        End Try

        ' Column widths are fitted to their contents after all rows are written.
        xlWorkSheet1.Rows.Item(1).EntireColumn.AutoFit()
        ' True marks this as the success message. Every error path in this code passes False.
        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)

    End Sub
End Class
