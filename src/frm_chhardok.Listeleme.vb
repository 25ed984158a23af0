' Lists one account's movements in lv1 with running debit, credit and balance totals, followed by
' a totals row and a litre breakdown of the listed products. listedoldur streams query rows into
' lv1, and ingCount tracks the index of the row being filled. It then calls urundagilimi, which
' fills lvidetay with per-product quantity sums from two grouped queries; idetaykontrolluekle
' merges codes found by both queries. listedoldur prices those rows, copies them under lv1 and
' clears lvidetay. Clicking a movement row reads its sub-items by position and picks a detail
' method from the transaction type text.
Partial Public Class frm_chhardok
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With tarihlimi_ True only ontarihbakiyeal runs and ingCount becomes 1; the list is neither
    ''' cleared nor filled. Otherwise sktipt_ is run as the query text, and each row's columns are
    ''' appended in a fixed order that lv1_Click relies on.
    ''' </summary>
    Sub listedoldur(ByVal tarihlimi_ As Boolean, ByVal sktipt_ As String)
        If tarihlimi_ = True Then
            Call ontarihbakiyeal()
            ingCount = 1
        Else
            lv1.Items.Clear()
            ' Sub-items are added through lv1.Items(ingCount), so ingCount must equal the index of
            ' the row just added. That is why it restarts at 0 together with the Clear.
            ingCount = 0

            ' The totals are kept as strings, and each "* 1" makes VB convert them to numbers
            ' before the arithmetic.
            arabakiye = "0"
            borctop = "0"
            alactop = "0"
            liborctop = "0"

            Try
                DBCL2.ConnectionString = MDI1.lblstrCN.Text
                CmdCL2.Connection = DBCL2
                DBCL2.Open()
                CmdCL2.CommandText = sktipt_
                ReadCL2 = CmdCL2.ExecuteReader
                While ReadCL2.Read
                    listeborc = "0"
                    listealacak = "0"

                    lv1.Items.Add(ReadCL2("ch_kod").ToString, 0)
                    ' Keeps the first 16 characters of the date text, the date plus hours and
                    ' minutes. A shorter value throws, so the Catch ends the listing and the rows
                    ' already added stay.
                    lv1.Items(ingCount).SubItems.Add(ReadCL2("tarih").ToString.Substring(0, 16))
                    lv1.Items(ingCount).SubItems.Add(ReadCL2("belgeno").ToString)
                    lv1.Items(ingCount).SubItems.Add(ReadCL2("aciklama").ToString)

                    listeborc = ReadCL2("borc").ToString * 1
                    listealacak = ReadCL2("alacak").ToString * 1

                    borctop = borctop * 1 + ReadCL2("borc").ToString * 1
                    alactop = alactop * 1 + ReadCL2("alacak").ToString * 1
                    ' Running balance after this row: with debits 100 then 0 and credits 0 then
                    ' 40, the balance column shows 100 and then 60.
                    arabakiye = borctop * 1 - alactop * 1

                    lv1.Items(ingCount).SubItems.Add(paraformat(listeborc, "2", True))
                    lv1.Items(ingCount).SubItems.Add(paraformat(listealacak, "2", True))
                    lv1.Items(ingCount).SubItems.Add(paraformat(arabakiye, "2", True))

                    lv1.Items(ingCount).SubItems.Add(ReadCL2("islemtur").ToString)
                    lv1.Items(ingCount).SubItems.Add(ReadCL2("ch_plaka").ToString)
                    lv1.Items(ingCount).SubItems.Add(ReadCL2("karsitur").ToString)
                    lv1.Items(ingCount).SubItems.Add(ReadCL2("karsikod").ToString)
                    lv1.Items(ingCount).SubItems.Add(ReadCL2("belgeid").ToString)
                    lv1.Items(ingCount).SubItems.Add(ReadCL2("vardiyano").ToString)
                    lv1.Items(ingCount).SubItems.Add(ReadCL2("ftrno").ToString)
                    lv1.Items(ingCount).SubItems.Add(ReadCL2("vadetarih").ToString.Substring(0, 10))
                    lv1.Items(ingCount).SubItems.Add(ReadCL2("yazarkasano").ToString)

                    lv1.Items(ingCount).SubItems.Add(paraformat(ReadCL2("odenen").ToString, "2", True))
                    lv1.Items(ingCount).SubItems.Add(paraformat(ReadCL2("kalan").ToString, "2", True))
                    gelenlibak = ReadCL2("stmik1").ToString
                    ' When the check returns 0, this row adds nothing to the running quantity
                    ' total in column 18.
                    mm = rakamkontrol_NEg_olabilir(gelenlibak * 1, False)
                    If mm = 0 Then
                        gelenlibak = "0"
                    End If
                    liborctop = liborctop * 1 + gelenlibak * 1
                    lv1.Items(ingCount).SubItems.Add(paraformat(liborctop, "2", True))
                    lv1.Items(ingCount).SubItems.Add(paraformat(ReadCL2("iskontotutar").ToString, "2", True))

                    lv1.Items(ingCount).SubItems.Add(ReadCL2("islemfiyatsecim").ToString)
                    lv1.Items(ingCount).SubItems.Add(ReadCL2("kkskod").ToString)
                    lv1.Items(ingCount).SubItems.Add(ReadCL2("iskkkod").ToString)

                    lv1.Items(ingCount).SubItems.Add(ReadCL2("sbid").ToString)
                    lv1.Items(ingCount).SubItems.Add(ReadCL2("stkod1").ToString)
                    lv1.Items(ingCount).SubItems.Add(paraformat(ReadCL2("stmik1").ToString, "2", True))
                    lv1.Items(ingCount).SubItems.Add(paraformat(ReadCL2("stbrf1").ToString, "2", True))
                    lv1.Items(ingCount).SubItems.Add(ReadCL2("stkod2").ToString)
                    lv1.Items(ingCount).SubItems.Add(paraformat(ReadCL2("stmik2").ToString, "2", True))
                    lv1.Items(ingCount).SubItems.Add(paraformat(ReadCL2("stbrf2").ToString, "2", True))

                    lv1.Items(ingCount).SubItems.Add(ReadCL2("crocekid").ToString)

                    ' Rows with a positive debit are tinted so they stand apart from credit rows.
                    If listeborc * 1 > 0 Then
                        lv1.Items(ingCount).BackColor = System.Drawing.Color.LightCyan
                    End If


                    ingCount += 1
                End While
                DBCL2.Close()
            Catch ex As Exception
                Call xmesaj(Me.Text, "LST LISTEDOLDTH " & Err.Description, False)
                DBCL2.Close()
            End Try

            ' On the first listing (lblilk "0") the date pickers take the dates of the first and
            ' last listed rows. lblilk then becomes "1", so later listings keep the range the user
            ' chose. Dates that fail to parse are ignored.
            If lblilk.Text = "0" Then
                If lv1.Items.Count > 0 Then
                    Try
                        dt1.Value = CDate(lv1.Items(0).SubItems(1).Text.Substring(0, 10))
                    Catch ex As Exception
                    End Try
                    Try
                        dt2.Value = CDate(lv1.Items(lv1.Items.Count - 1).SubItems(1).Text.Substring(0, 10))
                    Catch ex As Exception
                    End Try
                End If
            End If

            ' The count is taken before the summary rows are added, so it covers only the movement
            ' rows.
            tlli_mesaj.Text = lv1.Items.Count & " Kayıt Listelendi.."
            lblilk.Text = "1"

            ' Two rows are added: a blank separator at index ingCount and the totals row at
            ' ingCount + 1. With 5 movements, the rows are 0–4, the blank is 5 and the totals sit
            ' at 6.
            lv1.Items.Add("")
            lv1.Items.Add("")
            lv1.Items(ingCount + 1).SubItems.Add("")
            lv1.Items(ingCount + 1).SubItems.Add("")
            lv1.Items(ingCount + 1).SubItems.Add("Liste Toplamları")

            ' Recomputed from the final totals; it equals the last running balance.
            arabakiye = borctop * 1 - alactop * 1

            lv1.Items(ingCount + 1).SubItems.Add(paraformat(borctop, "2", True))
            lv1.Items(ingCount + 1).SubItems.Add(paraformat(alactop, "2", True))
            lv1.Items(ingCount + 1).SubItems.Add(paraformat(arabakiye, "2", False))

            lv1.Items(ingCount + 1).BackColor = System.Drawing.Color.LightPink

            ' urundagilimi refills lvidetay for the current date range and plate. Each row gets
            ' the product name, today's price, and quantity × price in sub-item 4; 120 litres at
            ' 35.5 gives 4260.
            Call urundagilimi()

            If lvidetay.Items.Count > 0 Then
                For s = 0 To lvidetay.Items.Count - 1
                    lvidetay.Items(s).Text = get_stkadKoddan(lvidetay.Items(s).SubItems(1).Text)
                    lvidetay.Items(s).SubItems(3).Text = get_akrstok_fiyat1(lvidetay.Items(s).SubItems(1).Text)
                Next
                For s = 0 To lvidetay.Items.Count - 1
                    lvidetay.Items(s).SubItems(4).Text = paraformat(lvidetay.Items(s).SubItems(2).Text * lvidetay.Items(s).SubItems(3).Text, "2", True)
                Next
            End If

            ' After the totals, ingCount was n with rows n and n+1 used. Adding 3 makes it n+3, so
            ' of the next two rows, n+2 stays blank and n+3 gets the "Litre Dökümü" header.
            ingCount += 3

            lv1.Items.Add("")
            lv1.Items.Add("")
            lv1.Items(ingCount).SubItems.Add("")
            lv1.Items(ingCount).SubItems.Add("")

            lv1.Items(ingCount).SubItems.Add("Litre Dökümü")
            lv1.Items(ingCount).BackColor = System.Drawing.Color.LightYellow
            ' Product rows start right after the header, one lv1 row per lvidetay row.
            ingCount += 1

            litopbukars = "0"
            If lvidetay.Items.Count > 0 Then
                For s = 0 To lvidetay.Items.Count - 1
                    lv1.Items.Add("")

                    lv1.Items(ingCount).SubItems.Add("")
                    lv1.Items(ingCount).SubItems.Add("")

                    lv1.Items(ingCount).SubItems.Add(lvidetay.Items(s).Text)

                    ' A zero or positive litre quantity goes under debit and a negative one under
                    ' credit, matching the money columns.
                    If lvidetay.Items(s).SubItems(2).Text * 1 >= 0 Then
                        lv1.Items(ingCount).SubItems.Add(paraformat(lvidetay.Items(s).SubItems(2).Text, "2", True))
                        lv1.Items(ingCount).SubItems.Add("0")
                    ElseIf lvidetay.Items(s).SubItems(2).Text * 1 < 0 Then
                        lv1.Items(ingCount).SubItems.Add("0")
                        lv1.Items(ingCount).SubItems.Add(paraformat(lvidetay.Items(s).SubItems(2).Text, "2", True))
                    End If

                    ' The quantity is repeated in the balance column, and the next sub-item shows
                    ' its value at today's price.
                    lv1.Items(ingCount).SubItems.Add(paraformat(lvidetay.Items(s).SubItems(2).Text, "2", True))
                    lv1.Items(ingCount).SubItems.Add("TL: " & paraformat(lvidetay.Items(s).SubItems(4).Text, "2", True))

                    ' litopbukars sums those values for the status line.
                    litopbukars = litopbukars * 1 + lvidetay.Items(s).SubItems(4).Text * 1
                    ingCount += 1
                Next
            End If

            tlli_mesaj.Text = tlli_mesaj.Text & "  * Bugünkü Fiyatlarla Litre Bakiye Tutarı : " & paraformat(litopbukars, "2", True)
            ' lvidetay served only as working space for the litre rows. It is emptied here and
            ' refilled on a row click.
            lvidetay.Items.Clear()


            Try
                ' Scrolls to the last row so the summary is visible; an empty list is ignored.
                lv1.Items(lv1.Items.Count - 1).EnsureVisible()
            Catch ex As Exception
            End Try


        End If
    End Sub

    ''' <summary>
    ''' lvidetay rows hold: text = name placeholder "-", 1 = product code, 2 = quantity sum, 3 =
    ''' average unit price, 4 = amount placeholder "0". ingDount is the index of the next row and
    ''' stays equal to the row count, because every Add is followed by an increment.
    ''' </summary>
    Sub urundagilimi()
        lvidetay.Items.Clear()
        ingDount = "0"


        ' Style 103 parses dd/mm/yyyy, so the machine's short date format must give that order.
        ' The range runs from 00:00 on dt1 up to, but not including, 00:00 on the day after dt2.
        If cmbplaka.Text = "Tüm Plakalar" Then
            ' "Tüm Plakalar" means every plate, so only the account filter applies; otherwise the
            ' plate also filters. Both queries get both parameters, and the all-plates query
            ' simply leaves @plaka unused.
            mysql = "SELECT stkod1,SUM(stmik1) AS mik1toplam , avg(stbrf1) as ortbifi " & _
                               "From tbl_chhrk WHERE tarih >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) and tarih < convert(datetime,'" & dt2.Value.AddDays(1).ToShortDateString & " 00:00',103) and ch_kod = @chkod GROUP BY stkod1"
        Else
            mysql = "SELECT stkod1,SUM(stmik1) AS mik1toplam, avg(stbrf1) as ortbifi " & _
                             "From tbl_chhrk WHERE tarih >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) and tarih < convert(datetime,'" & dt2.Value.AddDays(1).ToShortDateString & " 00:00',103) and ch_kod = @chkod and ch_plaka =@plaka GROUP BY stkod1"
        End If

        Try
            DBCR3.ConnectionString = MDI1.lblstrCN.Text
            cmdCR3.Connection = DBCR3
            DBCR3.Open()
            cmdCR3.CommandText = mysql
            cmdCR3.Parameters.Clear()
            cmdCR3.Parameters.AddWithValue("@chkod", lblkod.Text)
            cmdCR3.Parameters.AddWithValue("@plaka", cmbplaka.Text)
            ReadCR3 = cmdCR3.ExecuteReader
            While ReadCR3.Read
                ' Codes of zero or one character are skipped, which drops the group of rows
                ' without a product code.
                If Len(ReadCR3("stkod1").ToString) > 1 Then
                    lvidetay.Items.Add("-")
                    lvidetay.Items(ingDount).SubItems.Add(ReadCR3("stkod1").ToString)

                    lvidetay.Items(ingDount).SubItems.Add(paraformat(ReadCR3("mik1toplam").ToString, "3", False))

                    lvidetay.Items(ingDount).SubItems.Add(paraformat(ReadCR3("ortbifi").ToString, "3", False))
                    lvidetay.Items(ingDount).SubItems.Add("0")

                    ingDount += 1
                End If
            End While
            DBCR3.Close()
        Catch ex As Exception
            Call xmesaj(Me.Text, "HTA URUN DAGILIM " & Err.Description, False)
            DBCR3.Close()
        End Try


        ' The second product slot (stkod2 and stmik2) is summed the same way and merged into the
        ' first slot's rows.
        If cmbplaka.Text = "Tüm Plakalar" Then
            mysql = "SELECT stkod2,SUM(stmik2) AS mik2toplam , avg(stbrf2) as ortbifi " & _
                               "From tbl_chhrk WHERE tarih >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) and tarih < convert(datetime,'" & dt2.Value.AddDays(1).ToShortDateString & " 00:00',103) and ch_kod = @chkod GROUP BY stkod2"
        Else
            mysql = "SELECT stkod2,SUM(stmik2) AS mik2toplam, avg(stbrf2) as ortbifi " & _
                             "From tbl_chhrk WHERE tarih >= convert(datetime,'" & dt1.Value.ToShortDateString & " 00:00',103) and tarih < convert(datetime,'" & dt2.Value.AddDays(1).ToShortDateString & " 00:00',103) and ch_kod = @chkod and ch_plaka =@plaka GROUP BY stkod2"
        End If

        Try
            DBCR4.ConnectionString = MDI1.lblstrCN.Text
            cmdCR4.Connection = DBCR4
            DBCR4.Open()
            cmdCR4.CommandText = mysql
            cmdCR4.Parameters.Clear()
            cmdCR4.Parameters.AddWithValue("@chkod", lblkod.Text)
            cmdCR4.Parameters.AddWithValue("@plaka", cmbplaka.Text)
            ReadCR4 = cmdCR4.ExecuteReader
            While ReadCR4.Read
                If Len(ReadCR4("stkod2").ToString) > 1 Then
                    ' With nothing from the first query, rows are added directly. Otherwise
                    ' idetaykontrolluekle merges them, so a code found by both queries ends up
                    ' with one row.
                    If lvidetay.Items.Count = 0 Then
                        lvidetay.Items.Add("-")
                        lvidetay.Items(ingDount).SubItems.Add(ReadCR4("stkod2").ToString)

                        lvidetay.Items(ingDount).SubItems.Add(paraformat(ReadCR4("mik2toplam").ToString, "3", False))


                        lvidetay.Items(ingDount).SubItems.Add(paraformat(ReadCR4("ortbifi").ToString, "3", False))
                        lvidetay.Items(ingDount).SubItems.Add("0")

                        ingDount += 1
                    Else
                        Call idetaykontrolluekle(ReadCR4("stkod2").ToString, ReadCR4("mik2toplam").ToString, ReadCR4("ortbifi").ToString)
                    End If
                End If
            End While
            DBCR4.Close()
        Catch ex As Exception
            Call xmesaj(Me.Text, "HTA URUN DAGILIM-B " & Err.Description, False)
            DBCR4.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Searches lvidetay for kod_ and adds miktar_ to the quantity of every matching row, keeping
    ''' that row's price. With 100 from the first query and 20 here, the row shows 120. An unseen
    ''' code gets a new row at index ingDount.
    ''' </summary>
    Sub idetaykontrolluekle(ByVal kod_ As String, ByVal miktar_ As String, ByVal ortbifi_ As String)

        detayaeklendi = False
        For s = 0 To lvidetay.Items.Count - 1
            If lvidetay.Items(s).SubItems(1).Text = kod_ Then
                detayaeklendi = True
            End If
        Next
        If detayaeklendi = True Then
            For s = 0 To lvidetay.Items.Count - 1
                If lvidetay.Items(s).SubItems(1).Text = kod_ Then
                    ' The sum is stored as a plain number, without the three-decimal formatting
                    ' used for new rows.
                    lvidetay.Items(s).SubItems(2).Text = lvidetay.Items(s).SubItems(2).Text * 1 + miktar_ * 1
                End If
            Next
        Else
            lvidetay.Items.Add("-")
            lvidetay.Items(ingDount).SubItems.Add(kod_)

            lvidetay.Items(ingDount).SubItems.Add(paraformat(miktar_, "3", False))


            lvidetay.Items(ingDount).SubItems.Add(paraformat(ortbifi_, "3", False))
            lvidetay.Items(ingDount).SubItems.Add("0")

            ingDount += 1
        End If

    End Sub

    Private Sub lv1_Click(sender As Object, e As EventArgs) Handles lv1.Click
        If lv1.Items.Count = 0 Then
            Exit Sub
        End If
        ' With fewer than 3 rows there can be no movement row to inspect.
        If lv1.Items.Count * 1 < 3 Then : Exit Sub : End If
        lblistarih.Text = ""

        lvidetay.Items.Clear()

        Try
            ' These indexes follow the column order in listedoldur: 7 type, 10 counter code, 11
            ' document id, 14 due date, 24–26 first product's code, quantity and unit price.
            ' Summary and litre rows have fewer sub-items, so the reads throw and the Try stops
            ' the copy at that point.
            secislemturu = lv1.SelectedItems(0).SubItems(7).Text
            seckarsikod = lv1.SelectedItems(0).SubItems(10).Text
            secbelgeid = lv1.SelectedItems(0).SubItems(11).Text

            lblistarih.Text = lv1.SelectedItems(0).SubItems(1).Text
            lblisbelgeno.Text = lv1.SelectedItems(0).SubItems(2).Text
            lblisaciklama.Text = lv1.SelectedItems(0).SubItems(3).Text
            lblisplaka.Text = lv1.SelectedItems(0).SubItems(8).Text

            lblisvade.Text = lv1.SelectedItems(0).SubItems(14).Text

            lblisborc.Text = lv1.SelectedItems(0).SubItems(4).Text
            lblisalacak.Text = lv1.SelectedItems(0).SubItems(5).Text
            lbliskarsitur.Text = lv1.SelectedItems(0).SubItems(9).Text
            lblisst1.Text = lv1.SelectedItems(0).SubItems(24).Text
            lblismiktar1.Text = lv1.SelectedItems(0).SubItems(25).Text
            lblisbf1.Text = lv1.SelectedItems(0).SubItems(26).Text
        Catch ex As Exception
        End Try

        ' The type text picks the detail method. Slips use the document id, while purchase
        ' invoices use the counter code, split by invoice kind.
        If secislemturu = "Akr.Hareket Fişi" Or secislemturu = "Emt.Hareket Fişi" Then
            Call hareketfisidetaydoldur(secislemturu, secbelgeid)
            Exit Sub
        End If
        If secislemturu = "Borç Fişi" Or secislemturu = "E.Borç Fişi" Or secislemturu = "Alacak Fişi" Or secislemturu = "Satış Faturası(F)" Then
            Call borcfisidetaydoldur(secbelgeid)
            Exit Sub
        End If
        If secislemturu = "A.Alış Faturası" Then
            Call fatdetaydoldur(seckarsikod)
            Exit Sub
        End If
        If secislemturu = "E.Alış Faturası" Or secislemturu = "E.İade Faturası" Then
            Call fatdetaydoldurE(seckarsikod)
            Exit Sub
        End If
        If secislemturu = "Hzm.Alış Faturası" Then
            Call fatdetaydoldurH(seckarsikod)
            Exit Sub
        End If


    End Sub


End Class
